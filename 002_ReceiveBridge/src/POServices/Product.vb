Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>
    Partial Public Class Product
        Inherits Object
        
        ''' <summary>
        ''' Product is a reference type, so assigning one variable to another shares one record, and
        ''' a change made through either is seen through both. No field here has an initializer. A
        ''' new instance therefore starts with every Integer, Long, Double and Decimal at 0 and
        ''' every Boolean False. Every Date holds Date.MinValue, every enum holds its 0 value, and
        ''' every String or array is Nothing. Because the class is marked Serializable, runtime
        ''' formatters write these private fields by their names, and renaming or retyping a field
        ''' changes that stored form. XmlSerializer never reads private fields. DebuggerStepThrough
        ''' makes the debugger step over code in this class instead of stopping inside it.
        ''' </summary>
        Private qtySold3Field As Integer
        
        ''' <summary>
        ''' Sales counts are Integer, so a count that was never set reads as 0, the same as no
        ''' sales. Rates derived from these counts follow VB division rules. 45 / 30 gives the
        ''' Double 1.5, while 45 \ 30 gives 1. 45 \ 0 throws DivideByZeroException, but 45 / 0 gives
        ''' Infinity and 0 / 0 gives NaN.
        ''' </summary>
        Private qtySold7Field As Integer
        
        ''' <summary>
        ''' Each sales window is its own Integer, and no window is derived from another in this
        ''' class. Setting qtySold30Field to 9 leaves qtySold7Field at its old value, say 12. A
        ''' reader can therefore find a shorter window holding more than a longer one. Any rule that
        ''' a longer window includes a shorter one is not kept by these fields.
        ''' </summary>
        Private qtySold11thMonthField As Integer
        
        ''' <summary>
        ''' The windows whose names carry FBA sit beside the plain windows but share no storage with
        ''' them. qtySoldFBA7Field at 5 and qtySold7Field at 20 are two unrelated numbers. Whether
        ''' one count includes the other is not fixed by these types. Adding them, as in 5 + 20 =
        ''' 25, is a choice made by whoever reads them.
        ''' </summary>
        Private qtySoldFBA7Field As Integer
        
        ''' <summary>
        ''' A daily rate from this window is a Double when written with /, so qtySoldFBA15Field / 15
        ''' with a count of 9 gives 0.6. The same expression with \ gives 0, because Integer
        ''' division truncates. That reading would report a slow seller as having no sales at all.
        ''' </summary>
        Private qtySoldFBA15Field As Integer
        
        ''' <summary>
        ''' VB's \ truncates toward zero rather than rounding down, so -7 \ 2 gives -3, not -4. The
        ''' Integer type accepts negative counts, and a negative window therefore moves toward zero
        ''' under \. A positive window moves down instead, so the two signs do not behave
        ''' symmetrically.
        ''' </summary>
        Private qtySoldFBA30Field As Integer
        
        ''' <summary>
        ''' Adding this window to qtySold45Field on two Integers throws OverflowException when the
        ''' sum passes 2,147,483,647. Two counts near 1,500,000,000 are enough to do that. Widening
        ''' first, as in CLng(qtySoldFBA45Field) + qtySold45Field, makes the addition Long and keeps
        ''' the result.
        ''' </summary>
        Private qtySoldFBA45Field As Integer
        
        ''' <summary>
        ''' A share between two windows, such as qtySoldFBA60Field / qtySold60Field, is a Double.
        ''' With both fields at their starting 0 it yields NaN. NaN = NaN is False in VB, so an
        ''' equality test cannot find that result; Double.IsNaN is the test that does.
        ''' </summary>
        Private qtySoldFBA60Field As Integer
        
        ''' <summary>
        ''' A window of 0 is both the value of a new instance and a real count of no sales, and this
        ''' field cannot tell the two apart. qtySoldFBALastCalculatedOnField is a separate Date. It
        ''' changes only when it is assigned itself, never as a side effect of writing this count.
        ''' </summary>
        Private qtySoldFBA90Field As Integer
        
        ''' <summary>
        ''' Scaling a window to a 30-day figure in Integer math keeps more precision when the
        ''' multiplication comes first. 50 * 30 \ 120 gives 12, since \ binds more loosely than *
        ''' and the 1500 is divided once. (50 \ 120) * 30 gives 0, because the first division
        ''' already truncated to 0.
        ''' </summary>
        Private qtySoldFBA120Field As Integer
        
        ''' <summary>
        ''' Integer multiplication is checked just like addition. A count of 100,000,000 times 30 is
        ''' 3,000,000,000, which is past the Integer range, so it throws OverflowException. Scaling
        ''' a window that large keeps its value only in Long, Decimal or Double.
        ''' </summary>
        Private qtySoldFBA180Field As Integer
        
        ''' <summary>
        ''' The field holds only the count. Any day count used as a divisor comes from the
        ''' expression that reads it, not from this class. 730 / 365 gives 2.0 as a Double, while
        ''' 730 \ 365 gives the Integer 2. A count of 729 shows the difference: / gives about 1.997,
        ''' while \ gives 1.
        ''' </summary>
        Private qtySoldFBA365Field As Integer
        
        ''' <summary>
        ''' Unlike the numbered windows, a year-to-date count carries no fixed divisor. A per-day
        ''' rate needs the elapsed days, such as Date.Today.DayOfYear. That value is 1 on the first
        ''' day of a year and 365 or 366 on the last, so early in a year the rate swings widely on
        ''' small counts.
        ''' </summary>
        Private qtySoldFBAYTDField As Integer
        
        ''' <summary>
        ''' The shortest of the FBA windows has the same Integer type and 0 start as the others. Any
        ''' check that qtySoldFBA3Field is no larger than qtySoldFBA7Field belongs to the reader.
        ''' Assigning one of the two never touches the other.
        ''' </summary>
        Private qtySoldFBA3Field As Integer
        
        ''' <summary>
        ''' Both fields named 11thMonth, this one and qtySold11thMonthField, are Integers like the
        ''' day windows. Their names carry no day count, so code that walks the windows by a number
        ''' of days has no number to use for these two.
        ''' </summary>
        Private qtySoldFBA11thMonthField As Integer
        
        ''' <summary>
        ''' An Integer quantity kept apart from fBAAvailableQtyField and
        ''' aggregatePhysicalQtyFBAField. A combined figure such as 40 available plus 15 here is 55.
        ''' That sum is arithmetic done by the reader, and like any Integer addition it can
        ''' overflow.
        ''' </summary>
        Private fBAInTransitQtyField As Integer
        
        ''' <summary>
        ''' Money amounts in this class are Decimal, so 0.1D + 0.2D is exactly 0.3D. Math.Round on
        ''' Decimal rounds half to even by default: 2.345D becomes 2.34D and 2.355D becomes 2.36D.
        ''' Decimal also keeps trailing zeros, so 1.50D prints as 1.50 while still comparing equal
        ''' to 1.5D.
        ''' </summary>
        Private fingerHutCostField As Decimal
        
        ''' <summary>
        ''' A price stored beside fingerHutCostField. A margin taken as price minus cost stays
        ''' Decimal: 24.99D - 17.50D gives 7.49D exactly. A cost above the price simply yields a
        ''' negative Decimal; neither type raises anything.
        ''' </summary>
        Private fingerHutPriceField As Decimal
        
        ''' <summary>
        ''' Each *UseDefault Boolean is stored apart from the value it names. A new Product has
        ''' every such flag False and every such value 0, so that state is also what an untouched
        ''' record looks like.
        ''' </summary>
        Private fingerHutPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' A price with its own UseDefault flag right after it. A new instance holds 0D here, and
        ''' that value reads the same as a price deliberately set to zero. The flag, not the number,
        ''' is the stored record of which one applies.
        ''' </summary>
        Private bedBathAndBeyondPriceField As Decimal
        
        Private bedBathAndBeyondPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' A safety quantity is an Integer like the stock counts. Subtracting it from an available
        ''' count can go below zero: 3 - 5 gives -2. Math.Max(0, 3 - 5) gives 0 wherever a floor at
        ''' zero is wanted.
        ''' </summary>
        Private bedBathAndBeyondSafetyQuantityField As Integer
        
        Private bedBathAndBeyondSafetyQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' Kept as String, so an identifier with letters or leading zeros is stored unchanged.
        ''' Trailing spaces are kept too, so "A1 " and "A1" are unequal under =. Text read from
        ''' files or forms may need Trim before such a comparison matches.
        ''' </summary>
        Private bedBathAndBeyondListingIDField As String
        
        ''' <summary>
        ''' This flag and bedBathAndBeyondDiscontinuedOnField below are set separately. True here
        ''' with the date still at Date.MinValue is a storable state. A recorded date with this flag
        ''' False is equally storable.
        ''' </summary>
        Private bedBathAndBeyondDiscontinuedField As Boolean
        
        ''' <summary>
        ''' A Date that was never set holds Date.MinValue; the field is a value type and cannot be
        ''' Nothing. In VB, d = Nothing is True for Date.MinValue, because Nothing converts to that
        ''' default.
        ''' </summary>
        Private bedBathAndBeyondDiscontinuedOnField As Date
        
        ''' <summary>
        ''' A markup worked out as (price - cost) / cost on Decimal operands throws
        ''' DivideByZeroException while this cost is still 0D, its starting value. With cost 8D and
        ''' price 10D the same expression gives 0.25D.
        ''' </summary>
        Private grouponMarketplaceCostField As Decimal
        
        Private grouponMarketplacePriceField As Decimal
        
        Private grouponMarketplacePriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' Order counts are stored apart from the qtySold windows, and nothing ties the two
        ''' together. qtySold15Field at 30 and this field at 12 give 30 / 12 = 2.5 units per order
        ''' as a Double. Twelve orders against 0 units is equally storable.
        ''' </summary>
        Private ordersPlaced15Field As Integer
        
        Private ordersPlaced30Field As Integer
        
        Private ordersPlaced45Field As Integer
        
        Private ordersPlaced60Field As Integer
        
        Private ordersPlaced90Field As Integer
        
        Private ordersPlaced120Field As Integer
        
        Private ordersPlacedYTDField As Integer
        
        ''' <summary>
        ''' Flags such as this one are plain Booleans. In VB, CInt(True) is -1, while
        ''' Convert.ToInt32(True) is 1. Code that turns these flags into numbers for output or
        ''' storage gets different results depending on which conversion it uses.
        ''' </summary>
        Private googleShoppingCartEnabledField As Boolean
        
        ''' <summary>
        ''' String fields start as Nothing. VB's = treats Nothing as equal to "", so s = "" is True
        ''' for both. However, s.Length or s.Trim() on Nothing throws NullReferenceException.
        ''' String.IsNullOrEmpty covers both cases.
        ''' </summary>
        Private dialColorField As String
        
        Private faceSizeField As String
        
        Private genderIDField As String
        
        Private bandMaterialField As String
        
        ''' <summary>
        ''' An Integer limit whose starting value is 0. A test such as qty &gt; maximumOrderQtyField
        ''' is True for every positive quantity while the field is 0. An unset limit and a limit of
        ''' zero therefore behave alike unless 0 is treated specially.
        ''' </summary>
        Private maximumOrderQtyField As Integer
        
        Private mercadoLibrePostedProductIDField As String
        
        Private fixedPriceQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' An Integer day count with its UseDefault flag right after it.
        ''' Date.Today.AddDays(jETFulfillmentTimeField) with a value of 3 gives the date three days
        ''' ahead. A negative value, which Integer allows, moves the date back instead.
        ''' </summary>
        Private jETFulfillmentTimeField As Integer
        
        Private jETFulfillmentTimeUseDefaultField As Boolean
        
        Private wishShippingPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' A never-set date holds Date.MinValue, so d &gt; Date.MinValue separates a recorded date
        ''' from none. Moving backward from an unset value fails: Date.MinValue.AddDays(-1) throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Private wayfairDisabledOnField As Date
        
        ''' <summary>
        ''' No Disabled Boolean sits beside these five DisabledOn dates. For each of them, the
        ''' stored Date.MinValue is what shows that no date was recorded.
        ''' </summary>
        Private dSWDisabledOnField As Date
        
        Private giltDisabledOnField As Date
        
        Private oneStopPlusDisabledOnField As Date
        
        Private meijerDisabledOnField As Date
        
        ''' <summary>
        ''' A percent held as Decimal. A fee on a 40D price at 15D percent is 40D * 15D / 100D = 6D.
        ''' If the field held 0.15D instead, the same formula gives 0.06D. The writer and the reader
        ''' of this field must use the same scale.
        ''' </summary>
        Private amazonReferralFeePreviewPercentField As Decimal
        
        Private newEggDotComPacksOrSetsField As Integer
        
        Private noMoreRackEnabledField As Boolean
        
        Private noMoreRackMerchantSKUField As String
        
        Private noMoreRackProductIDField As String
        
        Private noMoreRackCategoryIDField As String
        
        ''' <summary>
        ''' Integer rather than Boolean, so values other than 0 and 1 are accepted. It is stored
        ''' apart from magentoAllowBackOrderUseDefaultField.
        ''' </summary>
        Private magentoAllowBackOrderField As Integer
        
        Private noMoreRackPriceField As Decimal
        
        Private noMoreRackPriceUseDefaultField As Boolean
        
        Private noMoreRackTitleField As String
        
        Private localStorePriceField As Decimal
        
        Private noMoreRackSafetyQtyField As Integer
        
        Private noMoreRackSafetyQtyUseDefaultField As Boolean
        
        Private drugStoresSKUField As String
        
        ''' <summary>
        ''' A plain Integer code with no enum behind it, so any Int32 is accepted, including 0 and
        ''' negatives. locationRegionMaxQtyThresholdField further down is a separate Integer, and no
        ''' rule here links the two.
        ''' </summary>
        Private locationRegionField As Integer
        
        ''' <summary>
        ''' Three separate fields serve this setting: the Integer here, wishDefaultQtyEnabledField
        ''' and wishDefaultQtyUseDefaultField. Copying the setting to another Product means copying
        ''' all three, because each holds its own state.
        ''' </summary>
        Private wishDefaultQtyField As Integer
        
        Private wishDefaultQtyEnabledField As Boolean
        
        Private wishDefaultQtyUseDefaultField As Boolean
        
        Private eBayListingDesignerEnabledField As Boolean
        
        ''' <summary>
        ''' This field and eBayListingDesignerThemeDesignIDField are separate Integer IDs. Nothing
        ''' here checks that a design ID belongs to the group ID beside it, so any pair of numbers
        ''' is storable.
        ''' </summary>
        Private eBayListingDesignerThemeGroupIDField As Integer
        
        Private eBayListingDesignerThemeDesignIDField As Integer
        
        Private eBayListingDesignerOptimalPictureSizeField As Boolean
        
        Private wishSafetyQtyField As Integer
        
        Private wishSafetyQtyUseDefaultField As Boolean
        
        Private wishReturnWarehouseIDField As String
        
        Private wishReturnWarehouseIDUseDefaultField As Boolean
        
        Private wishExpressEnabledField As Boolean
        
        ''' <summary>
        ''' A single String rather than an array, so several codes, if present, share one text
        ''' value. Its separator is not fixed by the type. String.Split on a separator that does not
        ''' occur in the text returns a one-element array holding the whole text.
        ''' </summary>
        Private wishExpressCountryCodesField As String
        
        ''' <summary>
        ''' The disconnectFromInventory flags are one Boolean per name, spread through the class
        ''' rather than kept in a collection. Code that checks them together must name each field. A
        ''' list of names written before a new flag is added will not see that flag.
        ''' </summary>
        Private disconnectFromInventoryWishField As Boolean
        
        Private disconnectFromInventoryATGStoresField As Boolean
        
        Private disconnectFromInventoryBestBuyField As Boolean
        
        Private disconnectFromInventoryBonanzaField As Boolean
        
        Private disconnectFromInventoryChoxiField As Boolean
        
        ''' <summary>
        ''' An Integer threshold kept apart from locationRegionField. A comparison against it uses
        ''' whatever is stored, and 0 is also the value of a new instance. A test such as qty &gt;
        ''' locationRegionMaxQtyThresholdField is True for every positive qty until the field is
        ''' set.
        ''' </summary>
        Private locationRegionMaxQtyThresholdField As Integer
        
        Private unitOfMeasureField As String
        
        ''' <summary>
        ''' The Enabled flag, the From and To dates and newEggDotComSubsidyAmountField are four
        ''' separate fields. A subsidy amount of 5D with this flag False is storable. So is this
        ''' flag True with both dates still at Date.MinValue.
        ''' </summary>
        Private newEggDotComSubsidyEnabledField As Boolean
        
        ''' <summary>
        ''' From and To are separate fields, and neither type orders them, so a From later than its
        ''' To is storable. Subtracting gives a TimeSpan: a To six days after From yields 6 from
        ''' .Days, or 7 days counting both ends.
        ''' </summary>
        Private newEggDotComSubsidyFromDateField As Date
        
        Private newEggDotComSubsidyToDateField As Date
        
        Private newEggDotComSubsidyAmountField As Decimal
        
        Private noMoreRackDefaultQtyField As Integer
        
        Private noMoreRackDefaultQtyEnabledField As Boolean
        
        Private noMoreRackDefaultQtyUseDefaultField As Boolean
        
        Private noMoreRackLandingCostField As Decimal
        
        Private magentoTaxClassUseDefaultField As Boolean
        
        Private magentoAllowBackOrderUseDefaultField As Boolean
        
        ''' <summary>
        ''' An enum field starts at the value 0: that is the member declared as 0 if one exists, or
        ''' an unnamed 0 otherwise. It is never Nothing.
        ''' </summary>
        Private magentoProductVisibilityField As MagentoProductVisibilityType
        
        Private amazonConditionNotesUseDefaultField As Boolean
        
        Private eBayItemConditionDescriptionUseDefaultField As Boolean
        
        Private tangaEnabledField As Boolean
        
        Private eBayUseShippingRateTableInternationalField As Boolean
        
        ''' <summary>
        ''' An available count independent of fBAInTransitQtyField and
        ''' fBAReconciliationStartQuantityField. A difference such as this field minus the
        ''' reconciliation start quantity, 30 - 45 = -15, stays an Integer and can be negative.
        ''' </summary>
        Private fBAAvailableQtyField As Integer
        
        ''' <summary>
        ''' Product codes here are strings, so leading zeros survive. The text 012345678905 keeps
        ''' all 12 digits, but as a number it would lose the zero, and its value of 12,345,678,905
        ''' is past Integer's 2,147,483,647. Converting these codes to a number loses or overflows
        ''' them.
        ''' </summary>
        Private eANField As String
        
        ''' <summary>
        ''' The String accepts any text, including spaces and letters. VB's Len(gTINField) returns 0
        ''' when the field is Nothing, while gTINField.Length throws NullReferenceException. Len is
        ''' therefore the form that works on an unset code.
        ''' </summary>
        Private gTINField As String
        
        ''' <summary>
        ''' Hyphens and spaces are kept exactly as received. Two strings for the same code compare
        ''' unequal under = if one has separators and the other does not. Replace(iSBNField, "-",
        ''' "") removes hyphens before such a comparison.
        ''' </summary>
        Private iSBNField As String
        
        ''' <summary>
        ''' A String reference, so a numeric-looking value keeps its exact digits.
        ''' eBayProductReferenceIDSendToeBayField is cased differently from the other SendToEbay
        ''' flags. VB ignores case in identifiers, so that spelling has no effect on how the flag is
        ''' reached.
        ''' </summary>
        Private eBayProductReferenceIDField As String
        
        ''' <summary>
        ''' There is one send flag per code field: uPC, eAN, gTIN and iSBN here,
        ''' eBayProductReferenceID beside them, and mPNSendToEbayField further down. Each flag is
        ''' stored apart from its code, so True beside a code that is Nothing is storable.
        ''' </summary>
        Private uPCSendToEbayField As Boolean
        
        Private eANSendToEbayField As Boolean
        
        Private gTINSendToEbayField As Boolean
        
        Private iSBNSendToEbayField As Boolean
        
        Private eBayProductReferenceIDSendToeBayField As Boolean
        
        Private jETDefaultQtyField As Integer
        
        Private jETDefaultQtyUseDefaultField As Boolean
        
        Private jETDefaultQtyEnabledField As Boolean
        
        ''' <summary>
        ''' An Integer sort key, so numeric ordering puts -1 before 0 before 10. Sorting its text
        ''' form instead would put "10" before "9", because strings compare character by character.
        ''' </summary>
        Private websiteSortOrderField As Integer
        
        ''' <summary>
        ''' This date and fBAReconciliationStartQuantityField just below are set separately. One can
        ''' hold a value while the other stays at Date.MinValue or 0, and neither field records when
        ''' the other was written.
        ''' </summary>
        Private fBAReconciliationStartDateField As Date
        
        Private fBAReconciliationStartQuantityField As Integer
        
        ''' <summary>
        ''' Per-destination shipping costs are separate Decimals, one per named country here, not a
        ''' lookup keyed by country. A destination with no field of its own has no stored cost in
        ''' this class, and adding one means adding a field.
        ''' </summary>
        Private shippingCost_Int_AustraliaField As Decimal
        
        Private shippingCost_Int_CanadaField As Decimal
        
        Private shippingCost_Int_UKField As Decimal
        
        ''' <summary>
        ''' These four UseDefault flags pair by name with priceFallShippingCostField,
        ''' priceFallShippingCostExpeditedField, priceFallShippingCost1DayField and
        ''' priceFallShippingCost2DayField. Those amounts are declared far from here, so a search
        ''' for a pair must cover both places.
        ''' </summary>
        Private priceFallShippingCostUseDefaultField As Boolean
        
        Private priceFallShippingCostExpeditedUseDefaultField As Boolean
        
        Private priceFallShippingCost1DayUseDefaultField As Boolean
        
        Private priceFallShippingCost2DayUseDefaultField As Boolean
        
        ''' <summary>
        ''' This flag, newEggBizEnableVolumeDiscountField and useVolumePricingField all refer to
        ''' volume pricing by name. Each is its own Boolean, so setting one leaves the others as
        ''' they were.
        ''' </summary>
        Private newEggDotComEnableVolumeDiscountField As Boolean
        
        ''' <summary>
        ''' An enum kept apart from the Boolean bestSellerField further down, and the two can
        ''' disagree. This field starts at its enum's 0 value while the Boolean starts False, so
        ''' both report an untouched state differently.
        ''' </summary>
        Private bestSellerStatusField As BestSellerStatusType
        
        Private jETMultiPackQuantityField As Integer
        
        ''' <summary>
        ''' CType(99, JETCatalogTypeType) succeeds even when no member has the value 99, because an
        ''' enum accepts any number of its underlying type. [Enum].IsDefined reports whether a
        ''' stored value is a named member.
        ''' </summary>
        Private jETCatalogTypeField As JETCatalogTypeType
        
        ''' <summary>
        ''' ToString on an enum value that matches no member gives the number as text, such as "99".
        ''' Text built from these enum fields can therefore show bare numbers instead of member
        ''' names.
        ''' </summary>
        Private jETMapPriceImplementationField As JETMapPriceImplementation
        
        ''' <summary>
        ''' One of many per-channel title Strings, alongside fields such as magentoTitleField,
        ''' searsTitleField and amazonTitleField, beside the general productNameField. None of them
        ''' is filled from another in this class, so they drift apart unless each is written.
        ''' </summary>
        Private jETTitleField As String
        
        ''' <summary>
        ''' Five numbered Strings rather than an array, and a gap is storable, such as 1 and 3 set
        ''' with 2 left Nothing. String.Join over the five treats a Nothing entry as empty. A gap
        ''' therefore produces two separators in a row in the joined text.
        ''' </summary>
        Private otherAttributes1Field As String
        
        Private otherAttributes2Field As String
        
        Private otherAttributes3Field As String
        
        Private otherAttributes4Field As String
        
        Private otherAttributes5Field As String
        
        Private targetAudienceField As String
        
        ''' <summary>
        ''' targetAudienceField has no number, while the next four are numbered 2 to 5.
        ''' subjectContentField, productBulletField and searchTermsField follow the same pattern. A
        ''' loop that builds these names from numbers must handle the first one separately.
        ''' </summary>
        Private targetAudience2Field As String
        
        Private targetAudience3Field As String
        
        Private targetAudience4Field As String
        
        Private targetAudience5Field As String
        
        Private subjectContentField As String
        
        Private subjectContent2Field As String
        
        Private subjectContent3Field As String
        
        Private subjectContent4Field As String
        
        Private subjectContent5Field As String
        
        ''' <summary>
        ''' A Boolean kept apart from mAPPriceField. True here with mAPPriceField still 0D is
        ''' storable. In that state a test such as price &gt;= mAPPriceField is True for every
        ''' non-negative price.
        ''' </summary>
        Private enforceMAPPriceField As Boolean
        
        Private usedFor1Field As String
        
        Private usedFor2Field As String
        
        Private usedFor3Field As String
        
        Private usedFor4Field As String
        
        Private usedFor5Field As String
        
        Private priceFallSaftyQtyField As Integer
        
        Private priceFallSaftyQtyUseDefaultField As Boolean
        
        Private kohlsPriceField As Decimal
        
        Private kohlsPriceUseDefaultField As Boolean
        
        Private yahooStoreEnabledField As Boolean
        
        ''' <summary>
        ''' A store price and yahooSalePriceField are separate Decimals with no check between them.
        ''' A sale price above this price is storable, and so is a sale price left at 0D.
        ''' </summary>
        Private yahooStorePriceField As Decimal
        
        Private yahooStorePriceUseDefaultField As Boolean
        
        Private yahooSalePriceField As Decimal
        
        ''' <summary>
        ''' A Boolean apart from the general taxExemptField. Both True, or both False, are storable,
        ''' and nothing in this class picks one over the other.
        ''' </summary>
        Private yahooTaxableField As Boolean
        
        Private yahooConditionField As YahooProductConditionType
        
        Private oneStopPlus_ClassificationCategoryField As String
        
        Private tangaMerchantSKUField As String
        
        Private tangaTitleField As String
        
        Private tangaConditionField As String
        
        Private tangaCategoryIDField As Integer
        
        ''' <summary>
        ''' Price and tangaShippingPriceField are separate Decimals. A delivered total such as
        ''' 19.99D + 4.95D = 24.94D is exact in Decimal. The same sum in Double can print with extra
        ''' digits.
        ''' </summary>
        Private tangaPriceField As Decimal
        
        Private tangaShippingPriceField As Decimal
        
        Private tangaShippingPriceUseDefaultField As Boolean
        
        Private tangaPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' As an Integer cap, Math.Min(50, tangaMaxQtyField) gives 10 when the field holds 10. It
        ''' gives 0 while the field is still at its starting value. An unset cap and a cap of zero
        ''' therefore act alike in such an expression.
        ''' </summary>
        Private tangaMaxQtyField As Integer
        
        Private tangaMaxQtyEnabledField As Boolean
        
        Private tangaMaxQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' A Date carries a time of day. aggregatePriceDateField = Date.Today is False for any
        ''' value later than midnight on the same day. Same-day tests compare the .Date part, as in
        ''' aggregatePriceDateField.Date = Date.Today.
        ''' </summary>
        Private aggregatePriceDateField As Date
        
        Private webSitePriceField As Decimal
        
        Private webSitePriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' Now gives local time, and Now - lastTimeUpdatedForPandLField yields a TimeSpan. On an
        ''' unset field that span is very large but raises no error. An age test on it reports the
        ''' record as long out of date rather than as never updated.
        ''' </summary>
        Private lastTimeUpdatedForPandLField As Date
        
        ''' <summary>
        ''' A single UseDefault flag for the return-exception group. It is stored apart from the day
        ''' count, the locations and the shipping methods that follow, and setting it changes none
        ''' of them.
        ''' </summary>
        Private jETReturnException_UseDefaultField As Boolean
        
        ''' <summary>
        ''' An Integer day count. shipDate.AddDays(30) from a Monday lands on a Wednesday, since 28
        ''' days return to Monday. A value of 0 gives the ship date itself.
        ''' </summary>
        Private jETReturnException_TimeToReturnInDaysField As Integer
        
        ''' <summary>
        ''' Stored apart from jETReturnException_ReturnLocationsAsListField. Writing one field
        ''' leaves the other as it was, so the string form and the list form can disagree.
        ''' </summary>
        Private jETReturnException_ReturnLocationsField As String
        
        ''' <summary>
        ''' Stored apart from jETReturnException_ReturnShippingMethodsAsListField; the two forms
        ''' change independently and can disagree.
        ''' </summary>
        Private jETReturnException_ReturnShippingMethodsField As String
        
        ''' <summary>
        ''' An enum condition, with free text in searsProductConditionCommentField beside it. The
        ''' comment is a separate String and may be Nothing whatever the enum holds.
        ''' </summary>
        Private searsProductConditionField As SearsProductConditionType
        
        Private searsProductConditionCommentField As String
        
        ''' <summary>
        ''' This count and totalManualReservesField below have no rule between them. 5 reserves over
        ''' 2 orders is 5 / 2 = 2.5 per order as a Double, while 5 \ 2 gives 2.
        ''' </summary>
        Private totalManualReservesOrdersField As Integer
        
        Private totalManualReservesField As Integer
        
        ''' <summary>
        ''' Array fields start as Nothing, not as empty arrays. For Each over one, or reading
        ''' .Length, throws NullReferenceException, so test for Nothing first. An array keeps order
        ''' and duplicates exactly as given.
        ''' </summary>
        Private jETProductListingStatusSubStatusField() As String
        
        ''' <summary>
        ''' An enum status paired with the String array jETProductListingStatusSubStatusField above.
        ''' The array may be Nothing or empty whatever the status holds, so the status alone does
        ''' not say whether sub-statuses exist.
        ''' </summary>
        Private jETProductListingStatusField As JETProductListingStatusType
        
        Private jETInternalSKUField As String
        
        Private amazonBusinessPriceEnabledField As Boolean
        
        Private amazonBusinessPriceField As Decimal
        
        ''' <summary>
        ''' This enum field starts at its 0 value. The Decimal tier prices below carry no unit of
        ''' their own, so 10D in one of them is just a number until some reader pairs it with this
        ''' setting.
        ''' </summary>
        Private amazonBusinessPricingDiscountTypeField As DiscountAmountType2
        
        ''' <summary>
        ''' The five QtyN/PriceN pairs are separate fields, and tier n is QtyN with PriceN. The
        ''' types do not order the quantities. A tier left at 0 and 0 cannot be told apart from one
        ''' set to 0 and 0.
        ''' </summary>
        Private amazonBusinessPriceDiscountQty1Field As Integer
        
        Private amazonBusinessPriceDiscountPrice1Field As Decimal
        
        ''' <summary>
        ''' With tier 1 at 10 units and tier 2 at 25, a quantity of 12 reaches only tier 1 when the
        ''' largest Qty not above 12 is taken. If Qty2 were stored below Qty1, a scan that stops at
        ''' the first tier too large would stop early. Such a scan would need the tiers sorted
        ''' first.
        ''' </summary>
        Private amazonBusinessPriceDiscountQty2Field As Integer
        
        Private amazonBusinessPriceDiscountPrice2Field As Decimal
        
        Private amazonBusinessPriceDiscountQty3Field As Integer
        
        Private amazonBusinessPriceDiscountPrice3Field As Decimal
        
        Private amazonBusinessPriceDiscountQty4Field As Integer
        
        Private amazonBusinessPriceDiscountPrice4Field As Decimal
        
        Private amazonBusinessPriceDiscountQty5Field As Integer
        
        Private amazonBusinessPriceDiscountPrice5Field As Decimal
        
        Private bonanzaSafetyQtyField As Integer
        
        Private bonanzaSafetyQtyUseDefaultField As Boolean
        
        Private bonanzaDefaultQtyField As Integer
        
        Private bonanzaDefaultQtyUseDefaultField As Boolean
        
        Private bonanzaDefaultQtyEnabledField As Boolean
        
        ''' <summary>
        ''' Long, not Integer: values past 2,147,483,647, such as 3,000,000,000, fit here. Copying
        ''' one into an Integer with CInt throws OverflowException under VB's default checked
        ''' arithmetic.
        ''' </summary>
        Private eBaySellerProfileID_PaymentField As Long
        
        Private eBaySellerProfileID_ReturnsField As Long
        
        ''' <summary>
        ''' CDbl on a Long loses exactness above 9,007,199,254,740,992, where neighbouring Long
        ''' values map to the same Double. These profile IDs keep their exact value only while held
        ''' as Long or as text.
        ''' </summary>
        Private eBaySellerProfileID_ShippingField As Long
        
        ''' <summary>
        ''' The price and amazonBuyBoxPriceShippingField are separate Decimals. A landed figure such
        ''' as 18.49D + 3.99D = 22.48D is summed by the reader. A shipping value of 0D cannot be
        ''' told from one never set.
        ''' </summary>
        Private amazonBuyBoxPriceField As Decimal
        
        Private amazonBuyBoxPriceShippingField As Decimal
        
        Private walmartAPIEnabledField As Boolean
        
        Private walmartAPIPriceField As Decimal
        
        Private walmartAPIPriceUseDefaultField As Boolean
        
        Private walmartAPISafetyQtyField As Integer
        
        Private walmartAPISafetyQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' Merchant SKU strings exist per channel across this class, each stored apart.
        ''' walmartAPIMerchantSKUField and walmartMerchantSKUField can hold different values for the
        ''' same product, and changing one leaves the other unchanged.
        ''' </summary>
        Private walmartAPIMerchantSKUField As String
        
        Private fingerHutSafetyQtyField As Integer
        
        Private fingerHutSafetyQtyUseDefaultField As Boolean
        
        Private eBayCrossBorderVisibilityField As String
        
        ''' <summary>
        ''' An Integer count that also accepts negatives. It is stored apart from
        ''' walmartAPIHasBatteryField, so 0 batteries with that flag True is storable.
        ''' </summary>
        Private numberOfBatteriesIncludedField As Integer
        
        Private dropShipCentralEnabledField As Boolean
        
        Private dropShipCentralMerchantSKUField As String
        
        Private dropShipCentralSafetyQtyField As Integer
        
        Private dropShipCentralSafetyQtyUseDefaultField As Boolean
        
        Private dropShipCentralPriceField As Decimal
        
        Private dropShipCentralPriceUseDefaultField As Boolean
        
        Private dropShipCentralDefaultQtyField As Integer
        
        Private dropShipCentralDefaultQtyUseDefaultField As Boolean
        
        Private dropShipCentralEnableDefaultQtyField As Boolean
        
        ''' <summary>
        ''' Enabled, value and UseDefault form three separate fields. Each can be set without the
        ''' others, so a True Enabled flag can sit beside a MaxQty of 0.
        ''' </summary>
        Private dropshipCentralMaxQtyEnabledField As Boolean
        
        Private dropshipCentralMaxQtyField As Integer
        
        Private dropshipCentralMaxQtyUseDefaultField As Boolean
        
        Private dropShipCentralASINField As String
        
        ''' <summary>
        ''' Days since the last sale, (Date.Today - lastSoldOnField).Days, is a very large number on
        ''' an unset record, not an error. A check against Date.MinValue is what separates never
        ''' sold from sold long ago.
        ''' </summary>
        Private lastSoldOnField As Date
        
        Private priceFallMerchantSKUField As String
        
        ''' <summary>
        ''' An Integer and the Date on the next line, recorded apart from
        ''' enableSellingBelowCostField. Assigning that Boolean here does not change either of them,
        ''' so all three must be written together to agree.
        ''' </summary>
        Private enableSellingBelowCostEnabledByField As Integer
        
        Private enableSellingBelowCostEnabledOnField As Date
        
        Private searsHasWarrantyField As Boolean
        
        Private searsLeadTimeField As Integer
        
        Private searsLeadTimeUseDefaultField As Boolean
        
        Private hayneedleMerchantSKUField As String
        
        Private walmartAPIFulfillmentLatencyDaysField As Integer
        
        Private walmartAPIFulfillmentLatencyDaysUseDefaultField As Boolean
        
        Private walmartAPIDefaultQtyEnabledField As Boolean
        
        Private walmartAPIDefaultQtyField As Integer
        
        Private walmartAPIDefaultQtyUseDefaultField As Boolean
        
        Private etsyMerchantSKUField As String
        
        ''' <summary>
        ''' Long like the eBaySellerProfileID fields, so the value can exceed the Integer range, and
        ''' Integer variables cannot receive it safely.
        ''' </summary>
        Private etsyCategoryIDField As Long
        
        Private etsyWhenMadeField As String
        
        Private etsyPriceField As Decimal
        
        Private etsyPriceUseDefaultField As Boolean
        
        Private etsySafetyQtyField As Integer
        
        Private etsySafetyQtyUseDefaultField As Boolean
        
        Private shopifyFulfillmentServiceField As String
        
        ''' <summary>
        ''' A visibility setting held as free text, unlike magentoProductVisibilityField, which is
        ''' an enum. Any string is accepted, including one that differs from an expected value only
        ''' in case.
        ''' </summary>
        Private websiteDefaultVisibilityField As String
        
        ''' <summary>
        ''' These InstockDays windows are separate Integers from both qtySold7Field and
        ''' totalInStockDays7Field. A per-in-stock-day rate such as qtySoldInstockDays7Field /
        ''' totalInStockDays7Field gives 3.5 as a Double for 14 units over 4 days.
        ''' </summary>
        Private qtySoldInstockDays7Field As Integer
        
        Private qtySoldInstockDays15Field As Integer
        
        Private qtySoldInstockDays30Field As Integer
        
        Private qtySoldInstockDays45Field As Integer
        
        Private qtySoldInstockDays60Field As Integer
        
        Private qtySoldInstockDays180Field As Integer
        
        Private qtySoldInstockDays365Field As Integer
        
        Private qtySoldInstockDays90Field As Integer
        
        Private qtySoldInstockDays120Field As Integer
        
        Private qtySoldInstockDaysYTDField As Integer
        
        ''' <summary>
        ''' This name uses InStock where the plain series uses Instock. VB ignores case in
        ''' identifiers, so the spelling is cosmetic, but a new name that differs from either only
        ''' in case would clash with it.
        ''' </summary>
        Private qtySoldInStockDaysFBA7Field As Integer
        
        Private qtySoldInStockDaysFBA15Field As Integer
        
        Private qtySoldInStockDaysFBA30Field As Integer
        
        Private qtySoldInStockDaysFBA45Field As Integer
        
        Private qtySoldInStockDaysFBA60Field As Integer
        
        Private qtySoldInStockDaysFBA90Field As Integer
        
        Private qtySoldInStockDaysFBA120Field As Integer
        
        Private qtySoldInStockDaysFBA180Field As Integer
        
        Private qtySoldInStockDaysFBAYTDField As Integer
        
        Private qtySoldInStockDaysFBA365Field As Integer
        
        Private qtySoldInstockDays3Field As Integer
        
        Private qtySoldInStockDaysFBA3Field As Integer
        
        ''' <summary>
        ''' A list held in one String, unlike the array fields of this class, and its separator is
        ''' not set by the type. Splitting "1,2,,3" on commas gives four parts, one of them empty.
        ''' Integer.Parse rejects "" with FormatException, while Integer.TryParse returns False for
        ''' it.
        ''' </summary>
        Private magentoWebsiteIdsListField As String
        
        ''' <summary>
        ''' The inStockDate fields cover the windows 3, 7, 15, 30, 45, 60, 90, 120 and YTD. Code
        ''' that walks the windows 180 and 365 has no inStockDate field to read for those two. Each
        ''' of these dates is independent of the count fields.
        ''' </summary>
        Private inStockDate3Field As Date
        
        Private inStockDate7Field As Date
        
        Private inStockDate15Field As Date
        
        Private inStockDate30Field As Date
        
        Private inStockDate45Field As Date
        
        Private inStockDate60Field As Date
        
        Private inStockDate90Field As Date
        
        Private inStockDate120Field As Date
        
        Private inStockDateYTDField As Date
        
        Private reverbEnabledField As Boolean
        
        ''' <summary>
        ''' Long; the same Integer-overflow rule as eBaySellerProfileID_PaymentField applies when
        ''' copying this value.
        ''' </summary>
        Private reverbListingIDField As Long
        
        Private reverbMerchantSKUField As String
        
        Private reverbPriceField As Decimal
        
        Private reverbPriceUseDefaultField As Boolean
        
        Private reverbMakeField As String
        
        Private reverbModelField As String
        
        Private reverbCategoryIDField As String
        
        Private reverbConditionField As ReverbProductCondition
        
        Private reverbFinishField As String
        
        Private reverbTitleField As String
        
        ''' <summary>
        ''' A year kept as text, so a value like "1970s" or "" is storable. Integer.TryParse returns
        ''' False for such text, while Integer.Parse throws FormatException.
        ''' </summary>
        Private reverbYearField As String
        
        Private reverbHandmadeField As Boolean
        
        ''' <summary>
        ''' One UseDefault flag, reverbLocationUseDefaultField, is declared for the three location
        ''' Strings, not one flag each. A location with only the country code set and the other two
        ''' left Nothing is storable.
        ''' </summary>
        Private reverbLocationCountryCodeField As String
        
        Private reverbLocationRegionField As String
        
        Private reverbLocationLocalityField As String
        
        Private reverbLocationUseDefaultField As Boolean
        
        ''' <summary>
        ''' A String, while reverbShippingTemplateIDField further down is an Integer. The two fields
        ''' are separate, and moving a value between them needs parsing, which fails on text that is
        ''' not digits.
        ''' </summary>
        Private reverbShippingProfileIDField As String
        
        Private reverbSafetyQuantityField As Integer
        
        Private reverbSafetyQuantityUseDefaultField As Boolean
        
        Private reverbMaxQtyField As Integer
        
        Private reverbMaxQtyEnabledField As Boolean
        
        Private reverbMaxQtyUseDefaultField As Boolean
        
        Private aTGStoresMerchantSKUField As String
        
        Private inventoryMaxQtyForWebSiteEnabledField As Boolean
        
        Private inventoryMaxQtyForWebSiteField As Integer
        
        Private inventoryMaxQtyForWebSiteUseDefaultField As Boolean
        
        Private bDC_TitleField As String
        
        Private bDC_MAPTypeField As BDC_MAPTypeType
        
        Private jETShippingTemplateIDField As Integer
        
        ''' <summary>
        ''' Parent and child category names are separate Strings. Nothing checks that the child
        ''' belongs to the parent, so any pair of texts is storable.
        ''' </summary>
        Private walmartAPIParentCategoryField As String
        
        Private walmartAPIChildCategoryField As String
        
        Private walmartAPIProductTypeField As String
        
        Private disconnectFromInventoryWebSiteField As Boolean
        
        Private walmartAPITaxCodeField As String
        
        Private walmartAPITaxCodeUseDefaultField As Boolean
        
        Private disconnectFromShadowPersistencyField As Boolean
        
        Private targetDefaultQtyEnabledField As Boolean
        
        Private targetDefaultQtyUseDefaultField As Boolean
        
        Private targetDefaultQtyField As Integer
        
        Private aTGStoresDefaultQtyEnabledField As Boolean
        
        Private aTGStoresDefaultQtyUseDefaultField As Boolean
        
        Private aTGStoresDefaultQtyField As Integer
        
        Private bestBuyDSPriceField As Decimal
        
        Private bestBuyDSPriceUseDefaultField As Boolean
        
        Private bestBuyDSSafetyQuantityField As Integer
        
        Private bestBuyDSSafetyQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' Titles are plain Strings with no length limit in their type. Left(s, 80) returns the
        ''' whole string when it is shorter and "" when s is Nothing. s.Substring(0, 80) throws on a
        ''' shorter string.
        ''' </summary>
        Private walmartAPIProductTitleField As String
        
        ''' <summary>
        ''' Descriptions may be long. The &amp; operator treats Nothing as "", so "a" &amp;
        ''' walmartAPIDescriptionField gives "a" while the field is unset, where calling a method on
        ''' the field would throw.
        ''' </summary>
        Private walmartAPIDescriptionField As String
        
        Private tangaSafetyQtyField As Integer
        
        Private tangaSafetyQtyUseDefaultField As Boolean
        
        Private tangaDefaultQtyField As Integer
        
        Private tangaDefaultQtyEnabledField As Boolean
        
        Private tangaDefaultQtyUseDefaultField As Boolean
        
        Private priceFallDefaultQtyField As Integer
        
        Private priceFallDefaultQtyEnabledField As Boolean
        
        Private priceFallDefaultQtyUseDefaultField As Boolean
        
        Private walmartAPIPriceDiscountTypeField As WalmartAPIPriceDiscountTypeType
        
        Private walmartAPIPriceDiscountDisplayTypeField As WalmartAPIPriceDiscountDisplayTypeType
        
        ''' <summary>
        ''' An Integer pack count. A per-unit price such as 12.00D / 4 gives 3D. A count of 0, the
        ''' starting value, makes that division throw DivideByZeroException.
        ''' </summary>
        Private walmartAPIUnitsPerConsumerUnitField As Integer
        
        Private walmartAPIProductIdentifierTypeField As WalmartProductIdentifierType
        
        Private etsyWhoMadeItField As EtsyWhoMadeItType
        
        ''' <summary>
        ''' Long like the other listing IDs. Long.TryParse("12345678901") succeeds, while
        ''' Integer.TryParse on the same text returns False because the value exceeds the Integer
        ''' range.
        ''' </summary>
        Private etsyActiveListingIDField As Long
        
        Private aggregatePhysicalQtyField As Integer
        
        Private walmartAPIShippingTemplateIDField As Integer
        
        Private yahooMerchantSKUField As String
        
        Private grossCostField As Decimal
        
        Private disconnectFromInventoryWalmartMarketplaceField As Boolean
        
        ''' <summary>
        ''' Launch and walmartAPIDiscontinueDateField are separate Dates, and a discontinue date
        ''' earlier than the launch date is storable. (discontinue - launch).Days is then negative.
        ''' </summary>
        Private walmartAPILaunchDateField As Date
        
        Private walmartAPIDiscontinueDateField As Date
        
        Private walmartAPIBuyBoxPriceField As Decimal
        
        Private walmartAPIBuyBoxPriceShippingField As Decimal
        
        ''' <summary>
        ''' Stored apart from proposition65WarningMessageField, so this flag can be True while the
        ''' message is Nothing.
        ''' </summary>
        Private hasProposition65WarningField As Boolean
        
        Private proposition65WarningMessageField As String
        
        ''' <summary>
        ''' Same From/To rule as newEggDotComSubsidyFromDateField: the two are independent, and a
        ''' reversed pair gives a negative TimeSpan when subtracted.
        ''' </summary>
        Private walmartAPIPricingEffectiveDateFromField As Date
        
        Private walmartAPIPricingEffectiveDateToField As Date
        
        Private priceFallDisabledOnField As Date
        
        Private magentoApplyMAPField As MagentoApplyMAPType
        
        Private magentoDisplayActualPriceField As MagentoDisplayActualPriceType
        
        ''' <summary>
        ''' A Decimal percent stored apart from stopLossPriceField and useStopLossPriceField. If it
        ''' holds 10D, a floor from a cost of 20D works out as 20D * (1D + 10D / 100D) = 22D.
        ''' </summary>
        Private walmartAPIStopLossPricePercentField As Decimal
        
        Private walmartAPIEnableAutoRepricingField As Boolean
        
        Private wayfairDefaultQtyField As Integer
        
        Private wayfairDefaultQtyEnabledField As Boolean
        
        Private wayfairDefaultQtyUseDefaultField As Boolean
        
        Private jETDescriptionTemplateField As String
        
        Private walmartAPIDescriptionTemplateField As String
        
        Private walmartAPIPromotionalPriceField As Decimal
        
        Private isExpirableField As Boolean
        
        Private lightspeedPOSEnabledField As Boolean
        
        Private lightspeedPOSMerchantSKUField As String
        
        Private lightspeedPOSPriceField As Decimal
        
        Private lightspeedPOSPriceUseDefaultField As Boolean
        
        Private lastAutoUpdatedFromAmazonReportsOnField As Date
        
        Private hSNEnabledField As Boolean
        
        Private hSNItemNumberField As String
        
        Private hSNMerchantSKUField As String
        
        Private hSNSafetyQuantityField As Integer
        
        Private hSNSafetyQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' A String that may be Nothing. String.IsNullOrWhiteSpace also treats "   " as unset,
        ''' whereas String.IsNullOrEmpty counts such text as a value.
        ''' </summary>
        Private walmartAPISKUOverrideValueField As String
        
        Private staplesDiscontinuedField As Boolean
        
        Private staplesInStockDateField As Date
        
        Private etsyShippingTemplateIDField As String
        
        Private websiteLayoutNameField As String
        
        Private walmartAPIMaxQtyEnabledField As Boolean
        
        Private walmartAPIMaxQtyField As Integer
        
        Private walmartAPIMaxQtyUseDefaultField As Boolean
        
        Private hayneedleDefaultQtyField As Integer
        
        Private hayneedleDefaultQtyEnabledField As Boolean
        
        Private hayneedleDefaultQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' This flag and sendAllVariationImagesToWebsiteField can both be True. Setting one does
        ''' not clear the other, and nothing in this class decides which one applies.
        ''' </summary>
        Private doNotSendVariationImagesToWebsiteField As Boolean
        
        Private newEggDotComMaxQtyField As Integer
        
        Private newEggDotComMaxQtyEnabledField As Boolean
        
        Private newEggDotComMaxQtyUseDefaultField As Boolean
        
        Private sendAllVariationImagesToWebsiteField As Boolean
        
        Private etsyTaxonomyIDField As Long
        
        Private fBAPrepInstructions_BarcodeInstructionField As String
        
        Private fBAPrepInstructions_PrepGuidanceField As String
        
        ''' <summary>
        ''' Starts as Nothing, like the other array fields. Entries keep the order and any
        ''' duplicates they were given.
        ''' </summary>
        Private fBAPrepInstructions_PrepInstructionListField() As String
        
        ''' <summary>
        ''' OwnerConstraint is shared by the prep and label owner fields here, so values copy
        ''' directly between them. Each starts at the enum's 0 value.
        ''' </summary>
        Private fBAPrepInstructions_PrepOwnerField As OwnerConstraint
        
        Private fBAPrepInstructions_LabelOwnerField As OwnerConstraint
        
        Private fBAPrepInstructions_AllOwnerConstraintField As AllOwnerConstraint
        
        Private fBAPrepInstructions_PrepOwnerConstraintField As OwnerConstraint
        
        Private fBAPrepInstructions_LabelOwnerConstraintField As OwnerConstraint
        
        Private fBAPrepInstructions_VersionField As PrepInstructionsVersion
        
        Private aWD_PrepCategoryField As PrepCategory
        
        ''' <summary>
        ''' OwnerConstraintAWD is a different enum from OwnerConstraint, so copying between the two
        ''' needs an explicit conversion by number.
        ''' </summary>
        Private aWD_PrepOwnerField As OwnerConstraintAWD
        
        Private aWD_LabelOwnerField As OwnerConstraintAWD
        
        ''' <summary>
        ''' Separate array from fBAPrepInstructions_PrepInstructionListField; each starts as Nothing
        ''' and can differ from the other.
        ''' </summary>
        Private aWD_PrepInstructionsListField() As String
        
        Private etsyDescriptionField As String
        
        Private walmartAPIShelfDescriptionField As String
        
        Private walmartAPIShortDescriptionField As String
        
        Private walmartAPIWPIDField As String
        
        Private walmartAPIItemIDField As String
        
        ''' <summary>
        ''' A Date separate from onOrderField's quantity. A count of 0 on order with a delivery date
        ''' still set is storable, and so is the reverse.
        ''' </summary>
        Private onOrderExpectedDeliveryDateField As Date
        
        Private mPNSendToEbayField As Boolean
        
        ''' <summary>
        ''' A String ID beside the Booleans eBayUseShippingRateTableField and
        ''' eBayUseShippingRateTableInternationalField. The ID and the flags are separate, so an ID
        ''' with its flag False is storable.
        ''' </summary>
        Private eBayUseShippingRateTableIDField As String
        
        Private eBayUseShippingRateTableInternationalIDField As String
        
        Private magentoPriceField As Decimal
        
        Private magentoPriceUseDefaultField As Boolean
        
        Private walmartAPIIsRPPCField As Boolean
        
        Private walmartAPIContainsChemicalAerosolOrPesticideField As Boolean
        
        Private walmartAPIContainsElectronicComponentField As Boolean
        
        ''' <summary>
        ''' The battery flag and walmartAPIBatteryTypeField are separate. Type text with the flag
        ''' False is storable, and so is the flag True with the text Nothing.
        ''' </summary>
        Private walmartAPIHasBatteryField As Boolean
        
        Private walmartAPIBatteryTypeField As String
        
        Private walmartAPIShipsInOriginalPackagingField As Boolean
        
        Private topHatterEnabledField As Boolean
        
        Private topHatterMerchantSKUField As String
        
        Private topHatterCategoryField As String
        
        Private topHatterTitleField As String
        
        Private topHatterConditionField As String
        
        Private topHatterMaterialField As String
        
        ''' <summary>
        ''' The starting bid and topHatterBuyItNowPriceField are separate Decimals, and neither type
        ''' orders them. A starting bid above the buy-it-now price is storable.
        ''' </summary>
        Private topHatterStartingBidField As Decimal
        
        Private topHatterBuyItNowPriceField As Decimal
        
        Private topHatterShippingPriceField As Decimal
        
        Private topHatterShippingOriginField As String
        
        Private topHatterLeadTimeField As Integer
        
        Private topHatterDaysToDeliverField As Integer
        
        Private topHatterBuyItNowPriceUseDefaultField As Boolean
        
        Private topHatterStartingBidUseDefaultField As Boolean
        
        Private topHatterShippingPriceUseDefaultField As Boolean
        
        Private topHatterShippingOriginUseDefaultField As Boolean
        
        Private topHatterLeadTimeUseDefaultField As Boolean
        
        Private topHatterDaysToDeliverUseDefaultField As Boolean
        
        Private topHatterDescriptionField As String
        
        Private topHatterDescriptionUseDefaultField As Boolean
        
        Private topHatterBrandNameField As String
        
        Private tophatterSafetyQuantityField As Integer
        
        Private tophatterSafetyQuantityUseDefaultField As Boolean
        
        Private topHatterCostBasisField As Decimal
        
        Private homeDepotEnabledField As Boolean
        
        Private homeDepotMerchantSKUField As String
        
        Private homeDepotSafetyQuantityField As Integer
        
        Private homeDepotSafetyQuantityUseDefaultField As Boolean
        
        Private homeDepotTitleField As String
        
        Private homeDepotPriceField As Decimal
        
        Private homeDepotPriceUseDefaultField As Boolean
        
        Private homeDepotListingIDField As String
        
        Private homeDepotBackOrderDaysField As Integer
        
        Private homeDepotEnableDefaultQtyField As Boolean
        
        Private homeDepotDefaultQtyField As Integer
        
        Private homeDepotDefaultQtyUseDefaultField As Boolean
        
        Private homeDepotDiscontinuedField As Boolean
        
        Private houzzEnabledField As Boolean
        
        ''' <summary>
        ''' Long; the same Integer-overflow rule as the other Long IDs applies when copying this
        ''' value.
        ''' </summary>
        Private houzzProductIdField As Long
        
        Private houzzMerchantSKUField As String
        
        Private houzzTitleField As String
        
        Private houzzCategoryIdField As Long
        
        Private houzzPriceField As Decimal
        
        Private houzzSafetyQuantityField As Integer
        
        Private houzzStatusConditionField As String
        
        Private houzzShippingPriceField As Decimal
        
        ''' <summary>
        ''' Stored apart from houzzLeadTimeMaxField; the minimum can exceed the maximum.
        ''' </summary>
        Private houzzLeadTimeMinField As Integer
        
        Private houzzSafetyQuantityUseDefaultField As Boolean
        
        Private houzzLeadTimeMinUseDefaultField As Boolean
        
        Private houzzShippingPriceUseDefaultField As Boolean
        
        Private houzzPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' The maximum lead time pairs with houzzLeadTimeMinField above. Min 2 and max 5 span 5 - 2
        ''' = 3 days, while a reversed pair gives -3.
        ''' </summary>
        Private houzzLeadTimeMaxField As Integer
        
        Private houzzLeadTimeMaxUseDefaultField As Boolean
        
        Private houzzProductStyleField As String
        
        Private houzzKeyWordsField As String
        
        Private houzzPrimaryMaterialField As String
        
        Private houzzDesignerArtistField As String
        
        Private houzzAssemblyRequiredField As Boolean
        
        Private houzzVintageField As Boolean
        
        Private houzzHandMadeField As Boolean
        
        Private houzzDescriptionField As String
        
        Private houzzManufacturerField As String
        
        ''' <summary>
        ''' A minimum order count separate from maximumOrderQtyField and minimumQtyField. A minimum
        ''' of 5 with a maximum of 3 is storable, since the types carry no range.
        ''' </summary>
        Private houzzMinimumOrderQtyField As Integer
        
        Private houzzUPCNotRequiredField As Boolean
        
        Private massGenieEnabledField As Boolean
        
        Private massGenieTitleField As String
        
        Private massGenieDescriptionField As String
        
        Private massGenieStandardItemTypeField As String
        
        Private massGenieMerchantSKUField As String
        
        Private massGenieConditionField As String
        
        ''' <summary>
        ''' The buy-now price and massGenieSalePriceField are separate Decimals. A discount share
        ''' (25D - 20D) / 25D gives 0.2D exactly. A buy-now price of 0D makes that division throw
        ''' DivideByZeroException.
        ''' </summary>
        Private massGenieBuyNowPriceField As Decimal
        
        Private massGenieSalePriceField As Decimal
        
        ''' <summary>
        ''' Independent start and end; an unset end stays Date.MinValue, which sorts before every
        ''' real date.
        ''' </summary>
        Private massGenieSalePriceFromDateField As Date
        
        Private massGenieSalePriceToDateField As Date
        
        ''' <summary>
        ''' There are four shipping amounts for different speeds, each a separate Decimal with its
        ''' own UseDefault flag further down. Nothing orders them, so an expedited amount below the
        ''' standard amount is storable.
        ''' </summary>
        Private massGenieShippingAmount_StandardField As Decimal
        
        Private massGenieShippingAmount_ExpeditedField As Decimal
        
        Private massGenieShippingAmount_2ndDayField As Decimal
        
        Private massGenieShippingAmount_NextDayField As Decimal
        
        Private massGenieSafetyQuantityField As Integer
        
        Private massGenieDescriptionUseDefaultField As Boolean
        
        Private massGenieBuyNowPriceUseDefaultField As Boolean
        
        Private massGenieShippingAmount_StandardUseDefaultField As Boolean
        
        Private massGenieShippingAmount_ExpeditedUseDefaultField As Boolean
        
        Private massGenieShippingAmount_2ndDayUseDefaultField As Boolean
        
        Private massGenieShippingAmount_NextDayUseDefaultField As Boolean
        
        Private massGenieSafetyQuantityUseDefaultField As Boolean
        
        Private massGenieCategoryIDField As Integer
        
        Private massGenieStandardItemTypeUseDefaultField As Boolean
        
        Private cdiscountEnabledField As Boolean
        
        Private cdiscountMerchantSKUField As String
        
        Private cdiscountPriceField As Decimal
        
        Private cdiscountPriceUseDefaultField As Boolean
        
        Private cdiscountShippingFeeField As Decimal
        
        Private cdiscountShippingFeeUseDefaultField As Boolean
        
        Private cdiscountAdditionalShippingFeeField As Decimal
        
        Private cdiscountAdditionalShippingFeeUseDefaultField As Boolean
        
        Private cdiscountSafetyQuantityField As Integer
        
        Private cdiscountSafetyQuantityUseDefaultField As Boolean
        
        Private cdiscountCategoryCodeField As String
        
        Private cdiscountSKUField As String
        
        Private shippingTemplateIDForWebsiteField As String
        
        ''' <summary>
        ''' Array counterpart of jETReturnException_ReturnShippingMethodsField; it starts as Nothing
        ''' even when the string field holds a value.
        ''' </summary>
        Private jETReturnException_ReturnShippingMethodsAsListField() As String
        
        ''' <summary>
        ''' The array form beside the String jETReturnException_ReturnLocationsField. An empty array
        ''' and Nothing are different states: For Each over an empty array runs zero times, while
        ''' over Nothing it throws.
        ''' </summary>
        Private jETReturnException_ReturnLocationsAsListField() As String
        
        Private mercadoLibreEnabledField As Boolean
        
        Private mercadoLibreMerchantSKUField As String
        
        Private mercadoLibreCategoryIDField As String
        
        Private mercadoLibrePriceField As Decimal
        
        Private mercadoLibrePriceUseDefaultField As Boolean
        
        Private mercadoLibreShippingCostField As Decimal
        
        Private mercadoLibreConditionField As String
        
        Private mercadoLibreWarrantyField As String
        
        Private fingerHutMerchantSKUField As String
        
        Private bedBathAndBeyondMerchantSKUField As String
        
        Private grouponMarketplaceMerchantSKUField As String
        
        Private jETInventoryAvailableNodeIDField As String
        
        Private jETEnabledField As Boolean
        
        Private jETMerchantSKUField As String
        
        ''' <summary>
        ''' Long, while several other category IDs in this class are Integer or String, so moving a
        ''' value between them may need conversion or may overflow.
        ''' </summary>
        Private jETCategoryIDField As Long
        
        Private jETProductTaxCodeField As String
        
        Private jETPriceField As Decimal
        
        Private jETPriceUseDefaultField As Boolean
        
        Private jETSafetyQtyField As Integer
        
        Private jETSafetyQtyUseDefaultField As Boolean
        
        Private searsVendorPriceField As Decimal
        
        Private searsVendorPriceUseDefaultField As Boolean
        
        Private searsVendorSafetyQtyField As Integer
        
        Private searsVendorSafetyQtyUseDefaultField As Boolean
        
        Private searsVendorMerchantSKUField As String
        
        Private searsVendorEnabledField As Boolean
        
        Private elevenMainMerchantSKUField As String
        
        Private elevenMainEnabledField As Boolean
        
        Private elevenMainPriceUseDefaultField As Boolean
        
        Private elevenMainPriceField As Decimal
        
        Private elevenMainSafetyQtyField As Integer
        
        Private elevenMainSafetyQtyUseDefaultField As Boolean
        
        Private qBClassField As String
        
        ''' <summary>
        ''' Four numbered material Strings, separate from priceFallMaterialField,
        ''' houzzPrimaryMaterialField, sonsi_MaterialField and topHatterMaterialField. A change to
        ''' one does not reach the others.
        ''' </summary>
        Private material1Field As String
        
        Private material2Field As String
        
        Private material3Field As String
        
        Private material4Field As String
        
        ''' <summary>
        ''' A day count that can be 0. Dividing an Integer count by it with \ throws
        ''' DivideByZeroException, while dividing with / yields Infinity or NaN instead of failing.
        ''' </summary>
        Private totalInStockDays3Field As Integer
        
        Private totalInStockDays7Field As Integer
        
        Private totalInStockDays15Field As Integer
        
        ''' <summary>
        ''' A count of days, kept apart from the sales counts. As a share of the window, 24 / 30
        ''' gives 0.8 as a Double, while 24 \ 30 gives 0.
        ''' </summary>
        Private totalInStockDays30Field As Integer
        
        Private totalInStockDays45Field As Integer
        
        Private totalInStockDays60Field As Integer
        
        Private totalInStockDays90Field As Integer
        
        Private totalInStockDays120Field As Integer
        
        ''' <summary>
        ''' The Integer type does not cap this total, so a value above 180, or a negative one, is
        ''' storable. Any check against the length of the window is left to the reader.
        ''' </summary>
        Private totalInStockDays180Field As Integer
        
        Private totalInStockDaysFBA3Field As Integer
        
        Private totalInStockDaysFBA7Field As Integer
        
        Private totalInStockDaysFBA15Field As Integer
        
        Private totalInStockDaysFBA30Field As Integer
        
        Private totalInStockDaysFBA45Field As Integer
        
        Private totalInStockDaysFBA60Field As Integer
        
        Private totalInStockDaysFBA90Field As Integer
        
        Private totalInStockDaysFBA120Field As Integer
        
        Private totalInStockDaysFBA180Field As Integer
        
        Private unbeatablePriceUseDefaultField As Boolean
        
        Private unbeatablePriceField As Decimal
        
        Private drugStoresEnabledField As Boolean
        
        Private drugStoresPriceField As Decimal
        
        Private drugStoresPriceUseDefaultField As Boolean
        
        Private drugStoresSafetyQtyField As Integer
        
        Private drugStoresSafetyQtyUseDefaultField As Boolean
        
        Private drugStoresMerchantSKUField As String
        
        Private groupOnGoodsRequire3rdPartyBillingField As Boolean
        
        Private groupOnGoodsSafetyQtyField As Integer
        
        Private groupOnGoodsSafetyQtyUseDefaultField As Boolean
        
        Private bestBuyPriceField As Decimal
        
        Private bestBuyPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' These are three shipping Decimals. The expedited and express amounts each have an
        ''' Enabled flag here, while bestBuyShippingStandardField has none of its own. A standard
        ''' amount of 0D is also the starting value.
        ''' </summary>
        Private bestBuyShippingStandardField As Decimal
        
        Private bestBuyShippingExpeditedField As Decimal
        
        Private bestBuyShippingExpeditedEnabledField As Boolean
        
        Private bestBuyShippingExpressField As Decimal
        
        Private bestBuyShippingExpressEnabledField As Boolean
        
        ''' <summary>
        ''' An Integer count kept apart from the Boolean isBackOrderField. A count of 4 with that
        ''' flag False is storable.
        ''' </summary>
        Private onBackOrderField As Integer
        
        Private bDC_ExistsField As Boolean
        
        Private bDC_ScrappedTitleField As String
        
        ''' <summary>
        ''' Separate from shipByTruckField. Setting one leaves the other as it was, so a forced True
        ''' beside a plain False is storable.
        ''' </summary>
        Private shipByTruckForcedField As Boolean
        
        Private lastInStockDateField As Date
        
        ''' <summary>
        ''' The bin quantities are four separate Integers, counting binMaxCapField further down. A
        ''' base or refill quantity above the cap is storable, because no field limits another.
        ''' </summary>
        Private binBaseQtyField As Integer
        
        Private binRefillDaysField As Integer
        
        Private binRefillQtyField As Integer
        
        Private groupOnGoodsCostField As Decimal
        
        ''' <summary>
        ''' A fee Decimal beside groupOnGoodsCostField. A share of cost such as 2D / 40D gives
        ''' 0.05D, and a cost of 0D makes that division throw DivideByZeroException. The start and
        ''' groupOnGoodsCoOpFee_EndtDateField dates are separate and unordered.
        ''' </summary>
        Private groupOnGoodsCoOpFeeField As Decimal
        
        Private groupOnGoodsCoOpFee_StartDateField As Date
        
        Private groupOnGoodsCoOpFee_EndtDateField As Date
        
        ''' <summary>
        ''' Here UseDefault sits before the channel name, as in
        ''' appEagleProfileIDUseDefaultAmazonField, unlike the ...UseDefaultField pattern elsewhere.
        ''' A search for names ending in UseDefaultField does not find these four flags.
        ''' </summary>
        Private appEagleProfileIDAmazonField As String
        
        Private appEagleProfileIDUseDefaultAmazonField As Boolean
        
        Private appEagleProfileIDEBayField As String
        
        Private appEagleProfileIDUseDefaultEBayField As Boolean
        
        Private appEagleProfileIDBDCField As String
        
        Private appEagleProfileIDUseDefaultBDCField As Boolean
        
        Private appEagleProfileIDWalmartAPIField As String
        
        Private appEagleProfileIDUseDefaultWalmartAPIField As Boolean
        
        Private oneStopPlus_Color_Image_URLField As String
        
        ''' <summary>
        ''' There are ten enhancement Booleans. Seven are named with enhancement_ and three with
        ''' enhancement and no underscore. A search for the underscore prefix misses
        ''' enhancementShipToRecipientField, enhancementExpressShippingField and
        ''' enhancementGiftWrapField.
        ''' </summary>
        Private enhancement_ValuePackField As Boolean
        
        Private enhancement_GalleryPlusField As Boolean
        
        Private enhancement_BoldField As Boolean
        
        Private enhancement_BorderField As Boolean
        
        Private enhancement_HighlightField As Boolean
        
        Private enhancement_HomePageField As Boolean
        
        Private enhancementShipToRecipientField As Boolean
        
        Private enhancementExpressShippingField As Boolean
        
        Private enhancementGiftWrapField As Boolean
        
        Private enhancement_FeaturedFirstField As Boolean
        
        ''' <summary>
        ''' An Integer duration beside the Boolean enhancement_FeaturedFirstField. A duration with
        ''' the flag False is storable, and the unit of the number is not set by its type.
        ''' </summary>
        Private enhancement_FeaturedFirstDurationField As Integer
        
        Private magentoMerchantSKUField As String
        
        ''' <summary>
        ''' A String, while taxClassField is an Integer and magentoTaxClassField is another String.
        ''' The three are separate, and none is parsed from another.
        ''' </summary>
        Private taxClassWebSiteField As String
        
        Private priceFallShippingCost2DayField As Decimal
        
        Private priceFallShippingCost1DayField As Decimal
        
        Private priceFallShippingCostExpeditedField As Decimal
        
        ''' <summary>
        ''' Shipping costs by speed are separate Decimals with no order between them. A 1-day cost
        ''' below the 2-day cost is storable. Each starts at 0D, the same value as a cost of zero.
        ''' </summary>
        Private shippingCost_2DayField As Decimal
        
        Private shippingCost_1DayField As Decimal
        
        Private shippingCost_ExpeditedField As Decimal
        
        Private enableExtendedHolidayReturnsForEbayField As Boolean
        
        Private specialFeatures4Field As String
        
        Private specialFeatures5Field As String
        
        Private specialFeatures6Field As String
        
        Private specialFeatures7Field As String
        
        Private specialFeatures8Field As String
        
        Private specialFeatures9Field As String
        
        Private specialFeatures10Field As String
        
        Private groupOnGoodsEnabledField As Boolean
        
        Private groupOnGoodsMerchantSKUField As String
        
        Private groupOnGoodsPriceField As Decimal
        
        Private groupOnGoodsPriceUseDefaultField As Boolean
        
        Private wishShippingPriceField As Decimal
        
        Private oneStopPlusDescriptionField As String
        
        Private shopHQEnabledField As Boolean
        
        Private shopHQPriceField As Decimal
        
        Private shopHQPriceUseDefaultField As Boolean
        
        Private shopHQSafetyQtyField As Integer
        
        Private shopHQSafetyQtyUseDefaultField As Boolean
        
        Private shopHQMerchantSKUField As String
        
        Private shopHQDiscontinuedField As Boolean
        
        ''' <summary>
        ''' Min and max are separate Decimals; a min above the max is storable.
        ''' </summary>
        Private appEagleMinPriceForEbayField As Decimal
        
        ''' <summary>
        ''' A clamp built from these two, Math.Min(Math.Max(price, min), max), returns max whenever
        ''' min exceeds max. With min 30D and max 20D, every price comes out as 20D.
        ''' </summary>
        Private appEagleMaxPriceForEbayField As Decimal
        
        Private walmartCAPriceUseDefaultField As Boolean
        
        Private walmartCAPriceField As Decimal
        
        Private etsyEnabledField As Boolean
        
        Private etsyTitleField As String
        
        ''' <summary>
        ''' reStockDateField keeps its value whether this flag is True or False. A reader that
        ''' ignores the flag sees whatever date is stored, which may be Date.MinValue.
        ''' </summary>
        Private reStockDateEnabledField As Boolean
        
        Private reStockDateField As Date
        
        Private walmartCAEnabledField As Boolean
        
        Private walmartCAMerchantSKUField As String
        
        Private oneStopPlusNameField As String
        
        Private appEagleMinPriceForBDCField As Decimal
        
        Private appEagleMaxPriceForBDCField As Decimal
        
        ''' <summary>
        ''' Separate from bestBuySKUField. The two Strings can differ, and neither is copied into
        ''' the other here.
        ''' </summary>
        Private bestBuyMerchantSKUField As String
        
        Private oneStopPlus_Swatch_Image_URLField As String
        
        Private staplesSKUField As String
        
        Private newEggDotComItemPackageTypeField As String
        
        Private staplesMerchantSKUField As String
        
        Private fingerHutEnabledField As Boolean
        
        Private bedBathAndBeyondEnabledField As Boolean
        
        Private grouponMarketplaceEnabledField As Boolean
        
        Private sPRichEnabledField As Boolean
        
        Private sPRichPriceField As Decimal
        
        Private sPRichPriceUseDefaultField As Boolean
        
        Private sPRichSafetyQtyField As Integer
        
        Private sPRichSafetyQtyUseDefaultField As Boolean
        
        Private sPRichMerchantSKUField As String
        
        Private sPRichDiscontinuedField As Boolean
        
        Private sPRichDiscontinuedOnField As Date
        
        Private wishProductTitleField As String
        
        ''' <summary>
        ''' Integer, while the neighbouring targetInitialRetailField is Decimal, so this field holds
        ''' no cents. A Decimal price only gets in through CInt, which rounds half to even: 19.99
        ''' becomes 20, 18.5 becomes 18 and 19.5 becomes 20.
        ''' </summary>
        Private walmartInitialRetailField As Integer
        
        Private targetInitialRetailField As Decimal
        
        Private wishProductIDField As String
        
        Private wishProductTagsField As String
        
        Private wishPriceField As Decimal
        
        Private wishPriceUseDefaultField As Boolean
        
        Private wishMerchantSKUField As String
        
        Private wishEnabledField As Boolean
        
        ''' <summary>
        ''' Separate from sonsi_PriceField and its UseDefault flag. A sale price above that price is
        ''' storable.
        ''' </summary>
        Private sonsiSalePriceField As Decimal
        
        Private walmartProductIDField As String
        
        Private targetProductIDField As String
        
        Private appEagleEnabledField As Boolean
        
        Private minimumQtyForPOField As Integer
        
        Private websiteProductIDViewURLHandleField As String
        
        Private newEggDotComMinPurchaseQtyField As Integer
        
        Private kMartPriceField As Decimal
        
        Private kMartPriceUseDefaultField As Boolean
        
        Private kMartSafetyQtyField As Integer
        
        Private kMartSafetyQtyUseDefaultField As Boolean
        
        Private kMartMerchantSKUField As String
        
        Private kMartEnabledField As Boolean
        
        Private salesVelocityDateField As Date
        
        Private newEggdotComProductTitleField As String
        
        Private serialNumberLengthScanWhileShippingUseDefaultField As Boolean
        
        ''' <summary>
        ''' A length as Integer, with a UseDefault flag just above it. A test Len(serial) =
        ''' serialNumberLengthScanWhileShippingField is False for every non-empty serial while this
        ''' field is 0.
        ''' </summary>
        Private serialNumberLengthScanWhileShippingField As Integer
        
        Private aggregatePhysicalQtyDropShipWarehouseField As Integer
        
        Private eBaySubsidyAmountField As Decimal
        
        Private eBaySubsidyToDateField As Date
        
        Private eBaySubsidyFromDateField As Date
        
        Private eBaySubsidyEnabledField As Boolean
        
        Private priceFallTitleField As String
        
        ''' <summary>
        ''' If salesVelocityField holds 2.5D and this field holds 10, then 2.5D * 10 gives 25D,
        ''' still a Decimal. Math.Ceiling keeps it Decimal, and CInt is what moves it into an
        ''' Integer quantity field.
        ''' </summary>
        Private reOrderDaysField As Integer
        
        ''' <summary>
        ''' Decimal, so a rate such as 45 over 30 is kept as exactly 1.5. Computing it first with
        ''' Integer \ Integer would store 1.
        ''' </summary>
        Private salesVelocityField As Decimal
        
        Private newEggBizEnabledField As Boolean
        
        Private newEggBizTitleField As String
        
        Private exportedForNewEggBizField As Boolean
        
        Private newEggBizPriceField As Decimal
        
        Private newEggBizSafetyQuantityField As Integer
        
        Private exportedForNewEggBizOnDotComField As Date
        
        Private newEggBizPriceUseDefaultField As Boolean
        
        Private newEggBizSafetyQuantityUseDefaultField As Boolean
        
        Private newEggBizFixedInventoryQtyField As Integer
        
        Private newEggBizFixedInventoryQtyEnabledField As Boolean
        
        Private newEggBizFixedInventoryQtyUseDefaultField As Boolean
        
        Private newEggBizShippingOptionField As String
        
        Private disconnectFromInventoryNewEggBizField As Boolean
        
        Private newEggBizCategoryIDField As Integer
        
        Private newEggBizMerchantSKUField As String
        
        Private newEggBizItemNumberField As String
        
        Private newEggBizCheckoutMAPField As Boolean
        
        ''' <summary>
        ''' NewEggDotComItemCondition, the same enum used by newEggdotComItemConditionField, so
        ''' values copy between them without conversion.
        ''' </summary>
        Private newEggBizItemConditionField As NewEggDotComItemCondition
        
        Private newEggBizDescriptionField As String
        
        Private priceFallKeywordsField As String
        
        Private priceFallFixedPriceField As Decimal
        
        ''' <summary>
        ''' A plain Integer, like priceFallListingDurationField, while
        ''' defaultFixedPriceListingDurationField uses the ListingDuration enum. A number stored
        ''' here is not checked against that enum's members.
        ''' </summary>
        Private priceFallCatchItDurationField As Integer
        
        Private priceFallListingDurationField As Integer
        
        Private priceFallColorField As String
        
        Private priceFallMaterialField As String
        
        Private priceFallPatternField As String
        
        Private priceFallGenderField As String
        
        Private priceFallSizeField As String
        
        Private priceFallAgeGroupField As String
        
        Private priceFallShippingCostField As Decimal
        
        Private priceFallHandlingFeeField As Decimal
        
        Private priceFallReturnPolicyField As String
        
        ''' <summary>
        ''' An Integer, while overStockWarrantyLengthField is a String. Text such as "1 year" fits
        ''' only the String form, and moving a value between the two needs parsing.
        ''' </summary>
        Private priceFallWarrantyLengthField As Integer
        
        Private priceFallLeadTimeField As Integer
        
        Private priceFallShippingTypeField As String
        
        Private priceFallMaxQtyField As Integer
        
        Private priceFallMaxQtyEnabledField As Boolean
        
        Private priceFallMaxQtyUseDefaultField As Boolean
        
        Private bonanzaDescriptionUseDefaultField As Boolean
        
        Private magentoAttributeSetIDField As Integer
        
        Private priceFallCategoryField As String
        
        Private bonanzaDescriptionField As String
        
        Private magentoProductDescriptionShortField As String
        
        Private magentoProductDescriptionLongField As String
        
        Private searsShippingTemplateField As String
        
        Private oneStopPlusSafetyQtyUseDefaultField As Boolean
        
        Private oneStopPlusSafetyQtyField As Integer
        
        Private sonsiSafetyQtyUseDefaultField As Boolean
        
        Private sonsiSafetyQtyField As Integer
        
        ''' <summary>
        ''' A String, not a Boolean. If a flag is read from it, CBool("True") and CBool("false")
        ''' convert, while CBool("yes") throws InvalidCastException.
        ''' </summary>
        Private requireToBeReturnedField As String
        
        Private eBayEnableOutOfStockListingField As Boolean
        
        Private newEggDotComItemNumberField As String
        
        Private newEggDotComCheckoutMAPField As Boolean
        
        Private newEggdotComItemConditionField As NewEggDotComItemCondition
        
        Private oneStopPlus_ClothingTypeField As String
        
        Private oneStopPlus_RCItemNumberField As String
        
        Private oneStopPlus_ItemNumberField As String
        
        Private oneStopPlus_AllowDiscountField As Boolean
        
        ''' <summary>
        ''' The sale min and max and the was min and max are four separate Decimals. A min above its
        ''' max is storable, and so is a sale range above the was range.
        ''' </summary>
        Private oneStopPlus_SaleMinPriceField As Decimal
        
        Private oneStopPlus_SaleMaxPriceField As Decimal
        
        Private oneStopPlus_WasMinPriceField As Decimal
        
        Private oneStopPlus_WasMaxPriceField As Decimal
        
        Private oneStopPlus_ColorNameField As String
        
        Private oneStopPlus_ColorCodeField As String
        
        ''' <summary>
        ''' An Integer rank. An ascending sort by it puts 0, the starting value, ahead of every
        ''' positive rank, so unranked colours come first.
        ''' </summary>
        Private oneStopPlus_ColorRankField As Integer
        
        Private oneStopPlus_SizeNameField As String
        
        Private oneStopPlus_SizeCodeField As String
        
        Private oneStopPlus_SizeRankField As Integer
        
        Private oneStopPlus_TaxClassificationField As String
        
        Private kohlsMerchantSKUField As String
        
        Private wayfairDiscontinuedOnField As Date
        
        Private wayfairDiscontinuedField As Boolean
        
        Private amazonRootProductTypeField As String
        
        Private itemTypeField As String
        
        Private websiteMerchantSKUField As String
        
        Private orderItemShipTypeField As String
        
        ''' <summary>
        ''' Each sK_ measure is a Decimal paired with a free-text unit String. 2.5D with one unit
        ''' and 40D with another can describe the same weight yet compare unequal as numbers. Any
        ''' comparison needs the units converted first, from whatever codes those strings hold.
        ''' </summary>
        Private sK_WeightField As Decimal
        
        Private sK_WeightUOMField As String
        
        Private sK_HeightField As Decimal
        
        Private sK_HeightUOMField As String
        
        Private sK_DiameterField As Decimal
        
        Private sK_DiameterUOMField As String
        
        Private sK_WidthField As Decimal
        
        Private sK_WidthUOMField As String
        
        Private sK_LengthField As Decimal
        
        Private sK_LengthUOMField As String
        
        Private sK_RingSizeField As String
        
        Private sK_ChainTypeField As String
        
        Private sK_ClaspTypeField As String
        
        Private sK_BackFindingField As String
        
        Private sK_MetalTypeField As String
        
        Private sK_SizePerPearlField As String
        
        Private sK_TotalDimensionWeightField As Decimal
        
        Private sK_TotalDimensionWeightUOMField As String
        
        Private sK_BraceletSizeField As Decimal
        
        Private sK_BraceletSizeUOMField As String
        
        Private sK_ChainLengthField As Decimal
        
        Private sK_ChainLengthUOMField As String
        
        Private sK_NeckLengthField As Decimal
        
        Private sK_NeckLengthUOMField As String
        
        Private sK_MetalStampField As String
        
        Private sK_ProductTypeField As String
        
        Private sK_VariationThemeField As String
        
        Private sonsi_CategoryHighLevelField As String
        
        Private sonsi_CategoryLowLevelField As String
        
        Private sonsi_ProductSizeField As String
        
        Private sonsi_ProductColorField As String
        
        Private sonsi_PriceField As Decimal
        
        Private sonsi_PriceUseDefaultField As Boolean
        
        Private sonsi_ItemCopyField As String
        
        ''' <summary>
        ''' Five feature Strings numbered 1 to 5. They are separate from specialFeatures1Field to
        ''' specialFeatures10Field and from the productBullet fields, and none is copied from
        ''' another.
        ''' </summary>
        Private sonsi_Feature1Field As String
        
        Private sonsi_Feature2Field As String
        
        Private sonsi_Feature3Field As String
        
        Private sonsi_Feature4Field As String
        
        Private sonsi_Feature5Field As String
        
        Private sonsi_ColorFamilyField As String
        
        Private sonsi_SizeFamilyField As String
        
        Private sonsi_MaterialField As String
        
        Private sonsi_SilhouetteField As String
        
        Private sonsi_FabricTypeField As String
        
        Private sonsi_CollarField As String
        
        Private sonsi_NecklineField As String
        
        Private sonsi_SleeveLengthField As String
        
        Private sonsi_LengthField As String
        
        Private sonsi_PatternField As String
        
        Private sonsi_OccasionField As String
        
        Private sonsi_WaistTypeField As String
        
        Private sonsi_LegStyleField As String
        
        Private sonsi_SitsAtWaistField As String
        
        Private sonsi_FitThroughHipField As String
        
        Private sonsi_JewelryStone1Field As String
        
        Private sonsi_JewelryMetalType1Field As String
        
        Private sonsi_CupTypeField As String
        
        Private sonsi_SeamingField As String
        
        Private sonsi_UnderwireField As String
        
        Private kohlsSafetyQtyField As Integer
        
        Private kohlsSafetyQtyUseDefaultField As Boolean
        
        Private smartBargainsSafetyQtyField As Integer
        
        Private smartBargainsSafetyQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' A single Decimal with no flag of its own. 0D reads the same whether it was set to zero
        ''' or never set.
        ''' </summary>
        Private shippingCostSurchargeForAlaskaHawaiiField As Decimal
        
        Private websiteProductDescriptionTemplateField As String
        
        ''' <summary>
        ''' Date carries a Kind but no offset, and = and &lt; compare ticks only. A UTC value and a
        ''' local value for the same moment therefore compare as different unless one is converted
        ''' first.
        ''' </summary>
        Private salePriceEndDateField As Date
        
        ''' <summary>
        ''' The start is declared after salePriceEndDateField. A test start &lt;= Now AndAlso Now
        ''' &lt;= salePriceEndDateField is False at every moment while the end is still
        ''' Date.MinValue. It is also False for every moment under a reversed pair.
        ''' </summary>
        Private salePriceStartDateField As Date
        
        Private bonanzaDescriptionTemplateField As String
        
        ''' <summary>
        ''' The numbered bullets are separate String fields, not an array. They have no count, each
        ''' can be Nothing on its own, and a loop over them must name every field, including
        ''' productBullet6Field to productBullet10Field declared further down.
        ''' </summary>
        Private productBulletField As String
        
        Private productBullet2Field As String
        
        Private productBullet3Field As String
        
        Private productBullet4Field As String
        
        Private productBullet5Field As String
        
        Private sonsiEnabledField As Boolean
        
        Private qtySold15Field As Integer
        
        Private qtySold45Field As Integer
        
        Private qtySold30Field As Integer
        
        ''' <summary>
        ''' A per-30-day figure from this window is qtySold60Field / 2 as a Double: 45 gives 22.5,
        ''' while 45 \ 2 gives 22.
        ''' </summary>
        Private qtySold60Field As Integer
        
        ''' <summary>
        ''' Converting before dividing, CDec(qtySold90Field) / 90, keeps Decimal precision, so 100
        ''' gives 1.1111111111111111111111111111. Double division gives 1.1111111111111112.
        ''' </summary>
        Private qtySold90Field As Integer
        
        Private qtySold120Field As Integer
        
        Private qtySoldYTDField As Integer
        
        ''' <summary>
        ''' Adding several Integer windows, or one window across many products, throws
        ''' OverflowException once a total passes 2,147,483,647 under VB's default checked
        ''' arithmetic. Totals that can grow that large fit in Long.
        ''' </summary>
        Private qtySold365Field As Integer
        
        Private qtySold180Field As Integer
        
        Private meijerEnabledField As Boolean
        
        Private oneStopPlusEnabledField As Boolean
        
        Private staplesEnabledField As Boolean
        
        Private gSAScheduleField As String
        
        Private gSAContractNumberField As String
        
        ''' <summary>
        ''' Separate From and To Dates with no ordering between them; either may still be
        ''' Date.MinValue.
        ''' </summary>
        Private gSADateFromField As Date
        
        Private gSADateToField As Date
        
        Private gSASINNumberField As String
        
        Private gSAPriceField As Decimal
        
        Private kohlsEnabledField As Boolean
        
        Private bonanzaShippingTemplateIDField As String
        
        Private bonanzaTitleField As String
        
        Private bonanzaCategoryField As Integer
        
        Private bonanzaBuyItNowPriceField As Decimal
        
        Private bonanzaBuyItNowPriceUseDefaultField As Boolean
        
        Private bonanzaInstantOfferPriceField As Decimal
        
        Private bonanzaInstantOfferPriceNegotiableField As Boolean
        
        ''' <summary>
        ''' Integer, capped at 2,147,483,647, unlike the Long listing IDs elsewhere in this class; a
        ''' larger incoming number cannot be stored in this field.
        ''' </summary>
        Private bonanzaFixedPriceItemIDField As Integer
        
        Private bestBuyEnabledField As Boolean
        
        ''' <summary>
        ''' This count and aggregatePhysicalNonSellableQtyField further down are two fields with
        ''' similar names. They are separate and can hold different numbers.
        ''' </summary>
        Private aggregateNonSellableQtyField As Integer
        
        Private websiteProductIDVariantIDField As String
        
        Private websiteProductIDField As String
        
        ''' <summary>
        ''' A separate count from aggregatePhysicalQtyField and aggregateNonSellableQtyField;
        ''' subtracting one from another can go negative.
        ''' </summary>
        Private aggregatePhysicalSellableQtyIncludingPhysicalField As Integer
        
        ''' <summary>
        ''' The notified flag on the next line and this date are separate. Setting the flag back to
        ''' False leaves the date as it was.
        ''' </summary>
        Private inventoryLowStockNotifiedOnField As Date
        
        Private inventoryLowStockNotifiedField As Boolean
        
        Private eBaySafetyQtyUseDefaultField As Boolean
        
        Private eBaySafetyQtyField As Integer
        
        Private newEggDotComMerchantSKUField As String
        
        ''' <summary>
        ''' Decimal. A per-unit figure from it and qtyPerCaseField, such as 24.00D / 12, gives 2D,
        ''' but a qtyPerCaseField of 0 makes that division throw DivideByZeroException.
        ''' </summary>
        Private costPerCaseField As Decimal
        
        Private productIDAlternateField As String
        
        Private wayfairMerchantSKUField As String
        
        Private paypalEmailAddressField As String
        
        Private publisherField As Integer
        
        ''' <summary>
        ''' This field and requireDeliverySignatureField are two independent Booleans. Requiring a
        ''' signature does not set this field, so False here with True beside it is storable.
        ''' </summary>
        Private requireDeliveryConfirmationField As Boolean
        
        Private requireDeliverySignatureField As Boolean
        
        Private eBayUseShippingRateTableField As Boolean
        
        Private aggregateLastDateField As Date
        
        ''' <summary>
        ''' A Date used for a time of day still keeps a date part. Comparing two such values
        ''' compares both parts, so 9:00 on different days are unequal. Comparing .TimeOfDay looks
        ''' at the time alone.
        ''' </summary>
        Private scheduleOneBayTimeField As Date
        
        Private scheduleOneBayEnabledField As Boolean
        
        Private immediatePaymentRequiredUseDefaultField As Boolean
        
        Private immediatePaymentRequiredField As Boolean
        
        Private smartBargainsEnabledField As Boolean
        
        Private hazMatPreviewRequiredField As Boolean
        
        Private enableZeroCostForProductField As Boolean
        
        Private defaultFixedPriceListingDurationField As ListingDuration
        
        Private binMaxCapField As Integer
        
        Private uBidShippingTemplateIDField As Integer
        
        ''' <summary>
        ''' Declared before uBidCategoryIDField. The two category Integers are separate, and either
        ''' can be 0, which cannot be told from unset.
        ''' </summary>
        Private uBidCategoryID2Field As Integer
        
        Private uBidPriceUseDefaultField As Boolean
        
        Private uBidPriceField As Decimal
        
        Private uBidEnabledField As Boolean
        
        Private uBidMerchantSKUField As String
        
        Private uBidProductNameField As String
        
        Private uBidCategoryIDField As Integer
        
        Private uBidWarrantyDetailField As String
        
        Private uBidProductConditionField As uBidProductCondition
        
        Private uBidSubTitleField As String
        
        Private uBidWarrantyOver90Field As Boolean
        
        Private uBidStandardNoticeField As String
        
        Private uBidShipRestrictionsField As String
        
        ''' <summary>
        ''' The flag and doNotPostonEbayBeforeDateField are independent; the date keeps its value
        ''' when the flag is False.
        ''' </summary>
        Private doNotPostonEbayBeforeDateEnabledField As Boolean
        
        Private doNotPostonEbayBeforeDateField As Date
        
        Private maxQtyShipFromSiteField As Integer
        
        Private eBayPhotoDisplayModeUseDefaultField As Boolean
        
        Private amazonNumberOfSellersField As Integer
        
        ''' <summary>
        ''' Several observed prices sit side by side here, such as this one, lowestNewPriceField and
        ''' megaSellerPriceField. Each is a separate Decimal, and a gap such as 21.99D - 19.49D =
        ''' 2.50D keeps two decimals exactly.
        ''' </summary>
        Private myPriceOnAmazonField As Decimal
        
        Private lowestSupSavShipPriceField As Decimal
        
        ''' <summary>
        ''' An Integer, while amazonSalesRankField is a String. A rank of 0, the starting value,
        ''' sorts ahead of every real rank in ascending order.
        ''' </summary>
        Private salesRankField As Integer
        
        Private megaSellerPriceField As Decimal
        
        Private lowestNewPriceField As Decimal
        
        Private ihaveTheBuyBoxField As Boolean
        
        Private buyBoxNewPriceShippingField As Decimal
        
        Private priceFallEnabledField As Boolean
        
        Private priceFallPriceField As Decimal
        
        Private priceFallPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' Held as String, not Decimal, so text such as "15%" is storable. Decimal.Parse on that
        ''' text throws FormatException, and Decimal.TryParse returns False.
        ''' </summary>
        Private eBayRestockingFeeField As String
        
        ''' <summary>
        ''' End is declared before Start, but field order does not matter at runtime; the pair has
        ''' the same no-ordering rule as the other date ranges.
        ''' </summary>
        Private amazonSpecialPriceEndDateField As Date
        
        Private amazonSpecialPriceStartDateField As Date
        
        Private amazonSpecialPriceField As Decimal
        
        Private eBayEndListingInDaysEnabledField As Boolean
        
        Private eBayEndListingInDaysField As Integer
        
        Private eBayEnableGlobalShippingProgramField As Boolean
        
        Private magentoFreeShippingEnabledField As Boolean
        
        Private queuedJobUserIDField As Integer
        
        Private queuedJobNumberField As Integer
        
        Private newEggDotComCategoryIDField As Integer
        
        Private eBayPhotoDisplayModeField As PhotoDisplayCodeType
        
        Private bonanzaEnabledField As Boolean
        
        ''' <summary>
        ''' The prefix is spelled eBay here and ebay in ebayPriceField. VB treats both spellings as
        ''' the same identifier text, so a new member must differ by more than case.
        ''' </summary>
        Private eBayPriceUseDefaultField As Boolean
        
        Private vendorCentralMerchantSKUField As String
        
        Private vendorCentralEnabledField As Boolean
        
        Private wayfairSafetyQtyUseDefaultField As Boolean
        
        Private wayfairSafetyQtyField As Integer
        
        Private wayfairPriceUseDefaultField As Boolean
        
        Private wayfairPriceField As Decimal
        
        Private wayfairProductIDField As String
        
        Private wayfairCostField As Decimal
        
        Private dSWMerchantSKUField As String
        
        Private dSWEnabledField As Boolean
        
        Private dSWDiscontinuedOnField As Date
        
        Private dSWDiscontinuedField As Boolean
        
        Private dSWSafetyQtyUseDefaultField As Boolean
        
        Private dSWSafetyQtyField As Integer
        
        Private dSWPriceUseDefaultField As Boolean
        
        Private dSWPriceField As Decimal
        
        Private giltMerchantSKUField As String
        
        Private giltEnabledField As Boolean
        
        Private giltDiscontinuedOnField As Date
        
        Private giltDiscontinuedField As Boolean
        
        Private giltSafetyQtyUseDefaultField As Boolean
        
        Private giltSafetyQtyField As Integer
        
        Private giltPriceUseDefaultField As Boolean
        
        Private giltPriceField As Decimal
        
        Private hayneedleSafetyQtyUseDefaultField As Boolean
        
        Private hayneedleSafetyQtyField As Integer
        
        Private hayneedlePriceUseDefaultField As Boolean
        
        Private hayneedlePriceField As Decimal
        
        Private hayneedleLeadTimeField As Integer
        
        Private hayneedleLeadTimeUseDefaultField As Boolean
        
        Private hayneedleDiscontinuedField As Boolean
        
        Private hayneedleDiscontinuedOnField As Date
        
        Private hayneedleListingIDField As String
        
        Private hayneedleBackOrderDaysField As Integer
        
        Private aTGStoresSafetyQtyUseDefaultField As Boolean
        
        Private aTGStoresSafetyQtyField As Integer
        
        Private aTGStoresPriceUseDefaultField As Boolean
        
        Private aTGStoresPriceField As Decimal
        
        Private overStockMerchantSKUField As String
        
        Private magentoTitleField As String
        
        ''' <summary>
        ''' The flag is here and the Integer maxQtyPerShippingPackageField is further down. Packages
        ''' for 25 units at 10 per package are (25 + 10 - 1) \ 10 = 3. A limit of 0 makes that \
        ''' throw DivideByZeroException.
        ''' </summary>
        Private maxQtyPerShippingPackageEnabledField As Boolean
        
        ''' <summary>
        ''' This code and parentASINField are both Strings. A parentASINField equal to this value is
        ''' storable, and so is a parent set while this field is Nothing.
        ''' </summary>
        Private aSINField As String
        
        Private parentASINField As String
        
        Private unbeatableMerchantSKUField As String
        
        Private unbeatableSalesEnabledField As Boolean
        
        Private unbeatableSafetyQtyField As Integer
        
        Private unbeatableSafetyQtyUseDefaultField As Boolean
        
        Private searsSaleStartDateField As Date
        
        Private searsPostingFailureOnField As Date
        
        Private searsPostingFailureReasonField As String
        
        ''' <summary>
        ''' Integer counter; incrementing it past 2,147,483,647 throws OverflowException under VB's
        ''' default checked arithmetic.
        ''' </summary>
        Private searsPostingFailureCountsField As Integer
        
        Private bDC_MerchantSKUField As String
        
        Private eBayMerchantSKUField As String
        
        Private eBayItemConditionDescriptionField As String
        
        ''' <summary>
        ''' An Integer total separate from totalManualReservesField and the aggregate counts. Stock
        ''' after reserves, such as 40 - 12 = 28, is worked out on reading, and the result can go
        ''' negative.
        ''' </summary>
        Private reserveQtyTotalField As Integer
        
        Private wayfairEnabledField As Boolean
        
        Private hayneedleEnabledField As Boolean
        
        Private aTGStoresEnabledField As Boolean
        
        Private bDC_SKU_FindFailureMessageField As String
        
        Private bDC_SKU_FindFailureCountField As Integer
        
        Private disconnectFromInventoryNewEggDotComField As Boolean
        
        Private disconnectFromInventoryMagentoField As Boolean
        
        Private disconnectFromInventoryOverStockField As Boolean
        
        Private disconnectFromInventoryBuyDotcomField As Boolean
        
        Private disconnectFromInventorySearsField As Boolean
        
        Private disconnectFromInventoryAmazonField As Boolean
        
        Private maxQtyPerShippingPackageField As Integer
        
        Private websiteSafetyQtyField As Integer
        
        Private websiteSafetyQtyUseDefaultField As Boolean
        
        Private websiteDefaultQtyField As Integer
        
        Private websiteDefaultQtyUseDefaultField As Boolean
        
        Private websiteDefaultQtyEnabledField As Boolean
        
        ''' <summary>
        ''' The coupon end, start, amount and enable flag are four separate fields. An amount larger
        ''' than the price it meets is storable, and subtracting it gives a negative Decimal, such
        ''' as 10D - 12D = -2D.
        ''' </summary>
        Private bDC_CouponEndDateField As Date
        
        Private bDC_CouponStartDateField As Date
        
        Private bDC_CouponAmountField As Decimal
        
        Private bDC_EnableCouponField As Boolean
        
        Private magentoInventoryOrPriceUpdateNeededField As Boolean
        
        Private eBayListingLastFailureMessageField As String
        
        ''' <summary>
        ''' Integer counter with the same overflow limit as searsPostingFailureCountsField.
        ''' </summary>
        Private eBayListingLastFailureCountField As Integer
        
        Private eBayListingLastFailureTypeField As ListingFailureCodeType
        
        Private eBayListingLastFailureOnField As Date
        
        Private shipByTruckField As Boolean
        
        ''' <summary>
        ''' The age of a feed is Now - vendorFeedLastReceivedOnField. TotalHours gives fractional
        ''' hours, 1.5 for ninety minutes. Hours gives only the hour component, which is 0 for
        ''' exactly 24 hours.
        ''' </summary>
        Private vendorFeedLastReceivedOnField As Date
        
        Private amazonShippingPriceLastUpdatedOnField As Date
        
        Private searsTitleField As String
        
        Private bestBuySKUField As String
        
        ''' <summary>
        ''' An Integer ID separate from vendorIDField and dealerDiscountVendorIDField. A product can
        ''' hold three different vendor numbers at once.
        ''' </summary>
        Private vendorFeedVendorIDField As Integer
        
        Private searsShippingGroundPriceField As Decimal
        
        Private searsShippingExpeditedPriceField As Decimal
        
        Private searsShippingPremiumPriceField As Decimal
        
        Private searsShippingFreeEnabledField As Boolean
        
        Private searsShippingFreeStartDateField As Date
        
        Private searsShippingFreeEndDateField As Date
        
        Private searsShippingFreePromotionalTextField As String
        
        Private searsShippingExpeditedEnabledField As Boolean
        
        Private searsShippingPremiumEnabledField As Boolean
        
        Private trackInventoryChangesField As Boolean
        
        Private inventoryDateField As Date
        
        ''' <summary>
        ''' Five separate search term Strings rather than a list, so there is no count, and a gap in
        ''' the middle stays Nothing.
        ''' </summary>
        Private searchTermsField As String
        
        Private searchTerms2Field As String
        
        Private searchTerms3Field As String
        
        Private searchTerms4Field As String
        
        Private searchTerms5Field As String
        
        Private salesManCostField As Decimal
        
        Private searsMerchantSKUField As String
        
        Private grouponGatewayCostField As Decimal
        
        Private grouponGatewayPriceField As Decimal
        
        Private grouponGatewayPriceUseDefaultField As Boolean
        
        Private grouponGatewayMerchantSKUField As String
        
        Private grouponGatewayEnabledField As Boolean
        
        Private amazonMerchantSKUField As String
        
        Private bDC_LeadTimeToShipUseDefaultField As Boolean
        
        Private eBayEnableStrikeThroughPricesField As Boolean
        
        Private mAPPriceExposureField As MinimumAdvertisedPriceExposureCodeType
        
        Private mAPPricingTreatmentField As PricingTreatmentCodeType
        
        ''' <summary>
        ''' soldOffeBayField and soldOneBayField differ by a single letter, and both can be True. A
        ''' typo between them still compiles, because both names exist.
        ''' </summary>
        Private soldOffeBayField As Boolean
        
        Private soldOneBayField As Boolean
        
        Private isHazmatField As Boolean
        
        Private bDC_ProductConditionNotesField As String
        
        ''' <summary>
        ''' These three flags use UseGlobal rather than the UseDefault wording found elsewhere. A
        ''' search for UseDefault misses them.
        ''' </summary>
        Private magentoMinQtyForCartUseGlobalField As Boolean
        
        Private magentoMaxQtyForCartUseGlobalField As Boolean
        
        Private magentoQtyToMakeOutOfStockUseGlobalField As Boolean
        
        Private magentoSpecialPriceField As Decimal
        
        ''' <summary>
        ''' Independent of magentoSpecialPriceToDateField, so an open range shows as Date.MinValue
        ''' in either field.
        ''' </summary>
        Private magentoSpecialPriceFromDateField As Date
        
        Private magentoSpecialPriceToDateField As Date
        
        Private magentoTaxClassField As String
        
        ''' <summary>
        ''' The min and max cart quantities are separate Integers. A min of 5 with a max of 2 is
        ''' storable, and 0 in either is also the starting value.
        ''' </summary>
        Private magentoMinQtyForCartField As Integer
        
        Private magentoMaxQtyForCartField As Integer
        
        Private magentoQtyToMakeOutOfStockField As Integer
        
        Private magentoIsStockAvailableField As Boolean
        
        Private bDC_ProductConditionField As ProductCondition
        
        Private isMatureContentField As Boolean
        
        Private productConditionNotesField As String
        
        Private netWorkSolutionsProductIDField As Long
        
        ''' <summary>
        ''' Separate from priceFallEnabledField: writing one leaves the other as it was, so they can
        ''' hold different values.
        ''' </summary>
        Private isPriceFallEnabledField As Boolean
        
        Private isExportedForPriceFallField As Boolean
        
        Private exportedForPriceFallOnField As Date
        
        ''' <summary>
        ''' Five free-text Strings. dimensionsField is text kept apart from the Decimal heightField,
        ''' widthField and lengthField, so the text form and the numbers can disagree.
        ''' </summary>
        Private functionalityField As String
        
        Private packagingField As String
        
        Private contentField As String
        
        Private dimensionsField As String
        
        Private missingField As String
        
        Private eBayDisconnectFromInventoryField As Boolean
        
        Private enableSellingBelowCostField As Boolean
        
        Private overStockOptionDescriptionField As String
        
        Private useMatrixParentProductImageField As Boolean
        
        ''' <summary>
        ''' Independent of excludeShippingToLocationsField: the same location can sit in both
        ''' arrays, and neither type resolves such an overlap. It starts as Nothing.
        ''' </summary>
        Private shipToLocationsAdditionalField() As String
        
        Private newEggDotComShippingOptionField As String
        
        ''' <summary>
        ''' Each IsFree flag is separate from its Decimal amount, so a nonzero
        ''' bDC_ShippingOneDayField beside a True bDC_ShippingOneDayIsFreeField is storable.
        ''' bDC_ShippingStandardField and bDC_ShippingExpeditedField are declared further down.
        ''' </summary>
        Private bDC_ShippingStandardIsFreeField As Boolean
        
        Private bDC_ShippingExpeditedIsFreeField As Boolean
        
        Private bDC_ShippingOneDayField As Decimal
        
        Private bDC_ShippingTwoDaysField As Decimal
        
        Private bDC_ShippingOneDayIsFreeField As Boolean
        
        Private bDC_ShippingTwoDaysIsFreeField As Boolean
        
        ''' <summary>
        ''' Integer allows negative values, and nothing in the type clamps them. This field is
        ''' separate from the other aggregate and physical quantity fields, none of which is
        ''' computed from the others here, so they can disagree.
        ''' </summary>
        Private aggregateQtyField As Integer
        
        Private magentoLastUpdatedOnField As Date
        
        Private useMapPriceForWebsiteField As Boolean
        
        ''' <summary>
        ''' Net and dealerDiscountField are separate Decimals. Neither is computed from the other or
        ''' from listPriceField here, so net plus discount need not equal any stored price.
        ''' </summary>
        Private dealerNetField As Decimal
        
        Private dealerDiscountField As Decimal
        
        ''' <summary>
        ''' Same independent From/To pairing as the other date ranges in this class.
        ''' </summary>
        Private dealerDiscountFromDateField As Date
        
        Private dealerDiscountToDateField As Date
        
        Private dealerDiscountVendorIDField As Integer
        
        Private coOpField As Decimal
        
        Private fulfillmentLatencyForAmazonUseDefaultField As Boolean
        
        Private shippingRuleIDField As Integer
        
        Private requireSerialNumberScanWhileShippingField As Boolean
        
        Private requireTransparencyStickerField As Boolean
        
        Private overStockShortNameField As String
        
        Private overStockMSRPSalesLocationField As String
        
        Private overStockStreetPriceField As Decimal
        
        Private overStockSuggestedSellingPriceField As Decimal
        
        Private overStockSourceZipCodeField As String
        
        Private overStockConditionField As String
        
        ''' <summary>
        ''' Two cost Decimals, this one and overStockCostNewField, each separate. Assigning one
        ''' leaves the other at its old value or at 0D.
        ''' </summary>
        Private overStockCostField As Decimal
        
        Private overStockCostNewField As Decimal
        
        Private overStockWarrantyProviderField As String
        
        Private overStockWarrantyDescriptionField As String
        
        Private overStockWarrantyContactPhoneNumberField As String
        
        Private overStockWarrantyLengthField As String
        
        Private overStockSpecificationsMaterialsField As String
        
        Private overStockShipModeField As String
        
        Private overStockFulfillmentTimeField As String
        
        Private overStockCarrierField As String
        
        Private overStockExpeditableField As Boolean
        
        Private overStockAssemblyRequiredField As Boolean
        
        Private overStockSellInternationallyField As Boolean
        
        Private commissionPercentageField As Decimal
        
        ''' <summary>
        ''' Each channel here has UseDefault, Enabled and an Integer quantity, declared in that
        ''' order. The same three names repeat for buyDotcom, overStock and newEggDotCom below, each
        ''' with its own storage.
        ''' </summary>
        Private searsFixedInventoryQtyUseDefaultField As Boolean
        
        Private searsFixedInventoryQtyEnabledField As Boolean
        
        Private searsFixedInventoryQtyField As Integer
        
        Private buyDotcomFixedInventoryQtyUseDefaultField As Boolean
        
        Private buyDotcomFixedInventoryQtyEnabledField As Boolean
        
        Private buyDotcomFixedInventoryQtyField As Integer
        
        Private overStockFixedInventoryQtyUseDefaultField As Boolean
        
        Private overStockFixedInventoryQtyEnabledField As Boolean
        
        Private overStockFixedInventoryQtyField As Integer
        
        Private newEggDotComFixedInventoryQtyUseDefaultField As Boolean
        
        Private newEggDotComFixedInventoryQtyEnabledField As Boolean
        
        Private newEggDotComFixedInventoryQtyField As Integer
        
        Private eBayCatalogEntryValueField As String
        
        Private eBayCatalogEntryTypeField As eBayCatalogEntryTypeType
        
        ''' <summary>
        ''' Each _Enabled flag is a Boolean stored apart from its count and period fields. A count
        ''' of 0 with the flag False is also the state of a new instance.
        ''' </summary>
        Private eBayBuyerReq_MaximumBuyerPolicyViolations_EnabledField As Boolean
        
        Private eBayBuyerReq_MaximumItemRequirements_EnabledField As Boolean
        
        Private eBayBuyerReq_MaximumItemRequirements_FeedbackScore_EnabledField As Boolean
        
        Private eBayBuyerReq_MaximumUnpaidItemStrikesInfo_EnabledField As Boolean
        
        Private eBayBuyerReq_MinimumFeedbackScore_EnabledField As Boolean
        
        Private includeInCMFeedField As Boolean
        
        ''' <summary>
        ''' Separate from enableAmazonPriceUpdateField; the two Booleans change independently.
        ''' </summary>
        Private amazonPriceUpdateRequiredField As Boolean
        
        ''' <summary>
        ''' A sale price separate from sitePriceField, listPriceField and the channel prices.
        ''' salePriceStartDateField and salePriceEndDateField are its nearest dates by name. 0D is
        ''' also its starting value.
        ''' </summary>
        Private salePriceField As Decimal
        
        ''' <summary>
        ''' An Integer separate from companyIDField. Two products with the same clientIDField can
        ''' hold different companyIDField values.
        ''' </summary>
        Private clientIDField As Integer
        
        Private eBayBuyerReq_AllowOverrideField As Boolean
        
        Private eBayBuyerReq_LinkedPayPalAccountField As Boolean
        
        Private eBayBuyerReq_MaximumBuyerPolicyViolations_CountField As Integer
        
        ''' <summary>
        ''' PeriodCodeType, the same enum as eBayBuyerReq_MaximumUnpaidItemStrikesInfo_PeriodField,
        ''' so values can be copied between the two directly. Each starts at the 0 member.
        ''' </summary>
        Private eBayBuyerReq_MaximumBuyerPolicyViolations_PeriodField As PeriodCodeType
        
        Private eBayBuyerReq_MaximumItemRequirements_CountField As Integer
        
        ''' <summary>
        ''' Feedback scores are Integers that accept negatives. A limit of -1 is as storable as a
        ''' positive one, and 0 reads the same as unset.
        ''' </summary>
        Private eBayBuyerReq_MaximumItemRequirements_FeedbackScoreField As Integer
        
        Private eBayBuyerReq_MaximumUnpaidItemStrikesInfo_CountField As Integer
        
        Private eBayBuyerReq_MaximumUnpaidItemStrikesInfo_PeriodField As PeriodCodeType
        
        Private eBayBuyerReq_MinimumFeedbackScoreField As Integer
        
        Private eBayBuyerReq_ShipToRegistrationCountryField As Boolean
        
        Private eBayBuyerReq_VerifiedUserRequirements_FeedbackScoreField As Integer
        
        Private eBayBuyerReq_VerifiedUserRequirements_VerifiedUserField As Boolean
        
        Private eBayBuyerReq_ZeroFeedbackScoreField As Boolean
        
        Private amazonReleaseDateField As Date
        
        ''' <summary>
        ''' amazonReleaseDateField is stored separately and keeps its value regardless of this flag.
        ''' </summary>
        Private amazonReleaseDateEnabledField As Boolean
        
        ''' <summary>
        ''' An Integer kept apart from qtyPerCaseField. The quotient qtyPerPaletField \
        ''' qtyPerCaseField gives 5 for 120 and 24, and a case count of 0 makes it throw
        ''' DivideByZeroException.
        ''' </summary>
        Private qtyPerPaletField As Integer
        
        Private shippingMethodField As String
        
        Private shippingCarrierField As String
        
        Private mAPPriceField As Decimal
        
        Private giftMessageAllowedField As Boolean
        
        ''' <summary>
        ''' The specialFeatures fields are also split: 1 to 3 sit here and 4 to 10 sit further up.
        ''' Each is a separate String that may be Nothing.
        ''' </summary>
        Private specialFeatures1Field As String
        
        Private specialFeatures2Field As String
        
        Private specialFeatures3Field As String
        
        Private fulfillmentLatencyForAmazonField As Integer
        
        Private amazonLabelUnitsField As Integer
        
        Private amazonLabelFormatField As AmazonLabelFormatType
        
        Private amazonLabelRequiredField As Boolean
        
        ''' <summary>
        ''' A String, while parentIDField is an Integer. "007" parses to 7, so the text and the
        ''' number can match after parsing even though "007" and "7" differ as strings.
        ''' </summary>
        Private defaultKitParentProductIDField As String
        
        Private inventoryMaxQtyForAmazonField As Integer
        
        Private inventoryMaxQtyForAmazonEnabledField As Boolean
        
        ''' <summary>
        ''' Starts as Nothing. It has the same overlap rule with shipToLocationsAdditionalField: a
        ''' location can appear in both arrays.
        ''' </summary>
        Private excludeShippingToLocationsField() As String
        
        Private bDC_ShippingExpeditedField As Decimal
        
        Private bDC_ShippingStandardField As Decimal
        
        Private bDC_LeadTimeToShipField As Integer
        
        ''' <summary>
        ''' CurrencyCodeType1 and the CurrencyCodeType2 of eBayCurrencyCodeField are different enum
        ''' types. Under Option Strict one cannot be assigned to the other without a conversion, and
        ''' that conversion goes by the underlying number, not by member name, so equally named
        ''' members need not match. The Decimal prices in this class carry no currency of their own.
        ''' </summary>
        Private pricesConvertedToCurrencyField As CurrencyCodeType1
        
        ''' <summary>
        ''' The converted flag and pricesLastConvertedOnField are separate from
        ''' pricesConvertedToCurrencyField. True here with the currency still at its 0 value is
        ''' storable.
        ''' </summary>
        Private isPricesConvertedField As Boolean
        
        Private pricesLastConvertedOnField As Date
        
        Private inventoryAuditDateField As Date
        
        Private buyDotComCategoryIDField As String
        
        Private estimatedPostingFeeForEBayField As Decimal
        
        ''' <summary>
        ''' This count and numberOfItemsField are separate Integers. Nothing requires one to divide
        ''' the other evenly: 10 \ 3 gives 3, and 10 Mod 3 leaves 1.
        ''' </summary>
        Private packageQtyField As Integer
        
        Private numberOfItemsField As Integer
        
        Private isSubComponentScanRequiredField As Boolean
        
        Private currentFixedPriceListingIDField As String
        
        Private amazonTaxCodeField As String
        
        Private approvedField As Boolean
        
        Private onOrderField As Integer
        
        Private purchaserField As Integer
        
        ''' <summary>
        ''' The quantity and amazonUseFixedInventoryQtyField are separate. With the flag False, the
        ''' Integer keeps whatever was last stored.
        ''' </summary>
        Private amazonFixedInventoryQtyField As Integer
        
        Private amazonUseFixedInventoryQtyField As Boolean
        
        Private fulfilledByField As FulfilledBy
        
        Private magentoSafetyQuantityUseDefaultField As Boolean
        
        Private magentoSafetyQuantityField As Integer
        
        ''' <summary>
        ''' The warning text, the instruction text and the two require flags are four separate
        ''' fields. A require flag set True with shippingCustomWarningField still Nothing is
        ''' storable.
        ''' </summary>
        Private shippingCustomWarningField As String
        
        Private shippingCustomInstructionsField As String
        
        Private requireShipperToInputInformationField As Boolean
        
        Private requireShippertoAcknowledgeWarningField As Boolean
        
        Private exportedForNewEggDotComField As Boolean
        
        Private newEggDotComPriceField As Decimal
        
        Private newEggDotComEnabledField As Boolean
        
        Private newEggDotComPriceUseDefaultField As Boolean
        
        Private newEggDotComSafetyQuantityField As Integer
        
        Private newEggDotComSafetyQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' One of several separate export dates, alongside exportedForNewEggOnField and
        ''' exportedForNewEggBizOnDotComField; none is copied from another.
        ''' </summary>
        Private exportedForNewEggOnDotComField As Date
        
        Private newEggDotComDescriptionField As String
        
        Private amazonEnableShippingOverrideField As Boolean
        
        ''' <summary>
        ''' Separate from customURLField. The two Strings can differ, and neither is checked as a
        ''' URL by its type.
        ''' </summary>
        Private customProductURLField As String
        
        Private amazonFBASKUField As String
        
        Private promotionTitleField As String
        
        ''' <summary>
        ''' The promotion title, price, description, image ID and enabled flag are five separate
        ''' fields. promotionImageIdField is an Integer, so 0 there cannot be told from unset.
        ''' </summary>
        Private promotionPriceField As Decimal
        
        Private promotionDescriptionField As String
        
        Private promotionImageIdField As Integer
        
        Private promotionEnabledField As Boolean
        
        Private overStockInventoryLastRevisedOnField As Date
        
        ''' <summary>
        ''' Rounding an order of 17 up to whole cases of 6 works out as ((17 + 6 - 1) \ 6) * 6 = 18.
        ''' A case size of 0, the starting value, makes that \ throw DivideByZeroException.
        ''' </summary>
        Private qtyPerCaseField As Integer
        
        Private reOrderQtyField As Integer
        
        Private googleBaseEnabledField As Boolean
        
        Private overstockHTMLDescriptionField As String
        
        Private overstockTitleField As String
        
        Private fBAFullfillmentCenterIDField As Integer
        
        Private overstockGeneratedProductIDField As String
        
        Private overStockOptionSKUField As String
        
        Private nexTagEnabledField As Boolean
        
        Private overStockPriceField As Decimal
        
        Private exportedForOverStockOnField As Date
        
        ''' <summary>
        ''' UseDefault comes before Price in this name, unlike the ...PriceUseDefaultField pattern.
        ''' A search for PriceUseDefault misses this flag and searsUseDefaultPriceField.
        ''' </summary>
        Private overStockUseDefaultPriceField As Boolean
        
        Private overStockSafetyQuantityField As Integer
        
        Private overStockSafetyQuantityUseDefaultField As Boolean
        
        Private overStockSubCategoryIdField As Integer
        
        Private overStockBrandIDField As Integer
        
        Private exportedForOverStockField As Boolean
        
        Private overStockEnabledField As Boolean
        
        Private eBayItemConditionField As String
        
        Private inventoryDependantOptionField As InventoryDependantOptionType
        
        Private amazonPricingRuleIDField As Integer
        
        ''' <summary>
        ''' The export dates are separate Dates beside Boolean exportedFor flags such as
        ''' exportedForAmazonField. A True flag with its date still at Date.MinValue is storable.
        ''' </summary>
        Private exportedForAmazonOnField As Date
        
        Private exportedForMagentoOnField As Date
        
        Private exportedForNewEggOnField As Date
        
        Private exportedForSearsOnField As Date
        
        Private maximumShippingPackagesField As Integer
        
        Private handlingFeeUseDefaultField As Boolean
        
        ''' <summary>
        ''' The fixed amount and handlingFeePricePercentageField are separate. On a 50D price with
        ''' 2D fixed and 4D percent, applying both gives 2D + 50D * 4D / 100D = 4D.
        ''' </summary>
        Private handlingFeeFixedAmountField As Decimal
        
        Private handlingFeePricePercentageField As Decimal
        
        Private freeShippingField As Boolean
        
        Private shippingDomesticOnlyField As Boolean
        
        Private eBayListingsLastEndedOnField As Date
        
        Private newEggSafetyQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' Separate from newEggDotComSafetyQuantityField and newEggBizSafetyQuantityField; each
        ''' safety quantity is stored on its own.
        ''' </summary>
        Private newEggSafetyQuantityField As Integer
        
        Private newEggPriceUseDefaultField As Boolean
        
        Private buyDotComSafetyQuantityUseDefaultField As Boolean
        
        Private buyDotComSafetyQuantityField As Integer
        
        Private buyDotComPriceUseDefaultField As Boolean
        
        Private amazonPriceUseDefaultField As Boolean
        
        Private searsUseDefaultPriceField As Boolean
        
        Private searsSafetyQuantityField As Integer
        
        Private searsSafetyQuantityUseDefaultField As Boolean
        
        ''' <summary>
        ''' The bot price, amazonBotPriceDateField and amazonEnableBotPriceField are separate. An
        ''' old date does not clear the price.
        ''' </summary>
        Private amazonEnableBotPriceField As Boolean
        
        Private amazonBotPriceField As Decimal
        
        Private amazonBotPriceDateField As Date
        
        Private enableAmazonPriceUpdateField As Boolean
        
        Private amazonSafetyQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' String, while commissionPercentageField is Decimal. The two are stored separately, and
        ''' neither is parsed from the other.
        ''' </summary>
        Private commissionField As String
        
        Private customMessageField As String
        
        Private expectedAvailableDateField As Date
        
        Private cashBackEnabledField As Boolean
        
        Private priceGrabberEnabledField As Boolean
        
        Private bingEnabledField As Boolean
        
        Private locationNotesField As String
        
        Private customProductSpecificField As String
        
        Private shippingPackageTypeIDField As Integer
        
        Private searchResultsTitleField As String
        
        Private searsStoreLocationField As String
        
        Private searsPickupNowEligibleField As Boolean
        
        Private searsPriceField As Decimal
        
        Private searsCategory1Field As String
        
        Private searsCategory2Field As String
        
        Private searsCategory3Field As String
        
        Private searsSalePriceField As Decimal
        
        Private searsSaleEndDateField As Date
        
        Private exportedForSearsField As Boolean
        
        Private searsEnabledField As Boolean
        
        Private customTitleField As String
        
        Private productMasterSKUField As String
        
        Private bDC_SKUField As String
        
        Private productSourceSKUField As String
        
        Private productSourceField As ProductSource
        
        Private exportedForAmazonField As Boolean
        
        Private eBayReturnPolicyOverrideField As Boolean
        
        Private eBayReturnAcceptedField As Boolean
        
        Private eBayRefundOptionField As ItemReturnType
        
        Private eBayReturnWithinDaysField As ItemReturnDays
        
        Private eBayReturnPolicyDetailsField As String
        
        Private eBayReturnShippingCostPaidByField As String
        
        ''' <summary>
        ''' Three Integer IDs whose starting value is 0. sizeIDField set while colorIDField is still
        ''' 0 is storable.
        ''' </summary>
        Private styleIDField As Integer
        
        Private sizeIDField As Integer
        
        Private colorIDField As Integer
        
        Private exportedForMagentoField As Boolean
        
        Private magentoEnabledField As Boolean
        
        Private newEggEnabledField As Boolean
        
        Private buyDotComEnabledField As Boolean
        
        Private saleOfTheWeekField As Boolean
        
        Private bestSellerField As Boolean
        
        Private customURLField As String
        
        Private isNewField As Boolean
        
        Private clearanceField As Boolean
        
        Private featuredField As Boolean
        
        Private wholeSalePriceField As Decimal
        
        Private eBaySellingZipCodeField As String
        
        Private eBaySellingCityField As String
        
        Private eBaySellingStateField As String
        
        Private exportedToBuyDotComDateField As Date
        
        Private exportedForNewEggField As Boolean
        
        Private galleryImageCreatedOnField As Date
        
        Private enableSecondChancePostingField As Boolean
        
        Private inventoryLastNotifiedOnField As Date
        
        Private newEggPriceField As Decimal
        
        Private buyDotComPriceField As Decimal
        
        Private exportedForBuyDotComField As Boolean
        
        Private generateStoreInventoryItemField As Boolean
        
        Private enableFreeShippingShadowProductField As Boolean
        
        Private maintainFixedPriceQtyField As Boolean
        
        Private fixedPriceGTCItemIDField As String
        
        Private keepOneAuctionAliveField As Boolean
        
        Private shadowOfField As String
        
        Private dispatchTimeMaxField As DispatchTime
        
        Private enableGetItFastField As Boolean
        
        Private useeBayPostingDurationMinField As Boolean
        
        Private eBayPostingDurationMinField As Integer
        
        Private useStopLossPriceField As Boolean
        
        Private stopLossPriceField As Decimal
        
        Private amazonEnabledOnField As Date
        
        Private amazonEnabledField As Boolean
        
        Private amazonStoreEnabledField As Boolean
        
        Private amazonShippingTemplateField As String
        
        Private amazonConditionNotesField As String
        
        ''' <summary>
        ''' String like eANField, gTINField and iSBNField, so a code with a leading zero or more
        ''' than ten digits is kept exactly as received.
        ''' </summary>
        Private uPCField As String
        
        Private itemIncludesDescriptionField As String
        
        Private amazonSalesRankField As String
        
        ''' <summary>
        ''' Integer unit code stored apart from the Double shippingWidthField; any Int32 is
        ''' accepted.
        ''' </summary>
        Private shippingWidthUnitsField As Integer
        
        Private shippingLengthUnitsField As Integer
        
        Private shippingHeightUnitsField As Integer
        
        Private amazonTitleField As String
        
        Private activeWeightUnitField As WeightUnitType
        
        Private weightVerifiedNotesField As String
        
        ''' <summary>
        ''' Decimal, stored apart from weightOzField and the packageWeight fields; none of them is
        ''' derived from another here.
        ''' </summary>
        Private weightLbsField As Decimal
        
        Private packageSizeField As PackageSize1
        
        ''' <summary>
        ''' Both condition codes here are plain Integers, while bDC_ProductConditionField uses the
        ''' ProductCondition enum. Moving a value between an Integer and that enum goes by number.
        ''' </summary>
        Private productConditionInHouseField As Integer
        
        Private amazonProductConditionField As Integer
        
        Private refurbishedField As Boolean
        
        Private amazonInventoryTemplateIDField As Integer
        
        Private amazonProductTypeField As String
        
        Private brandIDField As Integer
        
        Private amazonSafetyQtyField As Integer
        
        Private amazonCategoryIDField As String
        
        Private amazonSubCategoryIDField As String
        
        Private amazonRestrictedField As Boolean
        
        Private amazonInStoreOnlyField As Boolean
        
        Private generateFixedPriceItemField As Boolean
        
        Private eBayHitCounterTypeField As HitCounterCodeType
        
        Private allowStoreOnlyItemsField As Boolean
        
        Private createStoreItemsFromUnusedTitlesField As Boolean
        
        Private eBayCocktailApprovedField As Boolean
        
        Private cocktailCampaignTemplateIDField As Integer
        
        ''' <summary>
        ''' CurrencyCodeType2, a different enum from the CurrencyCodeType1 in
        ''' pricesConvertedToCurrencyField; see that field for the conversion rule.
        ''' </summary>
        Private eBayCurrencyCodeField As CurrencyCodeType2
        
        Private eBaySiteCodeField As SiteCodeType
        
        Private eBayEnabledField As Boolean
        
        Private storeBuyItNowPriceField As Decimal
        
        Private totalLocationQtyField As Integer
        
        Private galleryImageExpireDateField As Date
        
        Private galleryImageURLField As String
        
        Private shippingTemplateIDField As String
        
        Private eBayCocktailDisabledField As Boolean
        
        Private replenishableField As Boolean
        
        Private cocktailListingQtyField As Integer
        
        Private eBayCategory1Field As String
        
        Private eBayCategory2Field As String
        
        ''' <summary>
        ''' Start, reserve and buy-it-now prices are separate Decimals with no order between them. A
        ''' reserve above the buy-it-now price, or a start of 0D, is storable.
        ''' </summary>
        Private startPriceField As Decimal
        
        Private reservePriceField As Decimal
        
        Private buyItNowPriceField As Decimal
        
        Private fixedPriceQuantityField As Integer
        
        Private storeCategory1Field As String
        
        Private storeCategory2Field As String
        
        Private descriptionTemplateIdField As String
        
        Private enableBestOfferField As Boolean
        
        ''' <summary>
        ''' Stored apart from bestOfferAutoAcceptLimitField, and the types set no order between the
        ''' two limits, so either can be the larger.
        ''' </summary>
        Private bestOfferAutoRejecttLimitField As Decimal
        
        Private bestOfferAutoAcceptLimitField As Decimal
        
        Private shippingDetailsField As String
        
        Private attributesField As String
        
        Private secondChanceMinPriceField As Decimal
        
        Private defaultAmazonMerchantField As Integer
        
        Private eBayProprtiesLastModifiedField As Date
        
        Private eBayResearchLastRunOnField As Date
        
        Private weightVerifiedField As Boolean
        
        ''' <summary>
        ''' Pounds and ounces are split across two Decimals. A total in ounces is lbs * 16 + oz, so
        ''' 2D * 16 + 5D = 37D. An ounce part of 20D is storable without being carried into the
        ''' pounds.
        ''' </summary>
        Private weightOzField As Decimal
        
        Private packageWeightLbsField As Decimal
        
        Private packageWeightOzField As Decimal
        
        Private cocktailCampaigneBayProductIDField As Integer
        
        Private cocktailCampaignLastGeneratedField As Date
        
        Private cocktailCampaignIDField As Integer
        
        Private companyIDField As Integer
        
        Private ebayListingCountField As Integer
        
        ''' <summary>
        ''' A plain stored Boolean, False on a new instance; assigning other fields of this class
        ''' does not change it.
        ''' </summary>
        Private isDirtyField As Boolean
        
        ''' <summary>
        ''' ebayKeywordsForListingField, ebayKeywordsExclusionField and ebayKeywordsField are three
        ''' separate Strings. The same word can appear in both the keywords and the exclusion text.
        ''' </summary>
        Private ebayKeywordsForListingField As String
        
        Private promoteField As Boolean
        
        Private ebayKeywordsExclusionField As String
        
        Private toBeResearchedField As Boolean
        
        Private ebayKeywordsField As String
        
        Private priceLevelField As PriceLevels
        
        ''' <summary>
        ''' The percentage, ebayListingFeeField and ebayListingFeeUserDefinedField are stored side
        ''' by side. The amount is not recomputed when the percentage changes. So 5D percent of a
        ''' 40D price, 2D, need not equal the stored fee.
        ''' </summary>
        Private ebayListingFeePercentageField As Decimal
        
        Private ebayTransactionFeePercentageField As Decimal
        
        Private paypalFeePercentageField As Decimal
        
        Private maxDiscountPriceUserDefinedField As Boolean
        
        Private maxDiscountPricePercentageField As Decimal
        
        Private ebayListingFeeField As Decimal
        
        Private ebayListingFeeUserDefinedField As Boolean
        
        Private ebayTransactionFeeField As Decimal
        
        Private ebayTransactionFeeUserDefinedField As Boolean
        
        Private paypalFeeField As Decimal
        
        Private paypalFeeUserDefinedField As Boolean
        
        Private estimatedCostField As Decimal
        
        Private shippingCostField As Decimal
        
        Private shippingPriceField As Decimal
        
        Private shippingPriceEbayField As Decimal
        
        Private manufacturerSKUField As String
        
        Private eBaySaleQtyField As Integer
        
        Private ebayPostponeField As Boolean
        
        Private isToBuyField As Boolean
        
        Private isBackOrderField As Boolean
        
        Private amazonPriceField As Decimal
        
        Private maxDiscountPriceField As Decimal
        
        Private isUserDefinedPriceField As Boolean
        
        Private watchFrequencyField As WatchFrequency
        
        Private priceGrabberURLField As String
        
        Private watchField As Boolean
        
        ''' <summary>
        ''' The low and eBayHighPriceField are separate Decimals. The midpoint of 10D and 15D, (10D
        ''' + 15D) / 2, is 12.5D, and a low above the high is storable.
        ''' </summary>
        Private ebayLowPriceField As Decimal
        
        Private eBayHighPriceField As Decimal
        
        Private eBayListedByField As Integer
        
        Private ebayPriceField As Decimal
        
        ''' <summary>
        ''' ProductStatus, the same enum as statusField, so the two can be compared or copied
        ''' directly. They are still separate fields and can differ.
        ''' </summary>
        Private ebayStatusField As ProductStatus
        
        Private ebayListedField As Boolean
        
        Private ebayLastListDateField As Date
        
        Private ebayLastModifiedDateField As Date
        
        Private researchedField As Boolean
        
        Private lastResearchDateField As Date
        
        Private researchedByField As Integer
        
        ''' <summary>
        ''' Plain Integer rather than an enum, so any Int32 is accepted and no member list limits
        ''' the value. activeWeightUnitField uses the WeightUnitType enum instead, and the two are
        ''' stored separately.
        ''' </summary>
        Private weightUnitsField As Integer
        
        ''' <summary>
        ''' This field and priorityField are plain Integers with no range in their type. A rating of
        ''' -3 or 1000 is storable, and 0 is the starting value.
        ''' </summary>
        Private ratingField As Integer
        
        Private priorityField As Integer
        
        Private isEndOfLifeField As Boolean
        
        ''' <summary>
        ''' lastCostField and averageCostField are separate Decimals. A running average worked as
        ''' (avg * n + cost * q) / (n + q) stays exact in Decimal. 10D * 4 plus 13D * 2, over 6,
        ''' gives 11D.
        ''' </summary>
        Private lastCostField As Decimal
        
        Private averageCostField As Decimal
        
        Private storePriceField As Decimal
        
        Private dateModifiedField As Date
        
        Private modifiedByField As Integer
        
        ''' <summary>
        ''' This field and creationDateField further down are two separate Dates. Either can be set
        ''' without the other.
        ''' </summary>
        Private dateCreatedField As Date
        
        Private createdByField As Integer
        
        ''' <summary>
        ''' String, unlike parentIDField and the other Integer IDs, so "00123" and "123" are
        ''' different values. VB's = compares strings case-sensitively under the default Option
        ''' Compare Binary, so values differing only in case do not match.
        ''' </summary>
        Private idField As String
        
        Private productNameField As String
        
        Private productTypeIDField As Integer
        
        ''' <summary>
        ''' List, site price and siteCostField are separate Decimals. A discount from list such as
        ''' (50D - 40D) / 50D gives 0.2D, and a list price of 0D makes that division throw
        ''' DivideByZeroException.
        ''' </summary>
        Private listPriceField As Decimal
        
        Private sitePriceField As Decimal
        
        Private siteCostField As Decimal
        
        Private metaKeywordsField As String
        
        Private metaDescriptionField As String
        
        Private metaTitleField As String
        
        Private taxExemptField As Boolean
        
        Private taxClassField As Integer
        
        Private nonShippingField As Boolean
        
        Private shipSeparatelyField As Boolean
        
        Private dropShipModeField As ProductDropShipMode
        
        Private bonanzaMerchantSKUField As String
        
        ''' <summary>
        ''' Height, width and length are Decimals, each with its own Integer unit code. A volume
        ''' such as 2D * 3D * 4D = 24D is only consistent when the three unit codes agree, which the
        ''' types do not enforce.
        ''' </summary>
        Private heightField As Decimal
        
        ''' <summary>
        ''' Plain Integer unit code, like widthUnitsField and lengthUnitsField. It is stored apart
        ''' from heightField, so changing one leaves the other untouched.
        ''' </summary>
        Private heightUnitsField As Integer
        
        Private widthField As Decimal
        
        Private widthUnitsField As Integer
        
        Private lengthField As Decimal
        
        Private lengthUnitsField As Integer
        
        Private shippingWeightUnitsField As Integer
        
        ''' <summary>
        ''' Double, unlike the Decimal heightField, widthField and lengthField, so arithmetic here
        ''' is binary: 0.1 + 0.2 gives 0.30000000000000004, and equality tests need a tolerance.
        ''' CDec on a Double keeps at most 15 significant digits and throws OverflowException for
        ''' NaN or infinity.
        ''' </summary>
        Private shippingLengthField As Double
        
        Private shippingWidthField As Double
        
        Private shippingHeightField As Double
        
        ''' <summary>
        ''' Starts at the 0 member of ProductStatus on a new instance, like every enum field here.
        ''' </summary>
        Private statusField As ProductStatus
        
        Private imageFileSmallField As String
        
        Private imageFileMediumField As String
        
        Private creationDateField As Date
        
        Private minimumQtyField As Integer
        
        Private parentIDField As Integer
        
        Private variantDisplayModeField As VariantDisplayMode
        
        ''' <summary>
        ''' A low-stock test inventoryAvailableQtyField &lt;= inventoryLowStockNoticeField is True
        ''' on an untouched record, since both start at 0. With 4 available and a threshold of 5 it
        ''' is True; with 6 available it is False.
        ''' </summary>
        Private inventoryAvailableQtyField As Integer
        
        Private inventoryLowStockNoticeField As Integer
        
        ''' <summary>
        ''' Same ProductInventoryStatus type as inventoryNotAvailableStatusField; the two hold
        ''' separate values.
        ''' </summary>
        Private inventoryStatusField As ProductInventoryStatus
        
        Private inventoryNotAvailableStatusField As ProductInventoryStatus
        
        Private inventoryNotAvailableMessageField As String
        
        Private useVolumePricingField As Boolean
        
        ''' <summary>
        ''' Array elements are object references, so each entry can be Nothing even when the array
        ''' itself is not. Loops over propertiesField, choicesField, inventoryKeysField and
        ''' imagesField need both checks.
        ''' </summary>
        Private propertiesField() As ProductProperty
        
        Private choicesField() As ProductChoice
        
        Private inventoryKeysField() As ProductInventoryKey
        
        Private shortDescriptionField As String
        
        Private longDescriptionField As String
        
        Private manufacturerIDField As Integer
        
        Private vendorIDField As Integer
        
        Private giftWrapAllowedField As Boolean
        
        Private extraShipFeeField As Decimal
        
        Private imagesField() As ProductImage
        
        Private webEnabledField As Boolean
        
        Private priceinBundleField As Decimal
        
        Private walmartDiscontinuedOnField As Date
        
        Private walmartDiscontinuedField As Boolean
        
        Private walmartMerchantSKUField As String
        
        Private walmartSafetyQtyUseDefaultField As Boolean
        
        Private walmartSafetyQtyField As Integer
        
        Private walmartPriceUseDefaultField As Boolean
        
        Private walmartPriceField As Decimal
        
        Private walmartEnabledField As Boolean
        
        Private walmartDirectUPCField As String
        
        Private walmartDirectUPCUseDefaultField As Boolean
        
        Private walmartDefaultQtyField As Integer
        
        Private walmartDefaultQtyEnabledField As Boolean
        
        Private walmartDefaultQtyUseDefaultField As Boolean
        
        Private walmartDSVMaxQtyField As Integer
        
        Private walmartDSVMaxQtyUseDefaultField As Boolean
        
        Private targetDiscontinuedOnField As Date
        
        Private targetDiscontinuedField As Boolean
        
        Private targetMerchantSKUField As String
        
        Private targetSafetyQtyUseDefaultField As Boolean
        
        Private targetSafetyQtyField As Integer
        
        Private targetPriceUseDefaultField As Boolean
        
        Private targetPriceField As Decimal
        
        Private targetEnabledField As Boolean
        
        Private bestBuyDSMerchantSKUField As String
        
        Private bestBuyDSEnabledField As Boolean
        
        Private amazonProductIDField As String
        
        Private jETSalesRankField As Integer
        
        Private averageShippingCostField As Decimal
        
        Private averageShippingCostDateField As Date
        
        Private jETProductTypeField As JETShoeProductType
        
        Private commentsField As String
        
        ''' <summary>
        ''' Another stock count, separate from inventoryAvailableQtyField, aggregatePhysicalQtyField
        ''' and totalLocationQtyField. Physical 50 minus available 44 is 6, but nothing here keeps
        ''' that difference from going negative.
        ''' </summary>
        Private physicalInventoryQtyField As Integer
        
        ''' <summary>
        ''' This date and the windows it dates are assigned separately. Windows can change while
        ''' this date stays old, and the date can change while the windows do not.
        ''' </summary>
        Private qtySoldLastCalculatedOnField As Date
        
        Private qtySoldFBALastCalculatedOnField As Date
        
        Private aggregatePhysicalNonSellableQtyField As Integer
        
        Private totalQtyNonFBAField As Integer
        
        Private jETEnableCustomAttributesField As Boolean
        
        Private wishShippingTemplateIDField As Integer
        
        ''' <summary>
        ''' Long like etsyActiveListingIDField, so it can hold values beyond the Integer range.
        ''' </summary>
        Private etsyActiveListingVariationIDField As Long
        
        Private reverbPublishField As Boolean
        
        Private reverbAcceptOffersField As Boolean
        
        Private grouponMarketplaceMaxQtyEnabledField As Boolean
        
        Private grouponMarketplaceMaxQtyField As Integer
        
        Private grouponMarketplaceMaxQtyUseDefaultField As Boolean
        
        Private grouponMarketplaceSafetyQuantityField As Integer
        
        Private grouponMarketplaceSafetyQuantityUseDefaultField As Boolean
        
        Private newEggBizEnableVolumeDiscountField As Boolean
        
        Private jETUseParentCategoryIDField As Boolean
        
        ''' <summary>
        ''' An Integer lot size. A whole-lot check qty Mod lotSizeField = 0 throws
        ''' DivideByZeroException while the lot size is 0, its starting value.
        ''' </summary>
        Private lotSizeField As Integer
        
        Private disconnectFromInventoryJetField As Boolean
        
        Private disconnectFromInventoryGroupOnGoodsField As Boolean
        
        Private taxJarProductTaxCodeField As String
        
        Private reverbDescriptionTemplateIdField As String
        
        ''' <summary>
        ''' VB identifiers ignore case, so this field and any PriceFall-cased spelling of the same
        ''' name are one identifier. A new field that differs from an existing one only in letter
        ''' case will not compile.
        ''' </summary>
        Private pricefallLeadTimeUseDefaultField As Boolean
        
        Private houzzDefaultQtyEnabledField As Boolean
        
        Private houzzDefaultQtyField As Integer
        
        Private houzzDefaultQtyUseDefaultField As Boolean
        
        Private jETSafetyWarningField As String
        
        ''' <summary>
        ''' The primary dimension and the three sort column names are plain Strings. They are not
        ''' checked against any list here, so a misspelt name is stored as given.
        ''' </summary>
        Private matrixNSimplePrimaryDimensionField As String
        
        Private matrixNSimpleSortColumn1NameField As String
        
        Private matrixNSimpleSortColumn2NameField As String
        
        Private matrixNSimpleSortColumn3NameField As String
        
        Private googleExpressEnabledField As Boolean
        
        Private googleExpressTitleField As String
        
        Private googleExpressMerchantSKUField As String
        
        Private googleExpressPriceField As Decimal
        
        Private googleExpressPriceUseDefaultField As Boolean
        
        Private googleExpressSafetyQtyField As Integer
        
        Private googleExpressSafetyQtyUseDefaultField As Boolean
        
        Private googleExpressActiveListingIDField As String
        
        Private googleExpressDescriptionField As String
        
        Private googleExpressTaxonomyPathField As String
        
        Private disconnectFromInventoryWalmartField As Boolean
        
        Private googleExpressSalePriceField As Decimal
        
        Private googleExpressLinkField As String
        
        ''' <summary>
        ''' The max handling time is declared before googleExpressMinHandlingTimeField, each with
        ''' its own UseDefault flag. A min above the max is storable.
        ''' </summary>
        Private googleExpressMaxHandlingTimeField As Integer
        
        Private googleExpressMaxHandlingTimeUseDefaultField As Boolean
        
        Private googleExpressMinHandlingTimeField As Integer
        
        Private googleExpressMinHandlingTimeUseDefaultField As Boolean
        
        Private googleExpressShippingTemplateIDField As String
        
        ''' <summary>
        ''' Each destination is an Enabled Boolean plus an Intention String. The String may be
        ''' Nothing while the flag is True, and its values are not limited by its type.
        ''' </summary>
        Private googleExpressDestinationShoppingEnabledField As Boolean
        
        Private googleExpressDestinationShoppingIntentionField As String
        
        Private googleExpressDestinationShoppingActionsEnabledField As Boolean
        
        Private googleExpressDestinationShoppingActionsIntentionField As String
        
        Private googleExpressDestinationDisplayAdsEnabledField As Boolean
        
        Private googleExpressDestinationDisplayAdsIntentionField As String
        
        ''' <summary>
        ''' Integer code, while houzzProp65WarningTypeField uses the Prop65WarningTypeType enum; the
        ''' two cannot be compared without converting one.
        ''' </summary>
        Private newEggDotComProp65WarningTypeField As Integer
        
        Private newEggDotComProp65ChemicalNamesField As String
        
        Private cbmField As Decimal
        
        ''' <summary>
        ''' Double, so in VB a Decimal cost times this value widens to Double. For example, 10.00D *
        ''' 0.05 yields a Double, not a Decimal. The result must pass through CDec before it joins
        ''' the Decimal money fields, and the type does not fix whether the percent is stored as
        ''' 0.05 or 5.
        ''' </summary>
        Private dutiesPercentField As Double
        
        ''' <summary>
        ''' Same Double type as dutiesPercentField, so a sum of the two stays Double, with the same
        ''' binary rounding: 0.1 + 0.2 gives 0.30000000000000004.
        ''' </summary>
        Private tariffsPercentField As Double
        
        Private houzzProp65HarmField As HouzzProp65HarmType
        
        Private houzzProp65WarningTypeField As Prop65WarningTypeType
        
        Private searsProp65WarningCodeField As SearsProp65WarningCodeType
        
        ''' <summary>
        ''' A second Boolean beside hasProposition65WarningField; the two are set independently.
        ''' </summary>
        Private hasProposition65WarningLabelOnPackageField As Boolean
        
        Private eBayShippingDiscountProfileIDField As String
        
        Private eBayShippingDiscountProfileIDUseDefaultField As Boolean
        
        ''' <summary>
        ''' This flag, magentoAllowBackOrderField and magentoAllowBackOrderUseDefaultField are
        ''' independent. No single combined value is formed from them here.
        ''' </summary>
        Private magentoAllowUseConfigBackOrdersField As Boolean
        
        ''' <summary>
        ''' Two charity identifiers, this Integer and the String eBayCharityIDField, each with its
        ''' own UseDefault flag. Neither is derived from the other.
        ''' </summary>
        Private ebayCharityNumberField As Integer
        
        Private eBayCharityNumberUseDefaultField As Boolean
        
        Private eBayCharityIDField As String
        
        Private eBayCharityIDUseDefaultField As Boolean
        
        ''' <summary>
        ''' A Decimal percent. A donation on an 80D sale at 10D percent is 80D * 10D / 100D = 8D,
        ''' and a value above 100D is storable.
        ''' </summary>
        Private eBayDonationPercentField As Decimal
        
        Private eBayDonationPercentUseDefaultField As Boolean
        
        Private etsyMaxQtyField As Integer
        
        Private etsyMaxQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' Case dimensions are Decimal, while shippingLengthField and its neighbours are Double, so
        ''' mixing them in one expression widens the result to Double.
        ''' </summary>
        Private caseLengthField As Decimal
        
        Private caseWidthField As Decimal
        
        Private caseHeightField As Decimal
        
        Private caseWeightField As Decimal
        
        Private walmartAPITwoDayShippingTemplateIDField As Integer
        
        ''' <summary>
        ''' Independent start and end Dates; a reversed pair is storable.
        ''' </summary>
        Private googleExpressSalePriceStartDateField As Date
        
        Private googleExpressSalePriceEndDateField As Date
        
        Private etsyDefaultQtyField As Integer
        
        Private etsyDefaultQtyUseDefaultField As Boolean
        
        Private etsyDefaultQtyEnabledField As Boolean
        
        Private etsyMaxQtyEnabledField As Boolean
        
        Private jETMaxQtyEnabledField As Boolean
        
        Private jETMaxQtyField As Integer
        
        Private jETMaxQtyUseDefaultField As Boolean
        
        Private disconnectFromInventoryDropShipCentralField As Boolean
        
        Private unbeatableDefaultQtyEnabledField As Boolean
        
        Private unbeatableDefaultQtyField As Integer
        
        Private unbeatableDefaultQtyUseDefaultField As Boolean
        
        Private houzzCostField As Decimal
        
        Private houzzCostUseDefaultField As Boolean
        
        Private etsyShopSectionIDField As Integer
        
        ''' <summary>
        ''' Integer code with no enum behind it; any Int32 is accepted.
        ''' </summary>
        Private wishLocalizedCurrencyCodeField As Integer
        
        Private wishLocalizedCurrencyCodeUseDefaultField As Boolean
        
        Private amazonProductSizeTierField As String
        
        Private bonanzaMaxQtyEnabledField As Boolean
        
        Private bonanzaMaxQtyField As Integer
        
        Private bonanzaMaxQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' Separate from uPCExemptTypeForAmazonField, which stays Nothing unless set, whatever this
        ''' flag holds.
        ''' </summary>
        Private isUPCExemptForAmazonField As Boolean
        
        Private uPCExemptTypeForAmazonField As String
        
        Private updatedbySellerintellField As Boolean
        
        Private etsyTagsField As String
        
        Private etsyRenewField As Boolean
        
        Private newEggDotComItemConditionDetailField As String
        
        Private houzzColorField As String
        
        Private googleExpressSurfacesAcrossGoogleEnabledField As Boolean
        
        Private googleExpressSurfacesAcrossGoogleIntentionField As String
        
        ''' <summary>
        ''' An expiry Date that starts at Date.MinValue. A test
        ''' googleExpressListingExpirationDateField &lt; Date.Today is True on an unset record,
        ''' which reads as already expired unless Date.MinValue is excluded first.
        ''' </summary>
        Private googleExpressListingExpirationDateField As Date
        
        Private googleExpressAutoRelistProductEnabledField As Boolean
        
        Private googleExpressAgeGroupField As String
        
        Private googleExpressGenderField As String
        
        Private googleExpressColorField As String
        
        Private googleExpressDefaultQtyField As Integer
        
        Private googleExpressDefaultQtyUseDefaultField As Boolean
        
        Private googleExpressEnableDefaultQtyField As Boolean
        
        ''' <summary>
        ''' Separate from maxSellingPriceForAmazonField and from
        ''' enableMinMaxSellingPriceForAmazonField; each keeps its value when the others change.
        ''' </summary>
        Private minSellingPriceForAmazonField As Decimal
        
        Private maxSellingPriceForAmazonField As Decimal
        
        Private enableMinMaxSellingPriceForAmazonField As Boolean
        
        Private wayfairEnableCompositeWoodField As Boolean
        
        Private wayfairCompositeWoodOptionField As String
        
        Private disconnectFromInventoryBedBathAndBeyondField As Boolean
        
        Private targetPlusEnabledField As Boolean
        
        Private targetPlusMerchantSKUField As String
        
        Private targetPlusSpecificTitleField As String
        
        Private targetPlusDescriptionField As String
        
        Private targetPlusCategoryField As Integer
        
        ''' <summary>
        ''' These indicators are Strings, not Booleans. "Y", "Yes" and "true" are all storable, and
        ''' they compare unequal under =.
        ''' </summary>
        Private targetPlusTaxCodeField As String
        
        Private targetPlusImportDesignationField As String
        
        Private targetPlusHazardousIndicatorField As String
        
        Private targetPlusElectronicIndicatorField As String
        
        Private targetPlusBatteriesInstalledOrIncludedField As String
        
        Private targetPlusIncludeProp65Field As String
        
        Private googleExpressConditionField As String
        
        Private googleExpressSizeSystemField As String
        
        Private googleExpressSizeTypeField As String
        
        Private googleExpressSizesField As String
        
        Private amazonInventoryMaxQtyUseDefaultField As Boolean
        
        Private targetPlusPriceField As Decimal
        
        Private targetPlusPriceUseDefaultField As Boolean
        
        Private targetPlusListingIDField As String
        
        Private targetPlusEnableDefaultQtyField As Boolean
        
        Private targetPlusDefaultQtyField As Integer
        
        Private targetPlusDefaultQtyUseDefaultField As Boolean
        
        Private targetPlusSafetyQtyField As Integer
        
        Private targetPlusSafetyQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' A String status, unlike the enum jETProductListingStatusField. Any text is accepted, so
        ''' a status test with = depends on exact spelling and case.
        ''' </summary>
        Private targetPlusListingStatusField As String
        
        Private vendorCentralASINField As String
        
        Private vendorCentralExternalProductIDField As String
        
        Private googleExpressProductTypeField As String
        
        ''' <summary>
        ''' Numbered from 0, unlike the otherAttributes fields and productBullet2Field onward, which
        ''' start at 1 or 2. A loop over these four runs from 0 to 3.
        ''' </summary>
        Private googleExpressCustomLabel0Field As String
        
        Private googleExpressCustomLabel1Field As String
        
        Private googleExpressCustomLabel2Field As String
        
        Private googleExpressCustomLabel3Field As String
        
        Private overStockMaxQtyField As Integer
        
        Private overStockMaxQtyUseDefaultField As Boolean
        
        Private overStockMaxQtyEnabledField As Boolean
        
        Private bigCommerceVariationOptionsField As String
        
        Private targetPlusTCINField As String
        
        Private targetPlusSalePriceField As Decimal
        
        Private etsyIsSupplyField As Boolean
        
        Private disconnectFromInventoryWayfairField As Boolean
        
        Private houzzMaxQtyEnabledField As Boolean
        
        Private houzzMaxQtyUseDefaultField As Boolean
        
        Private houzzMaxQtyField As Integer
        
        ''' <summary>
        ''' Long, so it holds identifiers past 2,147,483,647, which Integer fields here cannot.
        ''' </summary>
        Private amazonRecommendedBrowseNodeIDField As Long
        
        Private disconnectFromInventoryHouzzField As Boolean
        
        Private massGenieCountryOfOriginUseDefaultField As Boolean
        
        ''' <summary>
        ''' A String separate from massGenieCountryOfOriginUseDefaultField just above. Setting that
        ''' flag leaves this text unchanged.
        ''' </summary>
        Private countryOfOriginField As String
        
        Private googleExpressExcludeFromPromotionsField As Boolean
        
        ''' <summary>
        ''' Separate from walmartAPIFulfillmentLatencyDaysField and its UseDefault flag; the two day
        ''' counts change independently.
        ''' </summary>
        Private walmartFulfillmentLatencyDaysField As Integer
        
        Private walmartFulfillmentLatencyDaysUseDefaultField As Boolean
        
        Private newEggDotComEnableShippingRestrictionField As Boolean
        
        Private newEggBizEnableShippingRestrictionField As Boolean
        
        Private reverbSubCategoryID1Field As String
        
        Private reverbSubCategoryID2Field As String
        
        Private reverbDefaultQtyField As Integer
        
        Private reverbDefaultQtyUseDefaultField As Boolean
        
        Private reverbEnableDefaultQtyField As Boolean
        
        Private reverbUPCDoesNotApplyField As Boolean
        
        Private reverbShippingTemplateIDField As Integer
        
        ''' <summary>
        ''' The lead time in days and reverbLeadShipDateField are stored apart. The date is not
        ''' recomputed from this field, so Date.Today.AddDays(reverbLeadTimeField) and the stored
        ''' date may differ.
        ''' </summary>
        Private reverbLeadTimeField As Integer
        
        Private reverbLeadTimeUseDefaultField As Boolean
        
        Private reverbLeadShipDateField As Date
        
        Private amazonBuyBoxPriceDateField As Date
        
        ''' <summary>
        ''' Text stored apart from the Decimal webSitePriceField, so wording such as "From 9.99" and
        ''' the number 9.99D can sit together. Decimal.TryParse returns False for such text.
        ''' </summary>
        Private websitePriceTextField As String
        
        Private wayfairMaxQtyEnabledField As Boolean
        
        Private wayfairMaxQtyField As Integer
        
        Private wayfairMaxQtyUseDefaultField As Boolean
        
        Private wishLeadTimeMinField As Integer
        
        Private wishLeadTimeMaxField As Integer
        
        Private houzzTradeTypeField As HouzzTradeTypeType
        
        Private topHatterMaxQtyEnabledField As Boolean
        
        Private topHatterMaxQtyUseDefaultField As Boolean
        
        Private topHatterMaxQtyField As Integer
        
        ''' <summary>
        ''' WalmartAPIFulfilledBy is a different enum from the FulfilledBy of fulfilledByField.
        ''' Values move between the two only by number, through CType.
        ''' </summary>
        Private walmartAPIFulfilledByField As WalmartAPIFulfilledBy
        
        Private websiteShippingDescriptionField As String
        
        Private websiteGoogle_Product_CategoryField As String
        
        Private websiteProductKeywordsField As String
        
        Private websiteGoogleAvailabilityField As String
        
        Private amazonBusinessPricingProfileIDField As Integer
        
        Private reverbBumpValueField As String
        
        Private tangaSubTitleField As String
        
        ''' <summary>
        ''' Money sums across many products stay exact in Decimal: adding 0.01D a thousand times
        ''' gives 10.00D. A Double sum of 0.01 drifts away from 10.
        ''' </summary>
        Private amountSoldYTDInStockDaysField As Decimal
        
        ''' <summary>
        ''' With Decimal amounts, 250D / 1000D gives 0.25D. The type does not fix whether a share is
        ''' stored as 0.25 or 25. Dividing a Decimal by 0D throws DivideByZeroException.
        ''' </summary>
        Private percentageOfTotalSalesYTDField As Decimal
        
        Private amountSoldYTDField As Decimal
        
        Private aSINInActiveListingField As String
        
        Private groupOnGoodsEnableDefaultQtyField As Boolean
        
        Private groupOnGoodsDefaultQtyField As Integer
        
        Private groupOnGoodsDefaultQtyUseDefaultField As Boolean
        
        ''' <summary>
        ''' The localized price and wishLocalizedShippingField carry no currency themselves. The
        ''' Integer wishLocalizedCurrencyCodeField holds it separately, so a price copied without
        ''' that code loses its currency.
        ''' </summary>
        Private wishLocalizedPriceField As Decimal
        
        Private wishLocalizedShippingField As Decimal
        
        Private tangaVideoURLField As String
        
        Private tangaTagsField As String
        
        Private tangaGenderField As String
        
        Private wishLocalizedPriceUseDefaultField As Boolean
        
        Private wishLocalizedShippingUseDefaultField As Boolean
        
        ''' <summary>
        ''' There are three sets of type, status and certification Strings, numbered 1 to 3. Type 3
        ''' is declared before type 2. The sets are joined only by the digit in their names.
        ''' </summary>
        Private pesticideMarkingType1Field As String
        
        Private pesticideMarkingType3Field As String
        
        Private pesticideMarkingType2Field As String
        
        Private pesticideMarkingRegistrationStatus1Field As String
        
        Private pesticideMarkingRegistrationStatus2Field As String
        
        Private pesticideMarkingRegistrationStatus3Field As String
        
        Private pesticideMarkingCertificationNumber1Field As String
        
        Private pesticideMarkingCertificationNumber2Field As String
        
        Private pesticideMarkingCertificationNumber3Field As String
        
        ''' <summary>
        ''' Included and excluded destinations are separate Strings, and the same value can appear
        ''' in both.
        ''' </summary>
        Private googleExpressIncludedDestinationField As String
        
        Private googleExpressExcludedDestinationField As String
        
        ''' <summary>
        ''' String array, starting as Nothing. Its length is independent of
        ''' walmartAPIFulfillmentCenterIDField, so the two cannot be paired by index unless both
        ''' were filled together.
        ''' </summary>
        Private walmartAPIPredefinedShippingTemplateIDField() As String
        
        Private walmartAPIFulfillmentCenterIDField() As String
        
        Private wishBrandIDField As String
        
        ''' <summary>
        ''' A container quantity separate from onOrderField. The part not in a container,
        ''' onOrderField - onOrderQtyInContainerField, is 100 - 60 = 40, and it goes negative if the
        ''' container count is larger.
        ''' </summary>
        Private onOrderQtyInContainerField As Integer
        
        Private estimatedContainerArrivalDateField As Date
        
        ''' <summary>
        ''' Bullet points held in one String here, while productBulletField to productBullet10Field
        ''' are ten separate fields. The two forms are not kept in step.
        ''' </summary>
        Private newEggDotComBulletPointsField As String
        
        Private wishWarehouseIdsField As String
        
        ''' <summary>
        ''' Another separate aggregate count, stored as received and kept apart from
        ''' totalQtyNonFBAField.
        ''' </summary>
        Private aggregatePhysicalQtyFBAField As Integer
        
        Private houzzCalTitle20Field As HouzzCalTitle20Comapliance
        
        ''' <summary>
        ''' Kept apart from commissionPercentageField and commissionField, so the three commission
        ''' values can differ. Its UseDefault flag follows on the next line.
        ''' </summary>
        Private walmartAPICommissionRateField As Decimal
        
        Private walmartAPICommissionRateUseDefaultField As Boolean
        
        Private googleExpressChannelField As String
        
        Private reverbUseDefaultTitleField As Boolean
        
        ''' <summary>
        ''' Long like etsyValueIDField; CInt on either throws OverflowException beyond the Integer
        ''' range.
        ''' </summary>
        Private etsyPropertyIDField As Long
        
        Private etsyValueIDField As Long
        
        Private amazonFccRadioFrequencyEmissionComplianceRegistrationStatusField As String
        
        Private amazonFccRadioFrequencyEmissionComplianceIdentificationNumberField As String
        
        Private amazonFccRadioFrequencyEmissionCompliancePointOfcontactNameField As String
        
        Private amazonFccRadioFrequencyEmissionCompliancePointOfcontactAddressField As String
        
        Private amazonFccRadioFrequencyEmissionCompliancePointOfcontactEmailField As String
        
        Private amazonFccRadioFrequencyEmissionCompliancePointOfcontactPhoneField As String
        
        ''' <summary>
        ''' The WFS windows cover 3, 7, 15, 30, 45, 60, 90, 120, 180 and 365 days plus YTD, with
        ''' this date of their own. None of them is linked to the qtySold or qtySoldFBA fields.
        ''' </summary>
        Private qtySoldWFSLastCalculatedOnField As Date
        
        Private qtySoldWFS3Field As Integer
        
        Private qtySoldWFS7Field As Integer
        
        Private qtySoldWFS15Field As Integer
        
        Private qtySoldWFS30Field As Integer
        
        Private qtySoldWFS45Field As Integer
        
        Private qtySoldWFS60Field As Integer
        
        Private qtySoldWFS90Field As Integer
        
        Private qtySoldWFS120Field As Integer
        
        Private qtySoldWFS180Field As Integer
        
        Private qtySoldWFS365Field As Integer
        
        Private qtySoldWFSYTDField As Integer
        
        Private qtySoldInStockDaysWFS3Field As Integer
        
        Private qtySoldInStockDaysWFS7Field As Integer
        
        Private qtySoldInStockDaysWFS15Field As Integer
        
        Private qtySoldInStockDaysWFS30Field As Integer
        
        Private qtySoldInStockDaysWFS45Field As Integer
        
        Private qtySoldInStockDaysWFS60Field As Integer
        
        Private qtySoldInStockDaysWFS90Field As Integer
        
        Private qtySoldInStockDaysWFS120Field As Integer
        
        Private qtySoldInStockDaysWFS180Field As Integer
        
        Private qtySoldInStockDaysWFS365Field As Integer
        
        Private qtySoldInStockDaysWFSYTDField As Integer
        
        Private googleExpressMaxQtyEnabledField As Boolean
        
        Private googleExpressMaxQtyField As Integer
        
        Private googleExpressMaxQtyUseDefaultField As Boolean
        
        Private walmartAPIPriceDiscountOptionField As WalmartAPIPriceDiscountOption
        
        Private disconnectFromInventoryEtsyField As Boolean
        
        Private disconnectFromInventoryReverbField As Boolean
        
        Private backmarketEnabledField As Boolean
        
        Private backmarketProductIDField As String
        
        Private backmarketMerchantSKUField As String
        
        Private backmarketTitleField As String
        
        Private backmarketCategoryField As String
        
        Private backmarketSafetyQtyField As Integer
        
        Private backmarketSafetyQtyUseDefaultField As Boolean
        
        Private backmarketPriceField As Decimal
        
        Private backmarketPriceUseDefaultField As Boolean
        
        Private backmarketConditionField As String
        
        Private backmarketWarrantyLengthField As Integer
        
        Private backmarketMaxQtyEnabledField As Boolean
        
        Private backmarketMaxQtyField As Integer
        
        Private backmarketMaxQtyUseDefaultField As Boolean
        
        Private backmarketListingIDField As String
        
        ''' <summary>
        ''' A second EAN String, apart from eANField. The two can hold different codes for the same
        ''' product.
        ''' </summary>
        Private backmarketEANField As String
        
        Private internalFBAPrepNoteField As String
        
        ''' <summary>
        ''' A Decimal percent. A figure of 120D that includes 20D percent has a net part of 120D /
        ''' (1D + 20D / 100D) = 100D. 120D * 20D / 100D = 24D is the percent applied to 120D itself.
        ''' Whether stored prices include it is not set by this field.
        ''' </summary>
        Private eBayVATPercentField As Decimal
        
        Private eBayVATPercentUseDefaultField As Boolean
        
        Private isDigitalProductField As Boolean
        
        Private isMeltableProductField As Boolean
        
        Private productBullet6Field As String
        
        Private productBullet7Field As String
        
        Private productBullet8Field As String
        
        Private productBullet9Field As String
        
        Private productBullet10Field As String
        
        Private backMarketEnableAutoRepricingField As Boolean
        
        ''' <summary>
        ''' A minimum price separate from backmarketPriceField, and a price below this minimum is
        ''' storable. The backMarket casing here differs from the backmarket fields above, which VB
        ''' treats as the same text.
        ''' </summary>
        Private backMarketMinPriceField As Decimal
        
        Private lightSpeedPOSCategoryIDField As Long
        
        ''' <summary>
        ''' Separate from websiteProductKeywordsField; the two keyword Strings can differ.
        ''' </summary>
        Private searchKeywordsForWebsiteField As String
        
        Private walmartAPIEnableRepricerStrategyField As Boolean
        
        Private walmartAPIRepricerStrategyIDField As Long
        
        ''' <summary>
        ''' The strategy min and max are separate Decimals with no order between them.
        ''' </summary>
        Private walmartAPIRepricerStrategyMinPriceField As Decimal
        
        Private walmartAPIRepricerStrategyMaxPriceField As Decimal
        
        ''' <summary>
        ''' A date apart from aggregateLastDateField and aggregateQtyField. Assigning
        ''' aggregateQtyField does not update it here.
        ''' </summary>
        Private aggregateLastPositiveDateField As Date
        
        Private pVXEnabledField As Boolean
        
        Private pVXMerchantSKUField As String
        
        Private pVXItemGroupField As String
        
        Private pVXHSCodeField As String
        
        Private pVXPriceField As Decimal
        
        Private pVXPriceUseDefaultField As Boolean
        
        ''' <summary>
        ''' A Boolean with no date beside it, unlike exportedForAmazonField and the other
        ''' exportedFor flags that have an On date. The time of export is not stored for this flag
        ''' in this class.
        ''' </summary>
        Private pVXExportedField As Boolean
        
        Private pVXDescriptionField As String
        
        Private pVXDescriptionUseDefaultField As Boolean
        
        ''' <summary>
        ''' Starts at the 0 value of WalmartAPIProductCondition. It is separate from the String
        ''' condition fields such as tangaConditionField and from the other condition enums.
        ''' </summary>
        Private walmartAPIConditionField As WalmartAPIProductCondition
        
        ''' <summary>
        ''' A Boolean, False on a new instance. It is independent of
        ''' walmartAPIShippingTemplateIDField and walmartAPITwoDayShippingTemplateIDField.
        ''' </summary>
        Private walmartAPIEnableSimplifiedShippingSettingsField As Boolean
    End Class
    
End Namespace
