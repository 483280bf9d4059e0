Option Strict On
Option Explicit On


Namespace POServices
    
    Partial Public Class Product
        
        '''<remarks/>
        Public Property BDC_ShippingTwoDays() As Decimal
            Get
                ' Every accessor in this class reads or writes one backing field with no
                ' validation, conversion or side effect, so any value a caller or the service
                ' supplies is kept exactly as given.
                Return Me.bDC_ShippingTwoDaysField
            End Get
            Set
                ' Any Decimal is accepted, including zero and negatives. A charge left unassigned
                ' reads back as 0, the same as a charge deliberately set to 0.
                Me.bDC_ShippingTwoDaysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_ShippingOneDayIsFree() As Boolean
            Get
                ' The free-shipping flags are stored apart from the shipping charges. Setting one
                ' to True does not clear or change any charge field on this object.
                Return Me.bDC_ShippingOneDayIsFreeField
            End Get
            Set
                ' No one-day shipping charge property sits beside this flag in this class, so the
                ' flag has no charge field to pair with here; its getter returns only its own
                ' Boolean.
                Me.bDC_ShippingOneDayIsFreeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_ShippingTwoDaysIsFree() As Boolean
            Get
                ' The two-day flag and BDC_ShippingTwoDays can hold values at the same time, for
                ' example True beside a charge of 12.50, and both read back exactly as they were
                ' set.
                Return Me.bDC_ShippingTwoDaysIsFreeField
            End Get
            Set
                ' Writing False back leaves BDC_ShippingTwoDays untouched, so whatever charge was
                ' stored before the flag turned True is still there after it turns False again.
                Me.bDC_ShippingTwoDaysIsFreeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AggregateQty() As Integer
            Get
                ' Any Integer is accepted, including negatives; no upper or lower bound is applied
                ' here.
                Return Me.aggregateQtyField
            End Get
            Set
                ' With Visual Basic's default overflow checking, a caller's sum past 2,147,483,647
                ' throws OverflowException before this setter runs, so a wrapped-around total does
                ' not reach the field that way.
                Me.aggregateQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoLastUpdatedOn() As Date
            Get
                ' Date is a value type and cannot hold Nothing, so an unassigned value reads back
                ' as Date.MinValue.
                Return Me.magentoLastUpdatedOnField
            End Get
            Set
                ' A Date carries its Kind (Local, Utc or Unspecified) along with its ticks, and
                ' nothing here converts between them, so one instant set once as local time and
                ' once as UTC reads back as two different values.
                Me.magentoLastUpdatedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseMapPriceForWebsite() As Boolean
            Get
                ' The getter returns this flag alone and never reads MAPPrice, so True here says
                ' nothing about whether a MAP price has been filled in.
                Return Me.useMapPriceForWebsiteField
            End Get
            Set
                ' A Boolean has only two states, so a flag that was never chosen cannot be told
                ' apart from one set to False on purpose.
                Me.useMapPriceForWebsiteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DealerNet() As Decimal
            Get
                ' Decimal keeps amounts in base ten, so 0.1 + 0.2 gives exactly 0.3, where Double
                ' would not. Comparisons and sums of prices therefore hold to the cent.
                Return Me.dealerNetField
            End Get
            Set
                ' Decimal also keeps scale: 10.50 reads back with two decimal places and formats
                ' as "10.50", while 10.5 formats as "10.5", even though the two compare equal.
                Me.dealerNetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DealerDiscount() As Decimal
            Get
                ' DealerNet is not worked out from this discount, nor this discount from
                ' DealerNet; setting DealerDiscount to 5 leaves DealerNet exactly as it was.
                Return Me.dealerDiscountField
            End Get
            Set
                ' The value is not rounded to two places on the way in, so 4.125 is kept as 4.125
                ' and any rounding is up to the code that uses it.
                Me.dealerDiscountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DealerDiscountFromDate() As Date
            Get
                ' Nothing here checks that DealerDiscountFromDate is on or before
                ' DealerDiscountToDate; a reversed range is stored as given.
                Return Me.dealerDiscountFromDateField
            End Get
            Set
                ' The time of day is stored as part of the Date, so two From values on the same
                ' calendar day but at different hours are different values and compare unequal.
                Me.dealerDiscountFromDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DealerDiscountToDate() As Date
            Get
                ' The getter returns the field directly with no adjustment, such as moving the
                ' value to the end of its day.
                Return Me.dealerDiscountToDateField
            End Get
            Set
                ' Date.MaxValue is accepted like any other Date; no upper limit on the end of the
                ' span is applied here.
                Me.dealerDiscountToDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DealerDiscountVendorID() As Integer
            Get
                ' An unassigned vendor ID reads back as 0.
                Return Me.dealerDiscountVendorIDField
            End Get
            Set
                ' Nothing links this ID to ClientID or Purchaser; each of those Integers is held
                ' in its own field and set on its own.
                Me.dealerDiscountVendorIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CoOp() As Decimal
            Get
                ' CoOp is held apart from DealerNet and DealerDiscount; no sum or difference of
                ' these amounts is stored or computed in this class.
                Return Me.coOpField
            End Get
            Set
                ' Setting CoOp changes no other price field, so a caller that wants a net figure
                ' that includes it has to compute that itself.
                Me.coOpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FulfillmentLatencyForAmazonUseDefault() As Boolean
            Get
                ' This flag and FulfillmentLatencyForAmazon are separate fields; setting one does
                ' not change the other.
                Return Me.fulfillmentLatencyForAmazonUseDefaultField
            End Get
            Set
                ' Because FulfillmentLatencyForAmazon keeps its number while this flag is True,
                ' setting the flag back to False brings the earlier number back into use
                ' unchanged.
                Me.fulfillmentLatencyForAmazonUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingRuleID() As Integer
            Get
                ' Nothing here checks that the ID matches any shipping rule; 0 and negative IDs
                ' are held like any other Integer.
                Return Me.shippingRuleIDField
            End Get
            Set
                ' Changing the rule ID does not touch ShippingMethod, ShippingCarrier or any
                ' shipping charge on this object.
                Me.shippingRuleIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireSerialNumberScanWhileShipping() As Boolean
            Get
                ' This flag is separate from IsSubComponentScanRequired; either can be True while
                ' the other is False.
                Return Me.requireSerialNumberScanWhileShippingField
            End Get
            Set
                ' Setting the serial-number flag does not set RequireShipperToInputInformation or
                ' any other shipper flag.
                Me.requireSerialNumberScanWhileShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireTransparencySticker() As Boolean
            Get
                ' The sticker flag is a single Boolean with no matching count or label field in
                ' this class.
                Return Me.requireTransparencyStickerField
            End Get
            Set
                ' Setting this flag leaves AmazonLabelRequired as it was; the two are different
                ' fields.
                Me.requireTransparencyStickerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockShortName() As String
            Get
                ' The getter can return Nothing, so a caller that reads .Length on the result
                ' without checking first can throw NullReferenceException.
                Return Me.overStockShortNameField
            End Get
            Set
                ' Nothing and "" are kept as two different values. In Visual Basic, s = "" is True
                ' for both, while s Is Nothing tells them apart.
                Me.overStockShortNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockMSRPSalesLocation() As String
            Get
                ' The sales location is free text; it is not held as an enum, so no fixed list of
                ' allowed values applies.
                Return Me.overStockMSRPSalesLocationField
            End Get
            Set
                ' Leading and trailing spaces are kept, since the setter does not trim.
                Me.overStockMSRPSalesLocationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockStreetPrice() As Decimal
            Get
                ' OverStockStreetPrice, OverStockSuggestedSellingPrice and OverStockPrice are
                ' three separate Decimals, and nothing here keeps one above or below another.
                Return Me.overStockStreetPriceField
            End Get
            Set
                ' Setting the street price does not change OverStockPrice, so a caller that wants
                ' them to match must set both.
                Me.overStockStreetPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSuggestedSellingPrice() As Decimal
            Get
                ' The suggested price is not copied into OverStockPrice or any other channel price
                ' when it changes.
                Return Me.overStockSuggestedSellingPriceField
            End Get
            Set
                ' A suggested price lower than OverStockCost is accepted; the two are never
                ' compared here.
                Me.overStockSuggestedSellingPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSourceZipCode() As String
            Get
                ' Held as a String, so leading zeros and any non-digit characters are kept. An
                ' Integer would turn "02134" into 2134.
                Return Me.overStockSourceZipCodeField
            End Get
            Set
                ' Surrounding spaces are kept too, so " 12345" and "12345" are stored as different
                ' values.
                Me.overStockSourceZipCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockCondition() As String
            Get
                ' The text keeps its case. Under Visual Basic's default Option Compare Binary,
                ' "New" = "new" is False, so callers that compare conditions must decide how to
                ' treat case.
                Return Me.overStockConditionField
            End Get
            Set
                ' The condition is a String, not an enum, so any spelling is accepted and stored.
                Me.overStockConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockCost() As Decimal
            Get
                ' OverStockCost and OverStockCostNew are independent Decimals; setting one leaves
                ' the other as it was.
                Return Me.overStockCostField
            End Get
            Set
                ' The cost is not checked against OverStockPrice, so a cost above the price is
                ' kept.
                Me.overStockCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockCostNew() As Decimal
            Get
                ' Nothing here compares this value with OverStockCost, so either one may be the
                ' larger.
                Return Me.overStockCostNewField
            End Get
            Set
                ' Setting OverStockCostNew does not change OverStockCost.
                Me.overStockCostNewField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockWarrantyProvider() As String
            Get
                ' Provider, description, phone number and length are four separate strings; a
                ' provider can be set while the other three are still Nothing.
                Return Me.overStockWarrantyProviderField
            End Get
            Set
                ' Setting a provider does not fill in or clear any other warranty field.
                Me.overStockWarrantyProviderField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockWarrantyDescription() As String
            Get
                ' The description is held as given, including any line breaks or markup it
                ' contains.
                Return Me.overStockWarrantyDescriptionField
            End Get
            Set
                ' An empty string is accepted and stored as "", which is distinct from Nothing.
                Me.overStockWarrantyDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockWarrantyContactPhoneNumber() As String
            Get
                ' A String keeps formatting such as spaces, dashes and a leading plus sign, which
                ' a numeric type would drop.
                Return Me.overStockWarrantyContactPhoneNumberField
            End Get
            Set
                ' No format check is made, so an empty string or one that contains letters is
                ' accepted as a phone number.
                Me.overStockWarrantyContactPhoneNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockWarrantyLength() As String
            Get
                ' Free text that this class never parses; any string, or Nothing, is accepted.
                Return Me.overStockWarrantyLengthField
            End Get
            Set
                ' A value such as "2 years" stays text; a caller that needs a number must parse it
                ' and handle a failed parse.
                Me.overStockWarrantyLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSpecificationsMaterials() As String
            Get
                ' Materials are held as one string, not a list; any commas or other separators
                ' inside it are just characters.
                Return Me.overStockSpecificationsMaterialsField
            End Get
            Set
                ' The setter does not split, join or trim the text.
                Me.overStockSpecificationsMaterialsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockShipMode() As String
            Get
                ' OverStockShipMode is a separate field from ShippingMethod, and setting one does
                ' not change the other.
                Return Me.overStockShipModeField
            End Get
            Set
                ' Any string is accepted, since the ship mode is not restricted to an enum.
                Me.overStockShipModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockFulfillmentTime() As String
            Get
                ' This is a String, unlike the Integer FulfillmentLatencyForAmazon, so no numeric
                ' range or unit applies to it.
                Return Me.overStockFulfillmentTimeField
            End Get
            Set
                ' Setting this text does not update FulfillmentLatencyForAmazon or
                ' BDC_LeadTimeToShip.
                Me.overStockFulfillmentTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockCarrier() As String
            Get
                ' OverStockCarrier and ShippingCarrier are separate strings and may hold different
                ' carriers at the same time.
                Return Me.overStockCarrierField
            End Get
            Set
                ' Any carrier text, or Nothing, is stored as given.
                Me.overStockCarrierField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockExpeditable() As Boolean
            Get
                ' The getter returns only this flag; it does not look at any shipping charge or at
                ' FreeShipping.
                Return Me.overStockExpeditableField
            End Get
            Set
                ' Setting OverStockExpeditable does not change OverStockShipMode or
                ' OverStockCarrier.
                Me.overStockExpeditableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockAssemblyRequired() As Boolean
            Get
                ' Each OverStock flag has its own field, so setting this one leaves
                ' OverStockExpeditable and OverStockSellInternationally as they were.
                Return Me.overStockAssemblyRequiredField
            End Get
            Set
                ' A Boolean cannot record "unknown", so a product whose assembly need has not been
                ' decided reads the same as one that needs none.
                Me.overStockAssemblyRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSellInternationally() As Boolean
            Get
                ' This flag and ShippingDomesticOnly are separate fields; both True at once is
                ' accepted.
                Return Me.overStockSellInternationallyField
            End Get
            Set
                ' Setting the flag does not change ExcludeShippingToLocations.
                Me.overStockSellInternationallyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CommissionPercentage() As Decimal
            Get
                ' Stored apart from Commission, which is a String. The two are never kept in step
                ' here.
                Return Me.commissionPercentageField
            End Get
            Set
                ' The number is kept with no scaling, so 12.5 reads back as 12.5, not as 0.125.
                Me.commissionPercentageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsFixedInventoryQtyUseDefault() As Boolean
            Get
                ' The UseDefault, Enabled and quantity fields for each channel are three
                ' independent values. A combination such as Enabled False with a quantity of 25 is
                ' accepted and kept.
                Return Me.searsFixedInventoryQtyUseDefaultField
            End Get
            Set
                ' Setting UseDefault to True leaves SearsFixedInventoryQty and
                ' SearsFixedInventoryQtyEnabled exactly as they were.
                Me.searsFixedInventoryQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsFixedInventoryQtyEnabled() As Boolean
            Get
                ' Reading this flag never looks at SearsFixedInventoryQty; the getter returns its
                ' own field only.
                Return Me.searsFixedInventoryQtyEnabledField
            End Get
            Set
                ' Turning the flag off keeps the quantity, so turning it on again brings back the
                ' earlier quantity.
                Me.searsFixedInventoryQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsFixedInventoryQty() As Integer
            Get
                ' The fixed quantity is separate from SearsSafetyQuantity, and no difference
                ' between the two is computed here.
                Return Me.searsFixedInventoryQtyField
            End Get
            Set
                ' Any Integer is accepted, including zero and negatives.
                Me.searsFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotcomFixedInventoryQtyUseDefault() As Boolean
            Get
                ' Same three-field pattern as the Sears settings. No field here overrides or
                ' clears another.
                Return Me.buyDotcomFixedInventoryQtyUseDefaultField
            End Get
            Set
                ' The prefix here is BuyDotcom, while the safety and price properties use
                ' BuyDotCom. Visual Basic code binds names without regard to case, but a
                ' reflection lookup by name is case-sensitive by default.
                Me.buyDotcomFixedInventoryQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotcomFixedInventoryQtyEnabled() As Boolean
            Get
                ' The getter returns only this flag and does not look at
                ' BuyDotcomFixedInventoryQtyUseDefault.
                Return Me.buyDotcomFixedInventoryQtyEnabledField
            End Get
            Set
                ' Turning this flag off keeps BuyDotcomFixedInventoryQty, so turning it back on
                ' restores the earlier quantity.
                Me.buyDotcomFixedInventoryQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotcomFixedInventoryQty() As Integer
            Get
                ' The fixed quantity is returned as stored, whatever the two BuyDotcom flags hold.
                Return Me.buyDotcomFixedInventoryQtyField
            End Get
            Set
                ' This quantity is separate from BuyDotComSafetyQuantity; setting one does not
                ' change the other.
                Me.buyDotcomFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockFixedInventoryQtyUseDefault() As Boolean
            Get
                ' Same three-field pattern. OverStockSafetyQuantity and its UseDefault flag are
                ' separate from these as well.
                Return Me.overStockFixedInventoryQtyUseDefaultField
            End Get
            Set
                ' The OverStock fixed-quantity UseDefault flag is also separate from
                ' OverStockUseDefaultPrice.
                Me.overStockFixedInventoryQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockFixedInventoryQtyEnabled() As Boolean
            Get
                ' Reading this flag does not consult OverStockEnabled, so the fixed quantity can
                ' be enabled while the channel flag is False.
                Return Me.overStockFixedInventoryQtyEnabledField
            End Get
            Set
                ' Setting Enabled to True does not check that OverStockFixedInventoryQty is above
                ' 0.
                Me.overStockFixedInventoryQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockFixedInventoryQty() As Integer
            Get
                ' The quantity is returned as stored, whatever the two OverStock fixed-quantity
                ' flags hold.
                Return Me.overStockFixedInventoryQtyField
            End Get
            Set
                ' OverStockFixedInventoryQty and OverStockSafetyQuantity are separate Integers; no
                ' difference between them is computed here.
                Me.overStockFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComFixedInventoryQtyUseDefault() As Boolean
            Get
                ' Same three-field pattern. NewEggDotComSafetyQuantity and its UseDefault flag are
                ' separate again.
                Return Me.newEggDotComFixedInventoryQtyUseDefaultField
            End Get
            Set
                ' Setting UseDefault does not change NewEggDotComPriceUseDefault or
                ' NewEggDotComSafetyQuantityUseDefault.
                Me.newEggDotComFixedInventoryQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComFixedInventoryQtyEnabled() As Boolean
            Get
                ' The fixed-quantity flag is separate from NewEggDotComEnabled, so it can be True
                ' while the channel flag is False.
                Return Me.newEggDotComFixedInventoryQtyEnabledField
            End Get
            Set
                ' Setting this flag leaves NewEggDotComFixedInventoryQty as it was.
                Me.newEggDotComFixedInventoryQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComFixedInventoryQty() As Integer
            Get
                ' The quantity is returned as stored, whatever the two NewEggDotCom fixed-quantity
                ' flags hold.
                Return Me.newEggDotComFixedInventoryQtyField
            End Get
            Set
                ' This NewEggDotCom quantity is separate from both NewEggDotComSafetyQuantity and
                ' NewEggSafetyQuantity.
                Me.newEggDotComFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBayCatalogEntryValue() As String
            Get
                ' May be Nothing. The value and eBayCatalogEntryType are set separately, and no
                ' check ties one to the other.
                Return Me.eBayCatalogEntryValueField
            End Get
            Set
                ' An empty string and Nothing are both accepted and are kept apart from each
                ' other.
                Me.eBayCatalogEntryValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBayCatalogEntryType() As eBayCatalogEntryTypeType
            Get
                ' An unassigned enum reads back as the member whose underlying value is 0.
                Return Me.eBayCatalogEntryTypeField
            End Get
            Set
                ' Visual Basic lets a caller store an Integer cast to the enum even when no named
                ' member has that value, for example CType(99, eBayCatalogEntryTypeType); the
                ' setter keeps it unchanged.
                Me.eBayCatalogEntryTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumBuyerPolicyViolations_Enabled() As Boolean
            Get
                ' Each eBay buyer-requirement Enabled flag is stored apart from its count, score
                ' or period. A count is kept even while its flag is False.
                Return Me.eBayBuyerReq_MaximumBuyerPolicyViolations_EnabledField
            End Get
            Set
                ' Setting this flag does not change
                ' EBayBuyerReq_MaximumBuyerPolicyViolations_Count or its Period.
                Me.eBayBuyerReq_MaximumBuyerPolicyViolations_EnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumItemRequirements_Enabled() As Boolean
            Get
                ' The item-requirements flag, its own FeedbackScore flag, the count and the score
                ' are four separate fields.
                Return Me.eBayBuyerReq_MaximumItemRequirements_EnabledField
            End Get
            Set
                ' Turning this flag off leaves EBayBuyerReq_MaximumItemRequirements_Count in
                ' place.
                Me.eBayBuyerReq_MaximumItemRequirements_EnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumItemRequirements_FeedbackScore_Enabled() As Boolean
            Get
                ' This nested flag is returned on its own and is not combined with
                ' EBayBuyerReq_MaximumItemRequirements_Enabled.
                Return Me.eBayBuyerReq_MaximumItemRequirements_FeedbackScore_EnabledField
            End Get
            Set
                ' The nested flag can be True while EBayBuyerReq_MaximumItemRequirements_Enabled
                ' is False; nothing here ties the two together.
                Me.eBayBuyerReq_MaximumItemRequirements_FeedbackScore_EnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumUnpaidItemStrikesInfo_Enabled() As Boolean
            Get
                ' The unpaid-strikes flag is separate from its count and period, and reading it
                ' never looks at either.
                Return Me.eBayBuyerReq_MaximumUnpaidItemStrikesInfo_EnabledField
            End Get
            Set
                ' Turning the flag on does not check that a count or a period has been set.
                Me.eBayBuyerReq_MaximumUnpaidItemStrikesInfo_EnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MinimumFeedbackScore_Enabled() As Boolean
            Get
                ' This flag is separate from EBayBuyerReq_ZeroFeedbackScore as well as from the
                ' minimum score itself.
                Return Me.eBayBuyerReq_MinimumFeedbackScore_EnabledField
            End Get
            Set
                ' Setting this flag leaves EBayBuyerReq_MinimumFeedbackScore as it was.
                Me.eBayBuyerReq_MinimumFeedbackScore_EnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeInCMFeed() As Boolean
            Get
                ' IncludeInCMFeed has no paired date or quantity field in this class.
                Return Me.includeInCMFeedField
            End Get
            Set
                ' Setting this flag does not change any Exported flag or date.
                Me.includeInCMFeedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonPriceUpdateRequired() As Boolean
            Get
                ' This flag and EnableAmazonPriceUpdate are separate fields; either one can be
                ' True alone.
                Return Me.amazonPriceUpdateRequiredField
            End Get
            Set
                ' Setting the flag does not stamp AmazonBotPriceDate or any other date.
                Me.amazonPriceUpdateRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SalePrice() As Decimal
            Get
                ' SalePrice is independent of PromotionPrice and of each channel's price.
                Return Me.salePriceField
            End Get
            Set
                ' Setting SalePrice changes none of the other price fields, so a caller that wants
                ' them to match must set each one.
                Me.salePriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClientID() As Integer
            Get
                ' The ID is returned as stored, with no lookup behind it.
                Return Me.clientIDField
            End Get
            Set
                ' ClientID is an Integer, and nothing here checks it against any list of clients.
                Me.clientIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_AllowOverride() As Boolean
            Get
                ' AllowOverride is one Boolean among the EBayBuyerReq fields and is not combined
                ' with any of them here.
                Return Me.eBayBuyerReq_AllowOverrideField
            End Get
            Set
                ' Setting AllowOverride does not change any of the other EBayBuyerReq fields.
                Me.eBayBuyerReq_AllowOverrideField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_LinkedPayPalAccount() As Boolean
            Get
                ' The linked-account flag is separate from
                ' EBayBuyerReq_VerifiedUserRequirements_VerifiedUser.
                Return Me.eBayBuyerReq_LinkedPayPalAccountField
            End Get
            Set
                ' Setting this flag leaves every other buyer-requirement field as it was.
                Me.eBayBuyerReq_LinkedPayPalAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumBuyerPolicyViolations_Count() As Integer
            Get
                ' Any Integer is accepted, including zero and negatives.
                Return Me.eBayBuyerReq_MaximumBuyerPolicyViolations_CountField
            End Get
            Set
                ' A count of 0 is stored like any other value, and the class gives it no special
                ' meaning.
                Me.eBayBuyerReq_MaximumBuyerPolicyViolations_CountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumBuyerPolicyViolations_Period() As PeriodCodeType
            Get
                ' An unassigned enum reads back as the member whose underlying value is 0, which
                ' is not necessarily a meaningful period.
                Return Me.eBayBuyerReq_MaximumBuyerPolicyViolations_PeriodField
            End Get
            Set
                ' Like the other enum properties, any Integer cast to PeriodCodeType is kept,
                ' including values that match no named member.
                Me.eBayBuyerReq_MaximumBuyerPolicyViolations_PeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumItemRequirements_Count() As Integer
            Get
                ' The count is returned as stored, whatever
                ' EBayBuyerReq_MaximumItemRequirements_Enabled holds.
                Return Me.eBayBuyerReq_MaximumItemRequirements_CountField
            End Get
            Set
                ' Setting the count does not turn on EBayBuyerReq_MaximumItemRequirements_Enabled.
                Me.eBayBuyerReq_MaximumItemRequirements_CountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumItemRequirements_FeedbackScore() As Integer
            Get
                ' The score is returned whether or not its FeedbackScore_Enabled flag is True.
                Return Me.eBayBuyerReq_MaximumItemRequirements_FeedbackScoreField
            End Get
            Set
                ' Negative feedback scores are accepted, since no minimum is applied here.
                Me.eBayBuyerReq_MaximumItemRequirements_FeedbackScoreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumUnpaidItemStrikesInfo_Count() As Integer
            Get
                ' The count is kept apart from its flag and from its period.
                Return Me.eBayBuyerReq_MaximumUnpaidItemStrikesInfo_CountField
            End Get
            Set
                ' Setting a count does not set EBayBuyerReq_MaximumUnpaidItemStrikesInfo_Period,
                ' which keeps whatever value it held.
                Me.eBayBuyerReq_MaximumUnpaidItemStrikesInfo_CountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MaximumUnpaidItemStrikesInfo_Period() As PeriodCodeType
            Get
                ' The period is returned as stored, even when the matching Enabled flag is False.
                Return Me.eBayBuyerReq_MaximumUnpaidItemStrikesInfo_PeriodField
            End Get
            Set
                ' This period is a separate field from
                ' EBayBuyerReq_MaximumBuyerPolicyViolations_Period, so the two can hold different
                ' values.
                Me.eBayBuyerReq_MaximumUnpaidItemStrikesInfo_PeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_MinimumFeedbackScore() As Integer
            Get
                ' The minimum score is returned whether or not
                ' EBayBuyerReq_MinimumFeedbackScore_Enabled is True.
                Return Me.eBayBuyerReq_MinimumFeedbackScoreField
            End Get
            Set
                ' EBayBuyerReq_MinimumFeedbackScore and EBayBuyerReq_ZeroFeedbackScore are stored
                ' apart, so a minimum of 5 can sit beside ZeroFeedbackScore set to True.
                Me.eBayBuyerReq_MinimumFeedbackScoreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_ShipToRegistrationCountry() As Boolean
            Get
                ' The flag stands alone; no country value is held with it in this class.
                Return Me.eBayBuyerReq_ShipToRegistrationCountryField
            End Get
            Set
                ' Setting this flag does not change ExcludeShippingToLocations or
                ' ShippingDomesticOnly.
                Me.eBayBuyerReq_ShipToRegistrationCountryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_VerifiedUserRequirements_FeedbackScore() As Integer
            Get
                ' The score is returned whether the VerifiedUser flag is True or False.
                Return Me.eBayBuyerReq_VerifiedUserRequirements_FeedbackScoreField
            End Get
            Set
                ' This score and EBayBuyerReq_VerifiedUserRequirements_VerifiedUser are separate
                ' fields; setting the score does not set the flag.
                Me.eBayBuyerReq_VerifiedUserRequirements_FeedbackScoreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_VerifiedUserRequirements_VerifiedUser() As Boolean
            Get
                ' The getter returns only this flag and does not read the matching score.
                Return Me.eBayBuyerReq_VerifiedUserRequirements_VerifiedUserField
            End Get
            Set
                ' Setting the flag leaves EBayBuyerReq_VerifiedUserRequirements_FeedbackScore as
                ' it was.
                Me.eBayBuyerReq_VerifiedUserRequirements_VerifiedUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayBuyerReq_ZeroFeedbackScore() As Boolean
            Get
                ' The zero-feedback flag is returned on its own and not combined with the
                ' minimum-score fields.
                Return Me.eBayBuyerReq_ZeroFeedbackScoreField
            End Get
            Set
                ' Setting this flag does not change EBayBuyerReq_MinimumFeedbackScore.
                Me.eBayBuyerReq_ZeroFeedbackScoreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonReleaseDate() As Date
            Get
                ' This date and AmazonReleaseDateEnabled are independent. The date is kept
                ' whatever the flag holds.
                Return Me.amazonReleaseDateField
            End Get
            Set
                ' The Date is kept as given, with its time of day and Kind included.
                Me.amazonReleaseDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonReleaseDateEnabled() As Boolean
            Get
                ' The getter returns only the flag, not the date.
                Return Me.amazonReleaseDateEnabledField
            End Get
            Set
                ' Turning the flag off leaves AmazonReleaseDate in place, so turning it on again
                ' brings back the earlier date.
                Me.amazonReleaseDateEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyPerPalet() As Integer
            Get
                ' Zero and negative values are accepted, so a caller dividing by this value must
                ' check for zero first.
                Return Me.qtyPerPaletField
            End Get
            Set
                ' For example, with 100 units and QtyPerPalet set to 24, 100 \ 24 gives 4 full
                ' pallets. With 0, the integer operator \ throws DivideByZeroException, while /
                ' gives a Double infinity instead.
                Me.qtyPerPaletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingMethod() As String
            Get
                ' The shipping method is free text, not an enum.
                Return Me.shippingMethodField
            End Get
            Set
                ' Setting ShippingMethod does not change ShippingRuleID or ShippingCarrier.
                Me.shippingMethodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingCarrier() As String
            Get
                ' The carrier is returned as stored and may be Nothing.
                Return Me.shippingCarrierField
            End Get
            Set
                ' ShippingCarrier is kept apart from OverStockCarrier; setting one leaves the
                ' other as it was.
                Me.shippingCarrierField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MAPPrice() As Decimal
            Get
                ' MAPPrice and UseMapPriceForWebsite are independent fields; setting the flag does
                ' not copy or check this price.
                Return Me.mAPPriceField
            End Get
            Set
                ' The price is kept as given; nothing here compares it with SalePrice or
                ' DealerNet.
                Me.mAPPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GiftMessageAllowed() As Boolean
            Get
                ' The getter returns only this flag; no gift-message text field sits beside it in
                ' this class.
                Return Me.giftMessageAllowedField
            End Get
            Set
                ' Setting this flag does not change any shipping field.
                Me.giftMessageAllowedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SpecialFeatures1() As String
            Get
                ' Each special-features string is returned as stored and may be Nothing.
                Return Me.specialFeatures1Field
            End Get
            Set
                ' SpecialFeatures1 to 3 are three separate strings, not an array, so clearing
                ' SpecialFeatures2 does not move SpecialFeatures3 up into its place.
                Me.specialFeatures1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SpecialFeatures2() As String
            Get
                ' SpecialFeatures2 can hold text while SpecialFeatures1 is Nothing.
                Return Me.specialFeatures2Field
            End Get
            Set
                ' Setting this string leaves the other two SpecialFeatures fields as they were.
                Me.specialFeatures2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SpecialFeatures3() As String
            Get
                ' The third string is returned as stored, with no joining to the first two.
                Return Me.specialFeatures3Field
            End Get
            Set
                ' Any text, or Nothing, is accepted.
                Me.specialFeatures3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FulfillmentLatencyForAmazon() As Integer
            Get
                ' An unassigned value reads back as 0, the same as an explicit zero.
                Return Me.fulfillmentLatencyForAmazonField
            End Get
            Set
                ' Negative values are accepted, since no range is applied to the latency here.
                Me.fulfillmentLatencyForAmazonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonLabelUnits() As Integer
            Get
                ' The unit count is returned as stored, whatever AmazonLabelRequired holds.
                Return Me.amazonLabelUnitsField
            End Get
            Set
                ' AmazonLabelUnits accepts 0 and negatives; it is a separate field from
                ' AmazonLabelRequired.
                Me.amazonLabelUnitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonLabelFormat() As AmazonLabelFormatType
            Get
                ' The format is returned as stored and may be a value that matches no named
                ' member.
                Return Me.amazonLabelFormatField
            End Get
            Set
                ' Any Integer cast to AmazonLabelFormatType is kept.
                Me.amazonLabelFormatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonLabelRequired() As Boolean
            Get
                ' The flag is returned on its own, not worked out from the units or the format.
                Return Me.amazonLabelRequiredField
            End Get
            Set
                ' AmazonLabelRequired is separate from AmazonLabelUnits and AmazonLabelFormat, and
                ' setting it to True fills in neither of them.
                Me.amazonLabelRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DefaultKitParentProductID() As String
            Get
                ' The ID is returned as text and may be Nothing.
                Return Me.defaultKitParentProductIDField
            End Get
            Set
                ' Held as a String, so "007" keeps its leading zeros; nothing here checks that it
                ' names an existing product.
                Me.defaultKitParentProductIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryMaxQtyForAmazon() As Integer
            Get
                ' The cap and InventoryMaxQtyForAmazonEnabled are separate. A cap is kept even
                ' while the flag is False.
                Return Me.inventoryMaxQtyForAmazonField
            End Get
            Set
                ' Setting the cap does not set InventoryMaxQtyForAmazonEnabled.
                Me.inventoryMaxQtyForAmazonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryMaxQtyForAmazonEnabled() As Boolean
            Get
                ' The getter returns only the flag and never reads the cap.
                Return Me.inventoryMaxQtyForAmazonEnabledField
            End Get
            Set
                ' Turning this flag on does not check that InventoryMaxQtyForAmazon is above 0.
                Me.inventoryMaxQtyForAmazonEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExcludeShippingToLocations() As String()
            Get
                ' The getter returns the stored array itself, not a copy, so changing its elements
                ' changes this product's data. The array may be Nothing or empty, and callers must
                ' handle both.
                Return Me.excludeShippingToLocationsField
            End Get
            Set
                ' The setter keeps the caller's array reference. Later changes the caller makes to
                ' that array show up here.
                Me.excludeShippingToLocationsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_ShippingExpedited() As Decimal
            Get
                ' The expedited charge is returned as stored.
                Return Me.bDC_ShippingExpeditedField
            End Get
            Set
                ' BDC_ShippingStandard, BDC_ShippingTwoDays and BDC_ShippingExpedited are
                ' independent Decimals, and nothing keeps Expedited above Standard.
                Me.bDC_ShippingExpeditedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_ShippingStandard() As Decimal
            Get
                ' The standard charge is returned whatever FreeShipping holds.
                Return Me.bDC_ShippingStandardField
            End Get
            Set
                ' Setting the standard charge leaves the two-day and expedited charges as they
                ' were.
                Me.bDC_ShippingStandardField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_LeadTimeToShip() As Integer
            Get
                ' The lead time is returned as stored, with no unit conversion.
                Return Me.bDC_LeadTimeToShipField
            End Get
            Set
                ' Negative and zero lead times are accepted.
                Me.bDC_LeadTimeToShipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PricesConvertedToCurrency() As CurrencyCodeType1
            Get
                ' The currency, IsPricesConverted and PricesLastConvertedOn are three independent
                ' fields. The currency always holds some enum value, even while IsPricesConverted
                ' is False.
                Return Me.pricesConvertedToCurrencyField
            End Get
            Set
                ' Any Integer cast to CurrencyCodeType1 is kept, including values that match no
                ' named member.
                Me.pricesConvertedToCurrencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsPricesConverted() As Boolean
            Get
                ' The flag is returned on its own and is not worked out from the currency or the
                ' date.
                Return Me.isPricesConvertedField
            End Get
            Set
                ' Setting this flag does not stamp PricesLastConvertedOn.
                Me.isPricesConvertedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PricesLastConvertedOn() As Date
            Get
                ' The date is returned as stored, whatever IsPricesConverted holds.
                Return Me.pricesLastConvertedOnField
            End Get
            Set
                ' The Date is kept as given, including its time of day and Kind.
                Me.pricesLastConvertedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryAuditDate() As Date
            Get
                ' The audit date is returned as stored, with no link to any quantity field.
                Return Me.inventoryAuditDateField
            End Get
            Set
                ' Setting the audit date changes no stock count.
                Me.inventoryAuditDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotComCategoryID() As String
            Get
                ' The category ID is text, so leading zeros and letters are kept.
                Return Me.buyDotComCategoryIDField
            End Get
            Set
                ' Nothing here checks that the ID names a real category.
                Me.buyDotComCategoryIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstimatedPostingFeeForEBay() As Decimal
            Get
                ' The fee is an estimate held as a Decimal and is not derived from any price here.
                Return Me.estimatedPostingFeeForEBayField
            End Get
            Set
                ' Setting the fee does not change SalePrice or any eBay field.
                Me.estimatedPostingFeeForEBayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageQty() As Integer
            Get
                ' Zero is accepted, so a caller dividing by PackageQty must check for zero first.
                Return Me.packageQtyField
            End Get
            Set
                ' PackageQty, NumberOfItems, QtyPerCase and QtyPerPalet are four separate counts,
                ' and none is worked out from another.
                Me.packageQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfItems() As Integer
            Get
                ' Zero is accepted, so a caller dividing by NumberOfItems must check for zero
                ' first.
                Return Me.numberOfItemsField
            End Get
            Set
                ' For example, 12 \ 4 gives 3 when NumberOfItems is 4, but the same division with
                ' 0 throws DivideByZeroException.
                Me.numberOfItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsSubComponentScanRequired() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.isSubComponentScanRequiredField
            End Get
            Set
                ' Setting this flag leaves RequireSerialNumberScanWhileShipping as it was.
                Me.isSubComponentScanRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurrentFixedPriceListingID() As String
            Get
                ' The listing ID is returned as text and may be Nothing.
                Return Me.currentFixedPriceListingIDField
            End Get
            Set
                ' Held as a String, so IDs longer than any Integer can hold are kept whole.
                Me.currentFixedPriceListingIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonTaxCode() As String
            Get
                ' The tax code is returned as stored.
                Return Me.amazonTaxCodeField
            End Get
            Set
                ' No format check is made on the tax code.
                Me.amazonTaxCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Approved() As Boolean
            Get
                ' The getter returns the flag with no check of other fields.
                Return Me.approvedField
            End Get
            Set
                ' Setting Approved changes no other field on this object.
                Me.approvedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OnOrder() As Integer
            Get
                ' Any Integer is accepted, including negatives; nothing ties it to ReOrderQty or
                ' other stock fields.
                Return Me.onOrderField
            End Get
            Set
                Me.onOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Purchaser() As Integer
            Get
                ' The purchaser is an Integer, returned as stored.
                Return Me.purchaserField
            End Get
            Set
                ' Nothing here checks that the value names a real purchaser.
                Me.purchaserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonFixedInventoryQty() As Integer
            Get
                ' AmazonFixedInventoryQty is separate from InventoryMaxQtyForAmazon; either may be
                ' larger.
                Return Me.amazonFixedInventoryQtyField
            End Get
            Set
                ' Setting the quantity does not set AmazonUseFixedInventoryQty.
                Me.amazonFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonUseFixedInventoryQty() As Boolean
            Get
                ' The flag and AmazonFixedInventoryQty are separate. The quantity is kept even
                ' while the flag is False.
                Return Me.amazonUseFixedInventoryQtyField
            End Get
            Set
                ' Turning the flag off keeps AmazonFixedInventoryQty, so turning it back on brings
                ' back the earlier quantity.
                Me.amazonUseFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FulfilledBy() As FulfilledBy
            Get
                ' An unassigned enum reads back as the member whose underlying value is 0.
                Return Me.fulfilledByField
            End Get
            Set
                ' Any Integer cast to FulfilledBy is kept, including values that match no named
                ' member.
                Me.fulfilledByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoSafetyQuantityUseDefault() As Boolean
            Get
                ' The Magento UseDefault flag is returned on its own.
                Return Me.magentoSafetyQuantityUseDefaultField
            End Get
            Set
                ' Setting this flag leaves MagentoSafetyQuantity as it was.
                Me.magentoSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoSafetyQuantity() As Integer
            Get
                ' The safety quantity is returned whatever the UseDefault flag holds.
                Return Me.magentoSafetyQuantityField
            End Get
            Set
                ' Negative and zero quantities are accepted.
                Me.magentoSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingCustomWarning() As String
            Get
                ' The warning text is returned as stored and may be Nothing.
                Return Me.shippingCustomWarningField
            End Get
            Set
                ' RequireShippertoAcknowledgeWarning can be True while this text is Nothing;
                ' nothing here ties the two.
                Me.shippingCustomWarningField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingCustomInstructions() As String
            Get
                ' The instructions are returned as stored and may be Nothing.
                Return Me.shippingCustomInstructionsField
            End Get
            Set
                ' RequireShipperToInputInformation can be True while these instructions are empty.
                Me.shippingCustomInstructionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireShipperToInputInformation() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.requireShipperToInputInformationField
            End Get
            Set
                ' Setting the flag does not fill in ShippingCustomInstructions.
                Me.requireShipperToInputInformationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireShippertoAcknowledgeWarning() As Boolean
            Get
                ' The "to" in this name is lower case, unlike RequireShipperToInputInformation;
                ' reflection lookups by name compare case by default.
                Return Me.requireShippertoAcknowledgeWarningField
            End Get
            Set
                ' Setting this flag does not fill in ShippingCustomWarning.
                Me.requireShippertoAcknowledgeWarningField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForNewEggDotCom() As Boolean
            Get
                ' The Boolean export flag and ExportedForNewEggOnDotCom, a Date, are independent.
                ' One can say exported while the other still reads Date.MinValue.
                Return Me.exportedForNewEggDotComField
            End Get
            Set
                ' Setting True does not stamp ExportedForNewEggOnDotCom.
                Me.exportedForNewEggDotComField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComPrice() As Decimal
            Get
                ' The price is returned whatever NewEggDotComPriceUseDefault holds.
                Return Me.newEggDotComPriceField
            End Get
            Set
                ' Setting the price does not clear NewEggDotComPriceUseDefault.
                Me.newEggDotComPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComEnabled() As Boolean
            Get
                ' The channel flag is returned on its own.
                Return Me.newEggDotComEnabledField
            End Get
            Set
                ' Turning the channel off keeps its price, quantities and description.
                Me.newEggDotComEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComPriceUseDefault() As Boolean
            Get
                ' The getter returns only this flag and never reads NewEggDotComPrice.
                Return Me.newEggDotComPriceUseDefaultField
            End Get
            Set
                ' Turning UseDefault off again leaves NewEggDotComPrice as it was before.
                Me.newEggDotComPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComSafetyQuantity() As Integer
            Get
                ' The safety quantity is returned whatever its UseDefault flag holds.
                Return Me.newEggDotComSafetyQuantityField
            End Get
            Set
                ' This quantity is separate from NewEggSafetyQuantity, which has its own
                ' UseDefault flag.
                Me.newEggDotComSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComSafetyQuantityUseDefault() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.newEggDotComSafetyQuantityUseDefaultField
            End Get
            Set
                ' Setting the flag does not change NewEggDotComSafetyQuantity.
                Me.newEggDotComSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForNewEggOnDotCom() As Date
            Get
                ' An unassigned value reads back as Date.MinValue.
                Return Me.exportedForNewEggOnDotComField
            End Get
            Set
                ' The Date is kept as given; nothing here compares it with ExportedForNewEggOn.
                Me.exportedForNewEggOnDotComField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComDescription() As String
            Get
                ' The description is returned as stored and may be Nothing.
                Return Me.newEggDotComDescriptionField
            End Get
            Set
                ' Line breaks or markup in the text are kept unchanged.
                Me.newEggDotComDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonEnableShippingOverride() As Boolean
            Get
                ' The override flag is returned on its own; no override amount is held with it in
                ' this class.
                Return Me.amazonEnableShippingOverrideField
            End Get
            Set
                ' Setting this flag leaves every BDC shipping charge as it was.
                Me.amazonEnableShippingOverrideField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CustomProductURL() As String
            Get
                ' The URL is returned as text and may be Nothing.
                Return Me.customProductURLField
            End Get
            Set
                ' No URL format check is made, so any string is accepted.
                Me.customProductURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonFBASKU() As String
            Get
                ' The SKU is returned as stored.
                Return Me.amazonFBASKUField
            End Get
            Set
                ' Held as a String, so leading zeros and dashes are kept.
                Me.amazonFBASKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PromotionTitle() As String
            Get
                ' The title is returned whatever PromotionEnabled holds.
                Return Me.promotionTitleField
            End Get
            Set
                ' Setting a title does not turn PromotionEnabled on.
                Me.promotionTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PromotionPrice() As Decimal
            Get
                ' The promotion price is returned whatever PromotionEnabled holds.
                Return Me.promotionPriceField
            End Get
            Set
                ' PromotionPrice is not compared with SalePrice, so a promotion price above it is
                ' accepted.
                Me.promotionPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PromotionDescription() As String
            Get
                ' The description is returned as stored and may be Nothing.
                Return Me.promotionDescriptionField
            End Get
            Set
                ' Any text is accepted, including text with line breaks.
                Me.promotionDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PromotionImageId() As Integer
            Get
                ' The image ID is an Integer, returned as stored.
                Return Me.promotionImageIdField
            End Get
            Set
                ' Nothing here checks that the ID names a real image.
                Me.promotionImageIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PromotionEnabled() As Boolean
            Get
                ' The getter returns only the flag.
                Return Me.promotionEnabledField
            End Get
            Set
                ' Turning the promotion off keeps its title, price, description and image ID.
                Me.promotionEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockInventoryLastRevisedOn() As Date
            Get
                ' The date is returned as stored.
                Return Me.overStockInventoryLastRevisedOnField
            End Get
            Set
                ' Setting this date does not change any OverStock quantity field.
                Me.overStockInventoryLastRevisedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyPerCase() As Integer
            Get
                ' Zero is accepted, so a caller dividing by QtyPerCase must check for zero first.
                Return Me.qtyPerCaseField
            End Get
            Set
                ' For example, with 48 units and QtyPerCase set to 12, 48 \ 12 gives 4 cases; with
                ' 0, the same division throws DivideByZeroException.
                Me.qtyPerCaseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReOrderQty() As Integer
            Get
                ' The reorder quantity is returned as stored, with no link to OnOrder.
                Return Me.reOrderQtyField
            End Get
            Set
                ' Negative and zero quantities are accepted.
                Me.reOrderQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GoogleBaseEnabled() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.googleBaseEnabledField
            End Get
            Set
                ' Setting this flag changes no other channel flag.
                Me.googleBaseEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverstockHTMLDescription() As String
            Get
                ' The HTML is held as plain text, so markup is neither escaped nor checked here.
                Return Me.overstockHTMLDescriptionField
            End Get
            Set
                ' Any string, or Nothing, is accepted.
                Me.overstockHTMLDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverstockTitle() As String
            Get
                ' The title is returned as stored.
                Return Me.overstockTitleField
            End Get
            Set
                ' OverstockTitle is separate from OverStockShortName, so setting one leaves the
                ' other as it was.
                Me.overstockTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FBAFullfillmentCenterID() As Integer
            Get
                ' "Fullfillment" is spelled with a double l here, unlike FulfilledBy; code that
                ' looks members up by name must match the spelling used here.
                Return Me.fBAFullfillmentCenterIDField
            End Get
            Set
                ' Nothing here checks that the ID names a real center.
                Me.fBAFullfillmentCenterIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverstockGeneratedProductID() As String
            Get
                ' The generated ID is returned as text and may be Nothing.
                Return Me.overstockGeneratedProductIDField
            End Get
            Set
                ' Any string is accepted, with no check for uniqueness.
                Me.overstockGeneratedProductIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockOptionSKU() As String
            Get
                ' The option SKU is returned as stored.
                Return Me.overStockOptionSKUField
            End Get
            Set
                ' This SKU is separate from AmazonFBASKU.
                Me.overStockOptionSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NexTagEnabled() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.nexTagEnabledField
            End Get
            Set
                ' Setting this flag changes no other channel flag.
                Me.nexTagEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockPrice() As Decimal
            Get
                ' The price is returned whatever OverStockUseDefaultPrice holds.
                Return Me.overStockPriceField
            End Get
            Set
                ' Setting the price does not clear OverStockUseDefaultPrice.
                Me.overStockPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForOverStockOn() As Date
            Get
                ' The export date is returned as stored.
                Return Me.exportedForOverStockOnField
            End Get
            Set
                ' The Date is kept as given, with its time of day included.
                Me.exportedForOverStockOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockUseDefaultPrice() As Boolean
            Get
                ' The getter returns only this flag and never reads OverStockPrice.
                Return Me.overStockUseDefaultPriceField
            End Get
            Set
                ' Turning UseDefault off again leaves OverStockPrice as it was before.
                Me.overStockUseDefaultPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSafetyQuantity() As Integer
            Get
                ' The safety quantity is returned whatever its UseDefault flag holds.
                Return Me.overStockSafetyQuantityField
            End Get
            Set
                ' Negative and zero quantities are accepted.
                Me.overStockSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSafetyQuantityUseDefault() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.overStockSafetyQuantityUseDefaultField
            End Get
            Set
                ' Setting the flag does not change OverStockSafetyQuantity.
                Me.overStockSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockSubCategoryId() As Integer
            Get
                ' The subcategory ID is an Integer, returned as stored.
                Return Me.overStockSubCategoryIdField
            End Get
            Set
                ' Nothing here checks that the ID names a real subcategory.
                Me.overStockSubCategoryIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockBrandID() As Integer
            Get
                ' The brand ID is returned as stored.
                Return Me.overStockBrandIDField
            End Get
            Set
                ' Nothing here checks that the ID names a real brand.
                Me.overStockBrandIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForOverStock() As Boolean
            Get
                ' The export flag and ExportedForOverStockOn are independent. Neither is set when
                ' the other changes.
                Return Me.exportedForOverStockField
            End Get
            Set
                ' Setting True does not stamp ExportedForOverStockOn.
                Me.exportedForOverStockField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverStockEnabled() As Boolean
            Get
                ' The channel flag is returned on its own.
                Return Me.overStockEnabledField
            End Get
            Set
                ' Turning OverStock off keeps all its prices, quantities and text.
                Me.overStockEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayItemCondition() As String
            Get
                ' The condition is a String, separate from OverStockCondition.
                Return Me.eBayItemConditionField
            End Get
            Set
                ' Any text is accepted, since no list of allowed conditions applies here.
                Me.eBayItemConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryDependantOption() As InventoryDependantOptionType
            Get
                ' An unassigned enum reads back as the member whose underlying value is 0.
                Return Me.inventoryDependantOptionField
            End Get
            Set
                ' Any Integer cast to InventoryDependantOptionType is kept.
                Me.inventoryDependantOptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonPricingRuleID() As Integer
            Get
                ' The rule ID is returned as stored, with no lookup behind it.
                Return Me.amazonPricingRuleIDField
            End Get
            Set
                ' Setting the rule ID does not change AmazonBotPrice or SalePrice.
                Me.amazonPricingRuleIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForAmazonOn() As Date
            Get
                ' Each channel's export date is its own field; this one is returned as stored.
                Return Me.exportedForAmazonOnField
            End Get
            Set
                ' Setting this date does not change any other channel's export date.
                Me.exportedForAmazonOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForMagentoOn() As Date
            Get
                ' ExportedForMagentoOn is separate from MagentoLastUpdatedOn, so either can be
                ' later than the other.
                Return Me.exportedForMagentoOnField
            End Get
            Set
                ' The Date is kept as given, with its time of day included.
                Me.exportedForMagentoOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForNewEggOn() As Date
            Get
                ' ExportedForNewEggOn and ExportedForNewEggOnDotCom are separate Dates.
                Return Me.exportedForNewEggOnField
            End Get
            Set
                ' Setting this date does not change ExportedForNewEggDotCom.
                Me.exportedForNewEggOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExportedForSearsOn() As Date
            Get
                ' The Sears export date is returned as stored.
                Return Me.exportedForSearsOnField
            End Get
            Set
                ' The Date is kept as given.
                Me.exportedForSearsOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MaximumShippingPackages() As Integer
            Get
                ' Any Integer is accepted, including zero and negatives.
                Return Me.maximumShippingPackagesField
            End Get
            Set
                ' Setting this value does not change any package or quantity count.
                Me.maximumShippingPackagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HandlingFeeUseDefault() As Boolean
            Get
                ' The UseDefault flag, the fixed amount and the percentage are three independent
                ' fields; all three are kept as given.
                Return Me.handlingFeeUseDefaultField
            End Get
            Set
                ' Setting UseDefault does not clear HandlingFeeFixedAmount or
                ' HandlingFeePricePercentage.
                Me.handlingFeeUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HandlingFeeFixedAmount() As Decimal
            Get
                ' The fixed amount is returned whatever HandlingFeeUseDefault holds.
                Return Me.handlingFeeFixedAmountField
            End Get
            Set
                ' Negative amounts are accepted.
                Me.handlingFeeFixedAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HandlingFeePricePercentage() As Decimal
            Get
                ' No range check is made, so values below 0 or above 100 are stored unchanged.
                Return Me.handlingFeePricePercentageField
            End Get
            Set
                ' The number is not scaled, so 15 reads back as 15, not as 0.15.
                Me.handlingFeePricePercentageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FreeShipping() As Boolean
            Get
                ' FreeShipping is separate from BDC_ShippingOneDayIsFree and
                ' BDC_ShippingTwoDaysIsFree.
                Return Me.freeShippingField
            End Get
            Set
                ' Setting FreeShipping to True does not set any charge to 0.
                Me.freeShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingDomesticOnly() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.shippingDomesticOnlyField
            End Get
            Set
                ' Setting this flag does not change ExcludeShippingToLocations.
                Me.shippingDomesticOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EBayListingsLastEndedOn() As Date
            Get
                ' The date is returned as stored.
                Return Me.eBayListingsLastEndedOnField
            End Get
            Set
                ' The Date is kept as given, with its time of day included.
                Me.eBayListingsLastEndedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggSafetyQuantityUseDefault() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.newEggSafetyQuantityUseDefaultField
            End Get
            Set
                ' Setting this flag leaves NewEggSafetyQuantity as it was.
                Me.newEggSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggSafetyQuantity() As Integer
            Get
                ' The quantity is returned whatever its UseDefault flag holds.
                Return Me.newEggSafetyQuantityField
            End Get
            Set
                ' This quantity is separate from NewEggDotComSafetyQuantity.
                Me.newEggSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggPriceUseDefault() As Boolean
            Get
                ' NewEggPriceUseDefault has no matching price property in this class, unlike
                ' NewEggDotComPrice.
                Return Me.newEggPriceUseDefaultField
            End Get
            Set
                ' Setting this flag changes no price field.
                Me.newEggPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotComSafetyQuantityUseDefault() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.buyDotComSafetyQuantityUseDefaultField
            End Get
            Set
                ' Setting the flag does not change BuyDotComSafetyQuantity.
                Me.buyDotComSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotComSafetyQuantity() As Integer
            Get
                ' The quantity is returned whatever its UseDefault flag holds.
                Return Me.buyDotComSafetyQuantityField
            End Get
            Set
                ' Negative and zero quantities are accepted.
                Me.buyDotComSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyDotComPriceUseDefault() As Boolean
            Get
                ' BuyDotComPriceUseDefault has no matching price property in this class.
                Return Me.buyDotComPriceUseDefaultField
            End Get
            Set
                ' Setting this flag changes no price field.
                Me.buyDotComPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonPriceUseDefault() As Boolean
            Get
                ' AmazonPriceUseDefault has no matching Amazon price property in this class apart
                ' from AmazonBotPrice, which it does not read.
                Return Me.amazonPriceUseDefaultField
            End Get
            Set
                ' Setting the flag leaves AmazonBotPrice as it was.
                Me.amazonPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsUseDefaultPrice() As Boolean
            Get
                ' Note the word order here, SearsUseDefaultPrice, unlike names such as
                ' AmazonPriceUseDefault; lookups by name must match it exactly.
                Return Me.searsUseDefaultPriceField
            End Get
            Set
                ' Setting this flag changes no price field.
                Me.searsUseDefaultPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsSafetyQuantity() As Integer
            Get
                ' The quantity is returned whatever SearsSafetyQuantityUseDefault holds.
                Return Me.searsSafetyQuantityField
            End Get
            Set
                ' This quantity is separate from SearsFixedInventoryQty.
                Me.searsSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsSafetyQuantityUseDefault() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.searsSafetyQuantityUseDefaultField
            End Get
            Set
                ' Setting the flag does not change SearsSafetyQuantity.
                Me.searsSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonEnableBotPrice() As Boolean
            Get
                ' The enable flag, AmazonBotPrice and AmazonBotPriceDate are set separately. None
                ' of them updates another, so the date does not move when the price changes.
                Return Me.amazonEnableBotPriceField
            End Get
            Set
                ' Turning the flag off keeps AmazonBotPrice and AmazonBotPriceDate.
                Me.amazonEnableBotPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBotPrice() As Decimal
            Get
                ' The bot price is returned whatever AmazonEnableBotPrice holds.
                Return Me.amazonBotPriceField
            End Get
            Set
                ' Setting a price does not stamp AmazonBotPriceDate.
                Me.amazonBotPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBotPriceDate() As Date
            Get
                ' The date is returned as stored.
                Return Me.amazonBotPriceDateField
            End Get
            Set
                ' The Date is kept as given, with its time of day included.
                Me.amazonBotPriceDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnableAmazonPriceUpdate() As Boolean
            Get
                ' The getter returns only this flag.
                Return Me.enableAmazonPriceUpdateField
            End Get
            Set
                ' Setting this flag does not set AmazonPriceUpdateRequired.
                Me.enableAmazonPriceUpdateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonSafetyQtyUseDefault() As Boolean
            Get
                ' This flag has no quantity field in this class, unlike the other channels'
                ' safety-quantity pairs.
                Return Me.amazonSafetyQtyUseDefaultField
            End Get
            Set
                ' Setting this flag changes no quantity field.
                Me.amazonSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Commission() As String
            Get
                ' Held as a String, separate from CommissionPercentage. It is never parsed or
                ' checked against that Decimal here.
                Return Me.commissionField
            End Get
            Set
                ' Any text, or Nothing, is accepted, including text that is not a number.
                Me.commissionField = value
            End Set
        End Property
    End Class
    
End Namespace
