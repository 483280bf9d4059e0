Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class Product
        
        ''' <summary>
        ''' Product is a flat record. Every property below stores and returns its own backing field,
        ''' with no validation, conversion or side effect on any other property. Related values such
        ''' as pound and ounce weights, fees and their user-defined flags, or prices and costs stay
        ''' consistent only if callers keep them so. Each property keeps both a public getter and a
        ''' public setter because XmlSerializer only writes and reads properties that have both; a
        ''' read-only property here would drop out of the serialized record.
        ''' </summary>
        Public Property CustomMessage() As String
            Get
                ' The getter returns exactly what was last stored, Nothing included. A value set
                ' to Nothing comes back as Nothing, not as an empty string, so callers must check
                ' for both before using the text.
                Return Me.customMessageField
            End Get
            Set
                Me.customMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Date can never be Nothing. Assigning Nothing stores Date.MinValue, so code that needs
        ''' "no date" has to compare against Date.MinValue rather than test for Nothing.
        ''' </summary>
        Public Property ExpectedAvailableDate() As Date
            Get
                ' The getter has no lazy computation or fallback, so repeated reads with no set in
                ' between always return the same Date.
                Return Me.expectedAvailableDateField
            End Get
            Set
                ' Date is a value type, so the assignment copies it. The Kind it carries, local,
                ' UTC or unspecified, is kept exactly as passed; no time-zone conversion happens
                ' on the way in.
                Me.expectedAvailableDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing to a Boolean stores False. A False here therefore cannot tell
        ''' "switched off" apart from "never given".
        ''' </summary>
        Public Property CashBackEnabled() As Boolean
            Get
                ' Under Option Strict Off, an Integer assigned to this Boolean converts
                ' implicitly. 0 becomes False, and any other number, such as 5 or -1, becomes
                ' True.
                Return Me.cashBackEnabledField
            End Get
            Set
                ' The setter writes only this flag. Enabling or disabling cash back leaves every
                ' channel switch and every price on the record unchanged.
                Me.cashBackEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This channel switch is one of several on the record. Its setter touches no other flag,
        ''' so turning one channel on never turns another off.
        ''' </summary>
        Public Property PriceGrabberEnabled() As Boolean
            Get
                Return Me.priceGrabberEnabledField
            End Get
            Set
                ' Stored as given. PriceGrabberURL is not required to be filled in when this flag
                ' is True, and it is not cleared when the flag goes False.
                Me.priceGrabberEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Converted to a number under Option Strict Off, True yields -1, not 1. Adding several of
        ''' these switches together therefore counts each enabled one as -1.
        ''' </summary>
        Public Property BingEnabled() As Boolean
            Get
                Return Me.bingEnabledField
            End Get
            Set
                Me.bingEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no format rule. A multi-line value keeps its line breaks, because the
        ''' setter changes nothing in what it receives.
        ''' </summary>
        Public Property LocationNotes() As String
            Get
                Return Me.locationNotesField
            End Get
            Set
                ' Calling .Length or .Trim() on this value after it was set to Nothing throws
                ' NullReferenceException. String.IsNullOrEmpty covers both the Nothing and the
                ' empty case in one test.
                Me.locationNotesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The text is stored verbatim and nothing here parses it. Any structure inside it is a
        ''' matter between the code that writes it and the code that reads it.
        ''' </summary>
        Public Property CustomProductSpecific() As String
            Get
                Return Me.customProductSpecificField
            End Get
            Set
                Me.customProductSpecificField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No range check is made. Zero and negative numbers are stored as given, and assigning
        ''' Nothing stores 0.
        ''' </summary>
        Public Property ShippingPackageTypeID() As Integer
            Get
                Return Me.shippingPackageTypeIDField
            End Get
            Set
                ' Under Option Strict Off, a Long above 2,147,483,647 assigned here throws
                ' OverflowException during the implicit conversion, before the field is written.
                Me.shippingPackageTypeIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No length limit is applied. Any cap a consumer needs has to be enforced by the caller
        ''' that sets the title.
        ''' </summary>
        Public Property SearchResultsTitle() As String
            Get
                Return Me.searchResultsTitleField
            End Get
            Set
                Me.searchResultsTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as plain text rather than as a number or key. This setter has no link to
        ''' SearsPickupNowEligible.
        ''' </summary>
        Public Property SearsStoreLocation() As String
            Get
                Return Me.searsStoreLocationField
            End Get
            Set
                Me.searsStoreLocationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The eligibility flag does not depend on SearsStoreLocation. True can sit beside a
        ''' location that is Nothing or empty.
        ''' </summary>
        Public Property SearsPickupNowEligible() As Boolean
            Get
                Return Me.searsPickupNowEligibleField
            End Get
            Set
                Me.searsPickupNowEligibleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps base-ten prices exactly, so 19.99 stays 19.99. No rounding to cents and no
        ''' check against negative amounts happens on the way in.
        ''' </summary>
        Public Property SearsPrice() As Decimal
            Get
                Return Me.searsPriceField
            End Get
            Set
                ' Decimal keeps the scale it was given. 19.90 and 19.9 compare as equal, yet their
                ' default string forms differ: "19.90" against "19.9".
                Me.searsPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three SearsCategory strings are separate slots. Filling the third does not require
        ''' the first or second to be set, and no slot falls back to another.
        ''' </summary>
        Public Property SearsCategory1() As String
            Get
                Return Me.searsCategory1Field
            End Get
            Set
                Me.searsCategory1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. The same text may appear in more than one category slot, because no
        ''' duplicate check is made.
        ''' </summary>
        Public Property SearsCategory2() As String
            Get
                Return Me.searsCategory2Field
            End Get
            Set
                Me.searsCategory2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing here clears only this slot. The other two category strings keep their
        ''' values.
        ''' </summary>
        Public Property SearsCategory3() As String
            Get
                Return Me.searsCategory3Field
            End Get
            Set
                Me.searsCategory3Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The sale price is not compared with the regular price above or with the sale end date
        ''' below. A sale price higher than the regular price is stored unchanged.
        ''' </summary>
        Public Property SearsSalePrice() As Decimal
            Get
                ' Reading the sale price returns it whether or not SearsSaleEndDate has passed.
                ' The getter does not compare it with the current time.
                Return Me.searsSalePriceField
            End Get
            Set
                Me.searsSalePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check ties this date to the current time or to any other date. A date already in the
        ''' past is stored as is.
        ''' </summary>
        Public Property SearsSaleEndDate() As Date
            Get
                Return Me.searsSaleEndDateField
            End Get
            Set
                ' The time of day is kept. A value ending at noon stays at noon and is not widened
                ' to the end of that day.
                Me.searsSaleEndDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This export flag is independent of SearsEnabled. Setting SearsEnabled to False does not
        ''' clear it, and the reverse also holds.
        ''' </summary>
        Public Property ExportedForSears() As Boolean
            Get
                Return Me.exportedForSearsField
            End Get
            Set
                Me.exportedForSearsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. The Sears prices, categories and location are kept even while this flag
        ''' is False.
        ''' </summary>
        Public Property SearsEnabled() As Boolean
            Get
                Return Me.searsEnabledField
            End Get
            Set
                Me.searsEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CustomTitle, AmazonTitle, SearchResultsTitle, MetaTitle and ProductName are separate
        ''' fields. None of them falls back to another when it is Nothing.
        ''' </summary>
        Public Property CustomTitle() As String
            Get
                Return Me.customTitleField
            End Get
            Set
                Me.customTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each SKU string is held on its own; setting one never fills in or clears another. Values
        ''' are not trimmed or case-folded, so "ab-1" and "AB-1" count as different values.
        ''' </summary>
        Public Property ProductMasterSKU() As String
            Get
                Return Me.productMasterSKUField
            End Get
            Set
                Me.productMasterSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given, with no uniqueness check across records. Two Product instances may
        ''' carry the same value here.
        ''' </summary>
        Public Property BDC_SKU() As String
            Get
                Return Me.bDC_SKUField
            End Get
            Set
                Me.bDC_SKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ProductSourceSKU and ProductSource are related by name only. Neither setter reads or
        ''' writes the other.
        ''' </summary>
        Public Property ProductSourceSKU() As String
            Get
                Return Me.productSourceSKUField
            End Get
            Set
                Me.productSourceSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores whatever value arrives and makes no check on which value of the type
        ''' it is.
        ''' </summary>
        Public Property ProductSource() As ProductSource
            Get
                Return Me.productSourceField
            End Get
            Set
                Me.productSourceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExportedForAmazon is written only through this setter. AmazonEnabled and AmazonEnabledOn
        ''' do not change it.
        ''' </summary>
        Public Property ExportedForAmazon() As Boolean
            Get
                Return Me.exportedForAmazonField
            End Get
            Set
                Me.exportedForAmazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The override flag and the return settings that follow are stored independently. Setting
        ''' the flag to False leaves the other return values in place.
        ''' </summary>
        Public Property eBayReturnPolicyOverride() As Boolean
            Get
                Return Me.eBayReturnPolicyOverrideField
            End Get
            Set
                Me.eBayReturnPolicyOverrideField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A False here does not clear eBayRefundOption, eBayReturnWithinDays or the policy text,
        ''' so earlier return terms can remain stored beside it.
        ''' </summary>
        Public Property eBayReturnAccepted() As Boolean
            Get
                Return Me.eBayReturnAcceptedField
            End Get
            Set
                Me.eBayReturnAcceptedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given, with no check that eBayReturnAccepted is True.
        ''' </summary>
        Public Property eBayRefundOption() As ItemReturnType
            Get
                Return Me.eBayRefundOptionField
            End Get
            Set
                Me.eBayRefundOptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held apart from the refund option and the acceptance flag. Any value is kept no matter
        ''' what the other return settings say.
        ''' </summary>
        Public Property eBayReturnWithinDays() As ItemReturnDays
            Get
                Return Me.eBayReturnWithinDaysField
            End Get
            Set
                Me.eBayReturnWithinDaysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The text may be Nothing, empty or very long. Nothing here trims it or limits its size.
        ''' </summary>
        Public Property eBayReturnPolicyDetails() As String
            Get
                Return Me.eBayReturnPolicyDetailsField
            End Get
            Set
                Me.eBayReturnPolicyDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no fixed set of allowed values is enforced here.
        ''' </summary>
        Public Property eBayReturnShippingCostPaidBy() As String
            Get
                Return Me.eBayReturnShippingCostPaidByField
            End Get
            Set
                Me.eBayReturnShippingCostPaidByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StyleID, SizeID and ColorID are three plain Integers. No check ties them to any lookup.
        ''' A field never set reads as 0, which looks the same as an explicit 0.
        ''' </summary>
        Public Property StyleID() As Integer
            Get
                Return Me.styleIDField
            End Get
            Set
                Me.styleIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under Option Strict Off, a Double assigned here is rounded to the nearest even integer:
        ''' 7.5 stores 8 and 6.5 stores 6.
        ''' </summary>
        Public Property SizeID() As Integer
            Get
                Return Me.sizeIDField
            End Get
            Set
                Me.sizeIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String such as "12" assigned here converts to 12 under Option Strict Off. Text such as
        ''' "red" throws InvalidCastException instead.
        ''' </summary>
        Public Property ColorID() As Integer
            Get
                Return Me.colorIDField
            End Get
            Set
                Me.colorIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This export flag and MagentoEnabled are written separately. Either can be True while the
        ''' other is False.
        ''' </summary>
        Public Property ExportedForMagento() As Boolean
            Get
                Return Me.exportedForMagentoField
            End Get
            Set
                Me.exportedForMagentoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. The setter does not consult ExportedForMagento.
        ''' </summary>
        Public Property MagentoEnabled() As Boolean
            Get
                Return Me.magentoEnabledField
            End Get
            Set
                Me.magentoEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other channel switches, this flag stands on its own. NewEggPrice and
        ''' ExportedForNewEgg are unaffected by it.
        ''' </summary>
        Public Property NewEggEnabled() As Boolean
            Get
                Return Me.newEggEnabledField
            End Get
            Set
                Me.newEggEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter writes only this flag. BuyDotComPrice, ExportedForBuyDotCom and
        ''' ExportedToBuyDotComDate keep their values whichever way it is set.
        ''' </summary>
        Public Property BuyDotComEnabled() As Boolean
            Get
                Return Me.buyDotComEnabledField
            End Get
            Set
                Me.buyDotComEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The merchandising flags exclude nothing. A record can be SaleOfTheWeek, BestSeller,
        ''' IsNew, Clearance and Featured all at once.
        ''' </summary>
        Public Property SaleOfTheWeek() As Boolean
            Get
                Return Me.saleOfTheWeekField
            End Get
            Set
                Me.saleOfTheWeekField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. It is not derived from any sales count on the record.
        ''' </summary>
        Public Property BestSeller() As Boolean
            Get
                Return Me.bestSellerField
            End Get
            Set
                Me.bestSellerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a String, not a Uri, so text that is not a valid address, such as one containing
        ''' spaces, is accepted unchanged.
        ''' </summary>
        Public Property CustomURL() As String
            Get
                Return Me.customURLField
            End Get
            Set
                Me.customURLField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNew is independent of DateCreated and CreationDate. A record created long ago can
        ''' still hold True here.
        ''' </summary>
        Public Property IsNew() As Boolean
            Get
                Return Me.isNewField
            End Get
            Set
                Me.isNewField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Clearance does not lower any price. Every price field keeps its own value whichever way
        ''' this flag is set.
        ''' </summary>
        Public Property Clearance() As Boolean
            Get
                Return Me.clearanceField
            End Get
            Set
                Me.clearanceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given, with no link to Promote or the other merchandising flags.
        ''' </summary>
        Public Property Featured() As Boolean
            Get
                Return Me.featuredField
            End Get
            Set
                Me.featuredField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No relation to the cost or retail prices is enforced. A wholesale price above the list
        ''' price is kept as given.
        ''' </summary>
        Public Property WholeSalePrice() As Decimal
            Get
                Return Me.wholeSalePriceField
            End Get
            Set
                ' Decimal arithmetic on this value does not wrap. A result beyond about 7.9 ×
                ' 10^28 throws OverflowException instead.
                Me.wholeSalePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The postal code is text, so a value such as "01234" keeps its leading zero. Stored as an
        ''' Integer it would become 1234.
        ''' </summary>
        Public Property eBaySellingZipCode() As String
            Get
                Return Me.eBaySellingZipCodeField
            End Get
            Set
                Me.eBaySellingZipCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' City, state and postal code are three free-text fields. A mismatched combination is
        ''' stored without complaint.
        ''' </summary>
        Public Property eBaySellingCity() As String
            Get
                Return Me.eBaySellingCityField
            End Get
            Set
                Me.eBaySellingCityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No fixed format is applied. A full name and an abbreviation are both accepted, and they
        ''' are not treated as the same value.
        ''' </summary>
        Public Property eBaySellingState() As String
            Get
                Return Me.eBaySellingStateField
            End Get
            Set
                Me.eBaySellingStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This date does not follow the matching export flag. Setting the flag to True leaves this
        ''' date untouched, and the reverse also holds.
        ''' </summary>
        Public Property ExportedToBuyDotComDate() As Date
            Get
                ' Being a Date, this field cannot say "never exported" with Nothing. An unset
                ' value reads back as the earliest possible Date.
                Return Me.exportedToBuyDotComDateField
            End Get
            Set
                Me.exportedToBuyDotComDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of NewEggEnabled. Turning the channel off leaves this export marker in
        ''' place.
        ''' </summary>
        Public Property ExportedForNewEgg() As Boolean
            Get
                Return Me.exportedForNewEggField
            End Get
            Set
                Me.exportedForNewEggField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GalleryImageCreatedOn and GalleryImageExpireDate are not ordered. Subtracting one Date
        ''' from the other gives a TimeSpan, which is negative when the expiry comes before the
        ''' creation.
        ''' </summary>
        Public Property GalleryImageCreatedOn() As Date
            Get
                Return Me.galleryImageCreatedOnField
            End Get
            Set
                Me.galleryImageCreatedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag does not affect SecondChanceMinPrice. The price is stored and kept whether the
        ''' flag is True or False.
        ''' </summary>
        Public Property EnableSecondChancePosting() As Boolean
            Get
                Return Me.enableSecondChancePostingField
            End Get
            Set
                Me.enableSecondChancePostingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Calling AddDays with a negative number on an unset value throws
        ''' ArgumentOutOfRangeException, because no Date lies before the minimum.
        ''' </summary>
        Public Property InventoryLastNotifiedOn() As Date
            Get
                Return Me.inventoryLastNotifiedOnField
            End Get
            Set
                Me.inventoryLastNotifiedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each channel has its own price field. NewEggPrice is not copied from ListPrice,
        ''' SitePrice or any other price, and it does not follow them.
        ''' </summary>
        Public Property NewEggPrice() As Decimal
            Get
                Return Me.newEggPriceField
            End Get
            Set
                Me.newEggPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. A BuyDotComPrice of 0 is kept as 0 and is not replaced by another
        ''' price.
        ''' </summary>
        Public Property BuyDotComPrice() As Decimal
            Get
                Return Me.buyDotComPriceField
            End Get
            Set
                Me.buyDotComPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The flag and ExportedToBuyDotComDate are written by separate setters, so one may change
        ''' without the other.
        ''' </summary>
        Public Property ExportedForBuyDotCom() As Boolean
            Get
                Return Me.exportedForBuyDotComField
            End Get
            Set
                Me.exportedForBuyDotComField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. It has no effect on GenerateFixedPriceItem or on the store-item
        ''' options.
        ''' </summary>
        Public Property GenerateStoreInventoryItem() As Boolean
            Get
                Return Me.generateStoreInventoryItemField
            End Get
            Set
                Me.generateStoreInventoryItemField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter writes only this flag. ShadowOf and the shipping prices are left as they
        ''' were.
        ''' </summary>
        Public Property EnableFreeShippingShadowProduct() As Boolean
            Get
                Return Me.enableFreeShippingShadowProductField
            End Get
            Set
                Me.enableFreeShippingShadowProductField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The flag and FixedPriceQuantity are separate values. Turning the flag off does not reset
        ''' the quantity.
        ''' </summary>
        Public Property MaintainFixedPriceQty() As Boolean
            Get
                ' The getter returns the flag even when FixedPriceQuantity is 0. The two values
                ' are read independently.
                Return Me.maintainFixedPriceQtyField
            End Get
            Set
                Me.maintainFixedPriceQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text, so whatever identifier is stored comes back character for character, with
        ''' no numeric conversion.
        ''' </summary>
        Public Property FixedPriceGTCItemID() As String
            Get
                Return Me.fixedPriceGTCItemIDField
            End Get
            Set
                Me.fixedPriceGTCItemIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given, with no link to EnableSecondChancePosting or to any auction field.
        ''' </summary>
        Public Property KeepOneAuctionAlive() As Boolean
            Get
                Return Me.keepOneAuctionAliveField
            End Get
            Set
                Me.keepOneAuctionAliveField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShadowOf is a String, like ID, but the setter does not check that it matches any
        ''' record's ID or differs from this record's own ID.
        ''' </summary>
        Public Property ShadowOf() As String
            Get
                Return Me.shadowOfField
            End Get
            Set
                Me.shadowOfField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps whatever value arrives and makes no check against EnableGetItFast.
        ''' </summary>
        Public Property DispatchTimeMax() As DispatchTime
            Get
                Return Me.dispatchTimeMaxField
            End Get
            Set
                Me.dispatchTimeMaxField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of DispatchTimeMax. True is stored whatever dispatch value is set.
        ''' </summary>
        Public Property EnableGetItFast() As Boolean
            Get
                Return Me.enableGetItFastField
            End Get
            Set
                Me.enableGetItFastField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The flag and eBayPostingDurationMin are stored apart. The number is kept even while the
        ''' flag is False, so readers should check the flag before using it.
        ''' </summary>
        Public Property UseeBayPostingDurationMin() As Boolean
            Get
                Return Me.useeBayPostingDurationMinField
            End Get
            Set
                Me.useeBayPostingDurationMinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No bounds are applied. A negative or zero duration is stored as given, even while
        ''' UseeBayPostingDurationMin is True.
        ''' </summary>
        Public Property eBayPostingDurationMin() As Integer
            Get
                Return Me.eBayPostingDurationMinField
            End Get
            Set
                Me.eBayPostingDurationMinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the posting-duration pair, StopLossPrice keeps its value when this flag is False.
        ''' </summary>
        Public Property UseStopLossPrice() As Boolean
            Get
                Return Me.useStopLossPriceField
            End Get
            Set
                Me.useStopLossPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal holds the amount exactly. 0.1 + 0.2 stored here reads back as 0.3, not as a
        ''' binary approximation.
        ''' </summary>
        Public Property StopLossPrice() As Decimal
            Get
                Return Me.stopLossPriceField
            End Get
            Set
                Me.stopLossPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting AmazonEnabled does not stamp this date. Both must be set together if they are
        ''' meant to agree.
        ''' </summary>
        Public Property AmazonEnabledOn() As Date
            Get
                Return Me.amazonEnabledOnField
            End Get
            Set
                Me.amazonEnabledOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AmazonEnabled and AmazonStoreEnabled are separate flags. Setting one leaves the other as
        ''' it was.
        ''' </summary>
        Public Property AmazonEnabled() As Boolean
            Get
                Return Me.amazonEnabledField
            End Get
            Set
                Me.amazonEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. AmazonInStoreOnly and AmazonRestricted do not change when this flag is
        ''' set.
        ''' </summary>
        Public Property AmazonStoreEnabled() As Boolean
            Get
                Return Me.amazonStoreEnabledField
            End Get
            Set
                Me.amazonStoreEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The template is referenced by text. Nothing checks that a template with this name
        ''' exists, and ShippingTemplateID is a separate value.
        ''' </summary>
        Public Property AmazonShippingTemplate() As String
            Get
                Return Me.amazonShippingTemplateField
            End Get
            Set
                Me.amazonShippingTemplateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text kept verbatim. It is not tied to AmazonProductCondition or to Refurbished.
        ''' </summary>
        Public Property AmazonConditionNotes() As String
            Get
                Return Me.amazonConditionNotesField
            End Get
            Set
                Me.amazonConditionNotesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The product code is text, so leading zeros survive. "012345678905" keeps its first
        ''' digit, which a numeric type would drop, leaving 12345678905.
        ''' </summary>
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The text is kept as given. An empty string and Nothing remain distinct values.
        ''' </summary>
        Public Property ItemIncludesDescription() As String
            Get
                Return Me.itemIncludesDescriptionField
            End Get
            Set
                Me.itemIncludesDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The rank is stored as text, so it sorts textually: "10" comes before "9". Under Option
        ''' Strict Off an implicit numeric conversion compiles, but text that is not a number throws
        ''' InvalidCastException at run time.
        ''' </summary>
        Public Property AmazonSalesRank() As String
            Get
                Return Me.amazonSalesRankField
            End Get
            Set
                Me.amazonSalesRankField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The unit code is an Integer kept apart from the Double dimension it describes. Changing
        ''' the unit does not rescale the dimension.
        ''' </summary>
        Public Property ShippingWidthUnits() As Integer
            Get
                ' A width unit code of 0 reads back as 0. Nothing here gives it a meaning or
                ' replaces it with a default.
                Return Me.shippingWidthUnitsField
            End Get
            Set
                Me.shippingWidthUnitsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under the same rule as the width unit, changing this code leaves ShippingLength
        ''' unchanged, so 12 stays 12 whatever the code says.
        ''' </summary>
        Public Property ShippingLengthUnits() As Integer
            Get
                Return Me.shippingLengthUnitsField
            End Get
            Set
                Me.shippingLengthUnitsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. The three shipping unit codes may differ from one another on a single
        ''' record.
        ''' </summary>
        Public Property ShippingHeightUnits() As Integer
            Get
                Return Me.shippingHeightUnitsField
            End Get
            Set
                Me.shippingHeightUnitsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No length or character check is made. Text longer than any consumer accepts is stored in
        ''' full.
        ''' </summary>
        Public Property AmazonTitle() As String
            Get
                Return Me.amazonTitleField
            End Get
            Set
                Me.amazonTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This unit setting is independent of WeightUnits and ShippingWeightUnits. Nothing here
        ''' keeps the three in step.
        ''' </summary>
        Public Property ActiveWeightUnit() As WeightUnitType
            Get
                Return Me.activeWeightUnitField
            End Get
            Set
                Me.activeWeightUnitField = value
            End Set
        End Property
        
        ''' <summary>
        ''' These notes do not change WeightVerified. Notes can exist while the flag is False, and
        ''' the reverse also holds.
        ''' </summary>
        Public Property WeightVerifiedNotes() As String
            Get
                Return Me.weightVerifiedNotesField
            End Get
            Set
                Me.weightVerifiedNotesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pounds and ounces are stored separately, and nothing converts or normalizes them. A
        ''' weight set as 1 lb plus 20 oz stays 1 and 20 rather than becoming 2 and 4.
        ''' </summary>
        Public Property WeightLbs() As Decimal
            Get
                Return Me.weightLbsField
            End Get
            Set
                Me.weightLbsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps whatever value arrives. No check compares it with the stored dimensions
        ''' or weights.
        ''' </summary>
        Public Property PackageSize() As PackageSize1
            Get
                Return Me.packageSizeField
            End Get
            Set
                Me.packageSizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer with no range. Negative codes are stored as given.
        ''' </summary>
        Public Property ProductConditionInHouse() As Integer
            Get
                Return Me.productConditionInHouseField
            End Get
            Set
                Me.productConditionInHouseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Two condition codes are kept side by side, with no mapping between them.
        ''' </summary>
        Public Property AmazonProductCondition() As Integer
            Get
                Return Me.amazonProductConditionField
            End Get
            Set
                Me.amazonProductConditionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Refurbished is not derived from either condition code. The flag and the codes can
        ''' disagree.
        ''' </summary>
        Public Property Refurbished() As Boolean
            Get
                Return Me.refurbishedField
            End Get
            Set
                Me.refurbishedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check confirms that the ID refers to an existing template. 0 is stored like any other
        ''' number.
        ''' </summary>
        Public Property AmazonInventoryTemplateID() As Integer
            Get
                Return Me.amazonInventoryTemplateIDField
            End Get
            Set
                Me.amazonInventoryTemplateIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as free text, with no list of allowed product types enforced.
        ''' </summary>
        Public Property AmazonProductType() As String
            Get
                Return Me.amazonProductTypeField
            End Get
            Set
                Me.amazonProductTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer. Assigning a Long outside the Integer range throws OverflowException
        ''' under Option Strict Off.
        ''' </summary>
        Public Property BrandID() As Integer
            Get
                Return Me.brandIDField
            End Get
            Set
                Me.brandIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No lower bound applies. A safety quantity of -3 is stored and read back as -3.
        ''' </summary>
        Public Property AmazonSafetyQty() As Integer
            Get
                Return Me.amazonSafetyQtyField
            End Get
            Set
                Me.amazonSafetyQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The ID is text. Under Option Strict Off, comparing it with an Integer converts it at run
        ''' time, so "0042" equals 42 and non-numeric text throws InvalidCastException.
        ''' </summary>
        Public Property AmazonCategoryID() As String
            Get
                Return Me.amazonCategoryIDField
            End Get
            Set
                Me.amazonCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored apart from AmazonCategoryID. The setter does not check that this sub-category
        ''' belongs to that category.
        ''' </summary>
        Public Property AmazonSubCategoryID() As String
            Get
                Return Me.amazonSubCategoryIDField
            End Get
            Set
                Me.amazonSubCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. Nothing here stops AmazonEnabled from being True while this flag is
        ''' True.
        ''' </summary>
        Public Property AmazonRestricted() As Boolean
            Get
                Return Me.amazonRestrictedField
            End Get
            Set
                Me.amazonRestrictedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of AmazonStoreEnabled and AllowStoreOnlyItems. Each flag is written only
        ''' through its own setter.
        ''' </summary>
        Public Property AmazonInStoreOnly() As Boolean
            Get
                Return Me.amazonInStoreOnlyField
            End Get
            Set
                Me.amazonInStoreOnlyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. FixedPriceQuantity and MaintainFixedPriceQty are not reset when this
        ''' flag changes.
        ''' </summary>
        Public Property GenerateFixedPriceItem() As Boolean
            Get
                Return Me.generateFixedPriceItemField
            End Get
            Set
                Me.generateFixedPriceItemField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps whatever value arrives, with no check.
        ''' </summary>
        Public Property eBayHitCounterType() As HitCounterCodeType
            Get
                Return Me.eBayHitCounterTypeField
            End Get
            Set
                Me.eBayHitCounterTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag and CreateStoreItemsFromUnusedTitles are independent. Either can be True
        ''' alone.
        ''' </summary>
        Public Property AllowStoreOnlyItems() As Boolean
            Get
                Return Me.allowStoreOnlyItemsField
            End Get
            Set
                Me.allowStoreOnlyItemsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given, with no link to GenerateStoreInventoryItem.
        ''' </summary>
        Public Property CreateStoreItemsFromUnusedTitles() As Boolean
            Get
                Return Me.createStoreItemsFromUnusedTitlesField
            End Get
            Set
                Me.createStoreItemsFromUnusedTitlesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' eBayCocktailApproved and eBayCocktailDisabled can both be True at once. Neither setter
        ''' clears the other.
        ''' </summary>
        Public Property eBayCocktailApproved() As Boolean
            Get
                Return Me.eBayCocktailApprovedField
            End Get
            Set
                Me.eBayCocktailApprovedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No link to CocktailCampaignID is kept. The template ID may be 0 while a campaign ID is
        ''' set.
        ''' </summary>
        Public Property CocktailCampaignTemplateID() As Integer
            Get
                Return Me.cocktailCampaignTemplateIDField
            End Get
            Set
                Me.cocktailCampaignTemplateIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Currency and site codes are stored separately. Nothing checks that the currency suits
        ''' the chosen site.
        ''' </summary>
        Public Property eBayCurrencyCode() As CurrencyCodeType2
            Get
                Return Me.eBayCurrencyCodeField
            End Get
            Set
                Me.eBayCurrencyCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. Changing the site does not change eBayCurrencyCode.
        ''' </summary>
        Public Property eBaySiteCode() As SiteCodeType
            Get
                Return Me.eBaySiteCodeField
            End Get
            Set
                Me.eBaySiteCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of EbayListed and EbayStatus. Switching this off leaves the listing state as
        ''' it was.
        ''' </summary>
        Public Property eBayEnabled() As Boolean
            Get
                Return Me.eBayEnabledField
            End Get
            Set
                Me.eBayEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StoreBuyItNowPrice, BuyItNowPrice and StorePrice are three separate Decimals. Setting
        ''' one does not copy its value to the others.
        ''' </summary>
        Public Property StoreBuyItNowPrice() As Decimal
            Get
                Return Me.storeBuyItNowPriceField
            End Get
            Set
                Me.storeBuyItNowPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here sums this from location records; it holds whatever was last assigned. Under
        ''' Option Strict Off a Double assigned to an Integer property is rounded to even, so 2.5
        ''' stores 2 and 3.5 stores 4.
        ''' </summary>
        Public Property TotalLocationQty() As Integer
            Get
                Return Me.totalLocationQtyField
            End Get
            Set
                Me.totalLocationQtyField = value
            End Set
        End Property
        
        Public Property GalleryImageExpireDate() As Date
            Get
                ' Being a Date, an unset expiry reads as the minimum Date. Comparing it with the
                ' current time makes an unset expiry look long past.
                Return Me.galleryImageExpireDateField
            End Get
            Set
                Me.galleryImageExpireDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text, not parsed as a Uri. It is not updated when GalleryImageCreatedOn or
        ''' GalleryImageExpireDate changes.
        ''' </summary>
        Public Property GalleryImageURL() As String
            Get
                Return Me.galleryImageURLField
            End Get
            Set
                Me.galleryImageURLField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The template is identified by a String, unlike the Integer IDs elsewhere. Text such as
        ''' "07" keeps its leading zero.
        ''' </summary>
        Public Property ShippingTemplateID() As String
            Get
                Return Me.shippingTemplateIDField
            End Get
            Set
                Me.shippingTemplateIDField = value
            End Set
        End Property
        
        Public Property eBayCocktailDisabled() As Boolean
            Get
                Return Me.eBayCocktailDisabledField
            End Get
            Set
                Me.eBayCocktailDisabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given, with no link to IsEndOfLife. Both can be True on one record.
        ''' </summary>
        Public Property Replenishable() As Boolean
            Get
                Return Me.replenishableField
            End Get
            Set
                Me.replenishableField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No bound is applied. The quantity may be negative or exceed any stock figure on the
        ''' record.
        ''' </summary>
        Public Property CocktailListingQty() As Integer
            Get
                Return Me.cocktailListingQtyField
            End Get
            Set
                Me.cocktailListingQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The two eBay category strings are not checked for duplicates. Both may hold the same
        ''' text.
        ''' </summary>
        Public Property eBayCategory1() As String
            Get
                Return Me.eBayCategory1Field
            End Get
            Set
                Me.eBayCategory1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this to Nothing clears only the second category. eBayCategory1 keeps its value.
        ''' </summary>
        Public Property eBayCategory2() As String
            Get
                Return Me.eBayCategory2Field
            End Get
            Set
                Me.eBayCategory2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' StartPrice, ReservePrice and BuyItNowPrice have no ordering enforced. A reserve below
        ''' the start price is stored as given.
        ''' </summary>
        Public Property StartPrice() As Decimal
            Get
                Return Me.startPriceField
            End Get
            Set
                Me.startPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A reserve of 0 is stored as 0. Whether that means "no reserve" is not decided in this
        ''' class.
        ''' </summary>
        Public Property ReservePrice() As Decimal
            Get
                Return Me.reservePriceField
            End Get
            Set
                Me.reservePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BuyItNowPrice and StoreBuyItNowPrice are not copied into each other. Each holds only
        ''' what its own setter received.
        ''' </summary>
        Public Property BuyItNowPrice() As Decimal
            Get
                Return Me.buyItNowPriceField
            End Get
            Set
                Me.buyItNowPriceField = value
            End Set
        End Property
        
        Public Property FixedPriceQuantity() As Integer
            Get
                Return Me.fixedPriceQuantityField
            End Get
            Set
                ' A quantity of 0 is stored like any other value. Under Option Strict Off, a
                ' Double of 4.5 assigned here stores 4.
                Me.fixedPriceQuantityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Store categories are held as text, separate from the eBay and Amazon category fields.
        ''' </summary>
        Public Property StoreCategory1() As String
            Get
                Return Me.storeCategory1Field
            End Get
            Set
                Me.storeCategory1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of StoreCategory1. The second slot may be filled while the first is
        ''' Nothing.
        ''' </summary>
        Public Property StoreCategory2() As String
            Get
                Return Me.storeCategory2Field
            End Get
            Set
                Me.storeCategory2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The ID is a String, so it is compared as text. "5" and "05" are different values.
        ''' </summary>
        Public Property DescriptionTemplateId() As String
            Get
                Return Me.descriptionTemplateIdField
            End Get
            Set
                Me.descriptionTemplateIdField = value
            End Set
        End Property
        
        Public Property EnableBestOffer() As Boolean
            Get
                Return Me.enableBestOfferField
            End Get
            Set
                ' Turning best offer off leaves BestOfferAutoAcceptLimit and
                ' BestOfferAutoRejecttLimit in place. They are kept, not cleared.
                Me.enableBestOfferField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The reject and accept limits are not compared with each other or with any price. A
        ''' reject limit above the accept limit is kept unchanged.
        ''' </summary>
        Public Property BestOfferAutoRejecttLimit() As Decimal
            Get
                Return Me.bestOfferAutoRejecttLimitField
            End Get
            Set
                Me.bestOfferAutoRejecttLimitField = value
            End Set
        End Property
        
        Public Property BestOfferAutoAcceptLimit() As Decimal
            Get
                ' Stored as given. An accept limit of 0 is kept as 0, and no price is compared
                ' against it.
                Return Me.bestOfferAutoAcceptLimitField
            End Get
            Set
                Me.bestOfferAutoAcceptLimitField = value
            End Set
        End Property
        
        Public Property ShippingDetails() As String
            Get
                Return Me.shippingDetailsField
            End Get
            Set
                ' Stored verbatim. Any structure inside the text is not parsed or checked here.
                Me.shippingDetailsField = value
            End Set
        End Property
        
        Public Property Attributes() As String
            Get
                Return Me.attributesField
            End Get
            Set
                ' The attribute text is opaque to this class. Whatever format callers use comes
                ' back unchanged.
                Me.attributesField = value
            End Set
        End Property
        
        Public Property SecondChanceMinPrice() As Decimal
            Get
                Return Me.secondChanceMinPriceField
            End Get
            Set
                ' No relation to StartPrice or ReservePrice is enforced. A minimum above the start
                ' price is kept.
                Me.secondChanceMinPriceField = value
            End Set
        End Property
        
        Public Property DefaultAmazonMerchant() As Integer
            Get
                Return Me.defaultAmazonMerchantField
            End Get
            Set
                ' A plain Integer with no check that it refers to anything. 0 and negative values
                ' are stored.
                Me.defaultAmazonMerchantField = value
            End Set
        End Property
        
        Public Property eBayProprtiesLastModified() As Date
            Get
                Return Me.eBayProprtiesLastModifiedField
            End Get
            Set
                ' This timestamp is not stamped by any setter of the eBay properties. It holds
                ' only what was last assigned to it.
                Me.eBayProprtiesLastModifiedField = value
            End Set
        End Property
        
        Public Property eBayResearchLastRunOn() As Date
            Get
                Return Me.eBayResearchLastRunOnField
            End Get
            Set
                ' Stored as given. LastResearchDate is a separate Date that this setter does not
                ' change.
                Me.eBayResearchLastRunOnField = value
            End Set
        End Property
        
        Public Property WeightVerified() As Boolean
            Get
                Return Me.weightVerifiedField
            End Get
            Set
                ' The setter writes only this flag. The weights stay as they were whichever way it
                ' is set.
                Me.weightVerifiedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ounces are not carried into WeightLbs. A value of 16 or more stays here as given.
        ''' </summary>
        Public Property WeightOz() As Decimal
            Get
                Return Me.weightOzField
            End Get
            Set
                Me.weightOzField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Package weight is held apart from the item weight above. Nothing checks that the package
        ''' weighs at least as much as the item.
        ''' </summary>
        Public Property PackageWeightLbs() As Decimal
            Get
                Return Me.packageWeightLbsField
            End Get
            Set
                Me.packageWeightLbsField = value
            End Set
        End Property
        
        Public Property PackageWeightOz() As Decimal
            Get
                ' Like WeightOz, this is not carried into the pounds value. A package weight of 2
                ' lb 20 oz stays 2 and 20.
                Return Me.packageWeightOzField
            End Get
            Set
                Me.packageWeightOzField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This ID and CocktailCampaignID are separate Integers with no link enforced here.
        ''' </summary>
        Public Property CocktailCampaigneBayProductID() As Integer
            Get
                Return Me.cocktailCampaigneBayProductIDField
            End Get
            Set
                Me.cocktailCampaigneBayProductIDField = value
            End Set
        End Property
        
        Public Property CocktailCampaignLastGenerated() As Date
            Get
                ' Stored as given, whether or not a campaign ID is set.
                Return Me.cocktailCampaignLastGeneratedField
            End Get
            Set
                Me.cocktailCampaignLastGeneratedField = value
            End Set
        End Property
        
        Public Property CocktailCampaignID() As Integer
            Get
                ' No lookup is made. An ID of 0 stays 0, just as it reads on a field never set.
                Return Me.cocktailCampaignIDField
            End Get
            Set
                Me.cocktailCampaignIDField = value
            End Set
        End Property
        
        Public Property CompanyID() As Integer
            Get
                ' A plain Integer. Under Option Strict Off, a String "3" converts to 3, and ""
                ' throws InvalidCastException.
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        Public Property ebayListingCount() As Integer
            Get
                ' Not counted from any listing data. The value is whatever was last assigned, and
                ' a negative count is kept.
                Return Me.ebayListingCountField
            End Get
            Set
                Me.ebayListingCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No other setter touches this flag. Changing any other property leaves IsDirty as it was,
        ''' so code that edits a record must set it itself.
        ''' </summary>
        Public Property IsDirty() As Boolean
            Get
                Return Me.isDirtyField
            End Get
            Set
                ' Assigning the value the flag already holds is a plain store. No change
                ' notification is raised either way.
                Me.isDirtyField = value
            End Set
        End Property
        
        Public Property EbayKeywordsForListing() As String
            Get
                ' EbayKeywordsForListing, EbayKeywords and EbayKeywordsExclusion are three
                ' separate strings. Their setters do not combine or filter them.
                Return Me.ebayKeywordsForListingField
            End Get
            Set
                Me.ebayKeywordsForListingField = value
            End Set
        End Property
        
        Public Property Promote() As Boolean
            Get
                ' Stored as given, with no link to Featured or the other merchandising flags.
                Return Me.promoteField
            End Get
            Set
                Me.promoteField = value
            End Set
        End Property
        
        Public Property EbayKeywordsExclusion() As String
            Get
                ' The exclusion text is not applied to either keyword field here. Excluded words
                ' can still appear in EbayKeywords.
                Return Me.ebayKeywordsExclusionField
            End Get
            Set
                Me.ebayKeywordsExclusionField = value
            End Set
        End Property
        
        Public Property ToBeResearched() As Boolean
            Get
                ' ToBeResearched and Researched are independent. Both can be True on the same
                ' record.
                Return Me.toBeResearchedField
            End Get
            Set
                Me.toBeResearchedField = value
            End Set
        End Property
        
        Public Property EbayKeywords() As String
            Get
                Return Me.ebayKeywordsField
            End Get
            Set
                Me.ebayKeywordsField = value
            End Set
        End Property
        
        Public Property PriceLevel() As PriceLevels
            Get
                ' The setter keeps whatever value arrives. No price field changes when the level
                ' changes.
                Return Me.priceLevelField
            End Get
            Set
                Me.priceLevelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No scale is fixed for the percentage values; whether 5 or 0.05 stands for five percent
        ''' is not decided in this class. Negative values are not rejected.
        ''' </summary>
        Public Property EbayListingFeePercentage() As Decimal
            Get
                Return Me.ebayListingFeePercentageField
            End Get
            Set
                Me.ebayListingFeePercentageField = value
            End Set
        End Property
        
        Public Property EbayTransactionFeePercentage() As Decimal
            Get
                ' Stored as given, with no link to EbayTransactionFee or EbayPrice.
                Return Me.ebayTransactionFeePercentageField
            End Get
            Set
                Me.ebayTransactionFeePercentageField = value
            End Set
        End Property
        
        Public Property PaypalFeePercentage() As Decimal
            Get
                ' Stored as given. PaypalFee is not recalculated from this percentage.
                Return Me.paypalFeePercentageField
            End Get
            Set
                Me.paypalFeePercentageField = value
            End Set
        End Property
        
        Public Property MaxDiscountPriceUserDefined() As Boolean
            Get
                ' This flag only records a choice. Changing MaxDiscountPrice does not raise it.
                Return Me.maxDiscountPriceUserDefinedField
            End Get
            Set
                Me.maxDiscountPriceUserDefinedField = value
            End Set
        End Property
        
        Public Property MaxDiscountPricePercentage() As Decimal
            Get
                ' Not applied to any price here. A change leaves MaxDiscountPrice as it was.
                Return Me.maxDiscountPricePercentageField
            End Get
            Set
                Me.maxDiscountPricePercentageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The fee amount is not derived from EbayListingFeePercentage. With a price of 100 and a
        ''' percentage of 10, this can still hold 3. Setting the fee also leaves
        ''' EbayListingFeeUserDefined unchanged.
        ''' </summary>
        Public Property EbayListingFee() As Decimal
            Get
                Return Me.ebayListingFeeField
            End Get
            Set
                Me.ebayListingFeeField = value
            End Set
        End Property
        
        Public Property EbayListingFeeUserDefined() As Boolean
            Get
                ' Stored as given. The fee amount and this flag may disagree.
                Return Me.ebayListingFeeUserDefinedField
            End Get
            Set
                Me.ebayListingFeeUserDefinedField = value
            End Set
        End Property
        
        Public Property EbayTransactionFee() As Decimal
            Get
                ' Not computed from EbayTransactionFeePercentage. With a price of 50 and a
                ' percentage of 10, this can still hold 2.
                Return Me.ebayTransactionFeeField
            End Get
            Set
                Me.ebayTransactionFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other user-defined flags, this one only records a choice. The setter of the
        ''' matching fee never raises it.
        ''' </summary>
        Public Property EbayTransactionFeeUserDefined() As Boolean
            Get
                Return Me.ebayTransactionFeeUserDefinedField
            End Get
            Set
                Me.ebayTransactionFeeUserDefinedField = value
            End Set
        End Property
        
        Public Property PaypalFee() As Decimal
            Get
                ' PaypalFee is not derived from PaypalFeePercentage. Both values are read back
                ' exactly as set.
                Return Me.paypalFeeField
            End Get
            Set
                Me.paypalFeeField = value
            End Set
        End Property
        
        Public Property PaypalFeeUserDefined() As Boolean
            Get
                ' This flag only records a choice. The PaypalFee setter never changes it.
                Return Me.paypalFeeUserDefinedField
            End Get
            Set
                Me.paypalFeeUserDefinedField = value
            End Set
        End Property
        
        Public Property EstimatedCost() As Decimal
            Get
                ' EstimatedCost, LastCost and AverageCost are three separate amounts. No one of
                ' them is filled in from another.
                Return Me.estimatedCostField
            End Get
            Set
                Me.estimatedCostField = value
            End Set
        End Property
        
        Public Property ShippingCost() As Decimal
            Get
                ' ShippingCost, ShippingPrice and ShippingPriceEbay are independent. A price below
                ' cost is stored without complaint.
                Return Me.shippingCostField
            End Get
            Set
                Me.shippingCostField = value
            End Set
        End Property
        
        Public Property ShippingPrice() As Decimal
            Get
                ' Stored as given. ShippingPriceEbay is not copied from this value.
                Return Me.shippingPriceField
            End Get
            Set
                Me.shippingPriceField = value
            End Set
        End Property
        
        Public Property ShippingPriceEbay() As Decimal
            Get
                ' Held apart from ShippingPrice. 0 is kept as 0 rather than falling back to the
                ' general shipping price.
                Return Me.shippingPriceEbayField
            End Get
            Set
                Me.shippingPriceEbayField = value
            End Set
        End Property
        
        Public Property ManufacturerSKU() As String
            Get
                ' Stored as given. It is not compared with ProductMasterSKU or with the other SKU
                ' fields.
                Return Me.manufacturerSKUField
            End Get
            Set
                Me.manufacturerSKUField = value
            End Set
        End Property
        
        Public Property eBaySaleQty() As Integer
            Get
                ' No bound is applied. A sale quantity of -1 is stored and read back as -1.
                Return Me.eBaySaleQtyField
            End Get
            Set
                Me.eBaySaleQtyField = value
            End Set
        End Property
        
        Public Property EbayPostpone() As Boolean
            Get
                ' Stored as given, with no effect on EbayListed or EbayStatus.
                Return Me.ebayPostponeField
            End Get
            Set
                Me.ebayPostponeField = value
            End Set
        End Property
        
        Public Property IsToBuy() As Boolean
            Get
                ' IsToBuy and IsBackOrder are independent flags. Neither setter changes the other.
                Return Me.isToBuyField
            End Get
            Set
                Me.isToBuyField = value
            End Set
        End Property
        
        Public Property IsBackOrder() As Boolean
            Get
                ' Stored as given. TotalLocationQty is not consulted when this flag is set.
                Return Me.isBackOrderField
            End Get
            Set
                Me.isBackOrderField = value
            End Set
        End Property
        
        Public Property AmazonPrice() As Decimal
            Get
                ' AmazonPrice is a separate Decimal. It does not follow SitePrice or ListPrice.
                Return Me.amazonPriceField
            End Get
            Set
                Me.amazonPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MaxDiscountPrice is not recomputed from MaxDiscountPricePercentage or from any price.
        ''' The flag MaxDiscountPriceUserDefined is likewise left as it was.
        ''' </summary>
        Public Property MaxDiscountPrice() As Decimal
            Get
                Return Me.maxDiscountPriceField
            End Get
            Set
                Me.maxDiscountPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a price elsewhere does not set this flag. It changes only through its own
        ''' setter.
        ''' </summary>
        Public Property IsUserDefinedPrice() As Boolean
            Get
                Return Me.isUserDefinedPriceField
            End Get
            Set
                Me.isUserDefinedPriceField = value
            End Set
        End Property
        
        Public Property WatchFrequency() As WatchFrequency
            Get
                ' The setter keeps whatever value arrives, whatever Watch holds.
                Return Me.watchFrequencyField
            End Get
            Set
                Me.watchFrequencyField = value
            End Set
        End Property
        
        Public Property PriceGrabberURL() As String
            Get
                ' Held as text with no Uri parsing. The value is kept even while
                ' PriceGrabberEnabled is False.
                Return Me.priceGrabberURLField
            End Get
            Set
                Me.priceGrabberURLField = value
            End Set
        End Property
        
        Public Property Watch() As Boolean
            Get
                Return Me.watchField
            End Get
            Set
                ' Turning Watch off does not reset WatchFrequency. The frequency stays stored for
                ' a later re-enable.
                Me.watchField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The low and high prices are stored without comparison. A low above the high is kept.
        ''' </summary>
        Public Property EbayLowPrice() As Decimal
            Get
                Return Me.ebayLowPriceField
            End Get
            Set
                Me.ebayLowPriceField = value
            End Set
        End Property
        
        Public Property EBayHighPrice() As Decimal
            Get
                ' Stored apart from EbayLowPrice and EbayPrice. EbayPrice is not checked to lie
                ' between the low and the high.
                Return Me.eBayHighPriceField
            End Get
            Set
                Me.eBayHighPriceField = value
            End Set
        End Property
        
        Public Property EBayListedBy() As Integer
            Get
                ' A plain Integer with no lookup. 0 reads the same as a field never set.
                Return Me.eBayListedByField
            End Get
            Set
                Me.eBayListedByField = value
            End Set
        End Property
        
        Public Property EbayPrice() As Decimal
            Get
                Return Me.ebayPriceField
            End Get
            Set
                ' Not derived from the low and high prices. A price of 12 with a range of 20 to 30
                ' is kept as given.
                Me.ebayPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EbayStatus and Status share a type but are independent values. Setting one never updates
        ''' the other.
        ''' </summary>
        Public Property EbayStatus() As ProductStatus
            Get
                Return Me.ebayStatusField
            End Get
            Set
                Me.ebayStatusField = value
            End Set
        End Property
        
        Public Property EbayListed() As Boolean
            Get
                ' EbayListed is a separate flag from EbayStatus. True here can stand beside any
                ' status value.
                Return Me.ebayListedField
            End Get
            Set
                Me.ebayListedField = value
            End Set
        End Property
        
        Public Property EbayLastListDate() As Date
            Get
                ' The listing date is not stamped by setting EbayListed. Both must be written if
                ' they are meant to agree.
                Return Me.ebayLastListDateField
            End Get
            Set
                Me.ebayLastListDateField = value
            End Set
        End Property
        
        Public Property EbayLastModifiedDate() As Date
            Get
                ' Stored as given. EbayLastModifiedDate is separate from DateModified and
                ' eBayProprtiesLastModified.
                Return Me.ebayLastModifiedDateField
            End Get
            Set
                Me.ebayLastModifiedDateField = value
            End Set
        End Property
        
        Public Property Researched() As Boolean
            Get
                ' Setting Researched to True does not stamp LastResearchDate or ResearchedBy.
                Return Me.researchedField
            End Get
            Set
                Me.researchedField = value
            End Set
        End Property
        
        Public Property LastResearchDate() As Date
            Get
                ' Stored as given. An unset value compares earlier than every real research date.
                Return Me.lastResearchDateField
            End Get
            Set
                Me.lastResearchDateField = value
            End Set
        End Property
        
        Public Property ResearchedBy() As Integer
            Get
                ' A plain Integer with no check that it names anyone. 0 is stored like any other
                ' number.
                Return Me.researchedByField
            End Get
            Set
                Me.researchedByField = value
            End Set
        End Property
        
        Public Property WeightUnits() As Integer
            Get
                ' WeightUnits is held apart from ActiveWeightUnit, although both describe weight
                ' units. They may disagree.
                Return Me.weightUnitsField
            End Get
            Set
                Me.weightUnitsField = value
            End Set
        End Property
        
        Public Property Rating() As Integer
            Get
                ' No range applies. A rating of 0, a negative number or a number above any scale
                ' is stored as given.
                Return Me.ratingField
            End Get
            Set
                Me.ratingField = value
            End Set
        End Property
        
        Public Property Priority() As Integer
            Get
                ' Stored as given. Larger and smaller numbers carry no built-in order of
                ' importance in this class.
                Return Me.priorityField
            End Get
            Set
                Me.priorityField = value
            End Set
        End Property
        
        Public Property IsEndOfLife() As Boolean
            Get
                ' Stored as given, with no effect on Status or on any channel switch.
                Return Me.isEndOfLifeField
            End Get
            Set
                Me.isEndOfLifeField = value
            End Set
        End Property
        
        Public Property LastCost() As Decimal
            Get
                ' Not averaged into AverageCost. After costs of 10 and then 20, AverageCost still
                ' holds whatever was last assigned to it, not 15.
                Return Me.lastCostField
            End Get
            Set
                Me.lastCostField = value
            End Set
        End Property
        
        Public Property AverageCost() As Decimal
            Get
                ' Stored as given. It is not recomputed when LastCost changes.
                Return Me.averageCostField
            End Get
            Set
                Me.averageCostField = value
            End Set
        End Property
        
        Public Property StorePrice() As Decimal
            Get
                ' StorePrice is a separate amount. It is not compared with SiteCost or any other
                ' cost.
                Return Me.storePriceField
            End Get
            Set
                Me.storePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateModified and ModifiedBy are not updated when other properties change. They keep
        ''' their last assigned values until set directly.
        ''' </summary>
        Public Property DateModified() As Date
            Get
                Return Me.dateModifiedField
            End Get
            Set
                Me.dateModifiedField = value
            End Set
        End Property
        
        Public Property ModifiedBy() As Integer
            Get
                ' A plain Integer that changes only through this setter. Editing other properties
                ' leaves it as it was.
                Return Me.modifiedByField
            End Get
            Set
                Me.modifiedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DateCreated and CreationDate are two separate fields. Nothing keeps them equal.
        ''' </summary>
        Public Property DateCreated() As Date
            Get
                Return Me.dateCreatedField
            End Get
            Set
                Me.dateCreatedField = value
            End Set
        End Property
        
        Public Property CreatedBy() As Integer
            Get
                ' Stored as given, with no link to ModifiedBy. The two may name different values.
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ID is text while ParentID is an Integer. Under Option Strict Off, a comparison such as
        ''' ID = ParentID compiles and converts the text to a number at run time: "007" then equals
        ''' 7, and "A7" throws InvalidCastException.
        ''' </summary>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property ProductName() As String
            Get
                ' Stored verbatim. The name is not trimmed, and it does not fall back to any title
                ' field.
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
            End Set
        End Property
        
        Public Property ProductTypeID() As Integer
            Get
                ' A plain Integer with no lookup. 0 reads the same as a field never set.
                Return Me.productTypeIDField
            End Get
            Set
                Me.productTypeIDField = value
            End Set
        End Property
        
        Public Property ListPrice() As Decimal
            Get
                Return Me.listPriceField
            End Get
            Set
                ' ListPrice, SitePrice and SiteCost are three separate Decimals. No margin or
                ' discount is computed from them here.
                Me.listPriceField = value
            End Set
        End Property
        
        Public Property SitePrice() As Decimal
            Get
                Return Me.sitePriceField
            End Get
            Set
                ' No relation to SiteCost is enforced. A SitePrice of 25 with a SiteCost of 30 is
                ' kept as given.
                Me.sitePriceField = value
            End Set
        End Property
        
        Public Property SiteCost() As Decimal
            Get
                Return Me.siteCostField
            End Get
            Set
                ' Stored as given. A negative cost is not rejected.
                Me.siteCostField = value
            End Set
        End Property
        
        Public Property MetaKeywords() As String
            Get
                Return Me.metaKeywordsField
            End Get
            Set
                ' Keyword text is kept verbatim. Separators and duplicate words are neither
                ' checked nor removed.
                Me.metaKeywordsField = value
            End Set
        End Property
        
        Public Property MetaDescription() As String
            Get
                Return Me.metaDescriptionField
            End Get
            Set
                ' Stored as given, with no length limit applied.
                Me.metaDescriptionField = value
            End Set
        End Property
        
        Public Property MetaTitle() As String
            Get
                Return Me.metaTitleField
            End Get
            Set
                ' Independent of ProductName and the other titles. Nothing does not fall back to
                ' another field.
                Me.metaTitleField = value
            End Set
        End Property
        
        Public Property TaxExempt() As Boolean
            Get
                Return Me.taxExemptField
            End Get
            Set
                ' TaxExempt does not clear TaxClass. A record can be exempt and still carry a
                ' class number.
                Me.taxExemptField = value
            End Set
        End Property
        
        Public Property TaxClass() As Integer
            Get
                Return Me.taxClassField
            End Get
            Set
                ' A plain Integer with no range check. The setter does not consult TaxExempt.
                Me.taxClassField = value
            End Set
        End Property
        
        Public Property NonShipping() As Boolean
            Get
                Return Me.nonShippingField
            End Get
            Set
                ' NonShipping and ShipSeparately can both be True. Neither setter clears the other
                ' or any shipping amount.
                Me.nonShippingField = value
            End Set
        End Property
        
        Public Property ShipSeparately() As Boolean
            Get
                Return Me.shipSeparatelyField
            End Get
            Set
                ' Stored as given, with no link to the shipping dimensions or weights.
                Me.shipSeparatelyField = value
            End Set
        End Property
        
        Public Property DropShipMode() As ProductDropShipMode
            Get
                Return Me.dropShipModeField
            End Get
            Set
                ' The setter keeps whatever value arrives, with no check.
                Me.dropShipModeField = value
            End Set
        End Property
        
        Public Property BonanzaMerchantSKU() As String
            Get
                Return Me.bonanzaMerchantSKUField
            End Get
            Set
                ' Stored as given, with no uniqueness check and no link to the other SKU fields.
                Me.bonanzaMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Height, Width and Length are Decimal, while the shipping dimensions are Double. Under
        ''' Option Strict Off, copying between them converts implicitly, and a Double that is
        ''' infinite, NaN or outside the Decimal range throws OverflowException.
        ''' </summary>
        Public Property Height() As Decimal
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The unit code is stored apart from Height. Changing it does not rescale the value.
        ''' </summary>
        Public Property HeightUnits() As Integer
            Get
                Return Me.heightUnitsField
            End Get
            Set
                Me.heightUnitsField = value
            End Set
        End Property
        
        Public Property Width() As Decimal
            Get
                Return Me.widthField
            End Get
            Set
                ' Width is a Decimal like Height. A ShippingWidth of 0.1 copied here under Option
                ' Strict Off becomes exactly 0.1, because the conversion keeps 15 significant
                ' digits.
                Me.widthField = value
            End Set
        End Property
        
        Public Property WidthUnits() As Integer
            Get
                Return Me.widthUnitsField
            End Get
            Set
                ' Changing the code does not rescale Width. A width of 10 stays 10 whatever unit
                ' it claims.
                Me.widthUnitsField = value
            End Set
        End Property
        
        Public Property Length() As Decimal
            Get
                Return Me.lengthField
            End Get
            Set
                ' Stored as given. Negative lengths are not rejected.
                Me.lengthField = value
            End Set
        End Property
        
        Public Property LengthUnits() As Integer
            Get
                Return Me.lengthUnitsField
            End Get
            Set
                ' Held apart from ShippingLengthUnits. The two length unit codes may differ.
                Me.lengthUnitsField = value
            End Set
        End Property
        
        Public Property ShippingWeightUnits() As Integer
            Get
                Return Me.shippingWeightUnitsField
            End Get
            Set
                ' ShippingWeightUnits is a third weight unit field, independent of WeightUnits and
                ' ActiveWeightUnit.
                Me.shippingWeightUnitsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double cannot hold most decimal fractions exactly. Adding 0.1 and 0.2 gives
        ''' 0.30000000000000004, where the Decimal Length would keep 0.3, so equality tests between
        ''' the two sets of dimensions can fail on values that look equal.
        ''' </summary>
        Public Property ShippingLength() As Double
            Get
                Return Me.shippingLengthField
            End Get
            Set
                Me.shippingLengthField = value
            End Set
        End Property
        
        Public Property ShippingWidth() As Double
            Get
                Return Me.shippingWidthField
            End Get
            Set
                ' Double accepts NaN and infinity, and both are stored as given. NaN never equals
                ' itself, so ShippingWidth = ShippingWidth is False when it holds NaN.
                Me.shippingWidthField = value
            End Set
        End Property
        
        Public Property ShippingHeight() As Double
            Get
                Return Me.shippingHeightField
            End Get
            Set
                ' Stored as given. Dividing a nonzero value by a stored 0 gives infinity rather
                ' than throwing an exception.
                Me.shippingHeightField = value
            End Set
        End Property
        
        Public Property Status() As ProductStatus
            Get
                Return Me.statusField
            End Get
            Set
                ' Status is written only here. EbayStatus is not changed when Status changes.
                Me.statusField = value
            End Set
        End Property
        
        Public Property ImageFileSmall() As String
            Get
                Return Me.imageFileSmallField
            End Get
            Set
                ' The small and medium image names are separate strings. Setting one does not fill
                ' in the other.
                Me.imageFileSmallField = value
            End Set
        End Property
        
        Public Property ImageFileMedium() As String
            Get
                Return Me.imageFileMediumField
            End Get
            Set
                ' Stored as given, with no check that the name refers to an existing file.
                Me.imageFileMediumField = value
            End Set
        End Property
        
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                ' Written only through this setter. DateCreated is left as it was.
                Me.creationDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No lower bound applies here; zero and negative quantities are stored as given.
        ''' </summary>
        Public Property MinimumQty() As Integer
            Get
                Return Me.minimumQtyField
            End Get
            Set
                Me.minimumQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A parent of 0 is indistinguishable from one assigned Nothing, since both store 0.
        ''' </summary>
        Public Property ParentID() As Integer
            Get
                Return Me.parentIDField
            End Get
            Set
                ' Under Option Strict Off, a String assigned here converts first. "12" stores 12,
                ' while "" or "x" throws InvalidCastException before the field is written.
                Me.parentIDField = value
            End Set
        End Property
    End Class
    
End Namespace
