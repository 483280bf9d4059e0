' Holds product settings as plain read/write properties on Product. Each getter returns one
' instance field, and each setter overwrites that same field with no validation, conversion, event
' or other side effect. Data moves only when a caller assigns a value and a later caller reads it
' back. No property reads or writes any field but its own, so there is no required call order and
' no state shared between properties. Related values, such as a price and its UseDefault flag, an
' Enabled flag and its date, a start and end date, or a failure message, count and date, are
' stored independently, and nothing here keeps them consistent.
Namespace POServices
    Partial Public Class Product

        ''' <summary>
        ''' uBidCategoryID2 is kept in a field separate from uBidCategoryID, so setting one never
        ''' changes the other. Integer has no empty state, so assigning Nothing stores 0, and the
        ''' getter cannot tell that from a real 0.
        ''' </summary>
        Public Property uBidCategoryID2() As Integer
            Get
                Return Me.uBidCategoryID2Field
            End Get
            Set(value As Integer)
                ' The setter only assigns. It raises no change notification, so anything watching
                ' this object is not told when the value changes.
                Me.uBidCategoryID2Field = value
            End Set
        End Property

        ''' <summary>
        ''' uBidPriceUseDefault and uBidPrice are stored independently. Turning the flag on does not
        ''' clear uBidPrice, and setting a price does not turn the flag off, so a reader that needs
        ''' both must read both.
        ''' </summary>
        Public Property uBidPriceUseDefault() As Boolean
            Get
                Return Me.uBidPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.uBidPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps the exact base-10 value given, with no rounding to cents. Assigning 12.345
        ''' returns 12.345, not 12.35, and negative values are stored the same way.
        ''' </summary>
        Public Property uBidPrice() As Decimal
            Get
                Return Me.uBidPriceField
            End Get
            Set(value As Decimal)
                Me.uBidPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' uBidEnabled is a bare flag. Setting it to False leaves every other uBid value, including
        ''' uBidMerchantSKU and uBidPrice, untouched, so they read back unchanged if it is set True
        ''' again.
        ''' </summary>
        Public Property uBidEnabled() As Boolean
            Get
                Return Me.uBidEnabledField
            End Get
            Set(value As Boolean)
                Me.uBidEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' String properties here may hold Nothing, an empty string or any text, with no trimming
        ''' or length limit applied. A caller that uses a member such as Length on the result must
        ''' allow for Nothing, which raises NullReferenceException.
        ''' </summary>
        Public Property uBidMerchantSKU() As String
            Get
                Return Me.uBidMerchantSKUField
            End Get
            Set(value As String)
                Me.uBidMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' uBidProductName, uBidSubTitle and MagentoTitle are separate strings. None falls back to
        ''' another when empty, and none is shortened to a length limit here.
        ''' </summary>
        Public Property uBidProductName() As String
            Get
                Return Me.uBidProductNameField
            End Get
            Set(value As String)
                Me.uBidProductNameField = value
            End Set
        End Property

        Public Property uBidCategoryID() As Integer
            Get
                Return Me.uBidCategoryIDField
            End Get
            Set(value As Integer)
                Me.uBidCategoryIDField = value
            End Set
        End Property

        ''' <summary>
        ''' uBidWarrantyDetail and the Boolean uBidWarrantyOver90 below are not linked. The text is
        ''' not parsed to set the flag, and the flag does not require any text.
        ''' </summary>
        Public Property uBidWarrantyDetail() As String
            Get
                Return Me.uBidWarrantyDetailField
            End Get
            Set(value As String)
                Me.uBidWarrantyDetailField = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores whatever uBidProductCondition value it is given. No check is made
        ''' against any list of allowed conditions.
        ''' </summary>
        Public Property uBidProductCondition() As uBidProductCondition
            Get
                Return Me.uBidProductConditionField
            End Get
            Set(value As uBidProductCondition)
                Me.uBidProductConditionField = value
            End Set
        End Property

        Public Property uBidSubTitle() As String
            Get
                Return Me.uBidSubTitleField
            End Get
            Set(value As String)
                Me.uBidSubTitleField = value
            End Set
        End Property

        Public Property uBidWarrantyOver90() As Boolean
            Get
                Return Me.uBidWarrantyOver90Field
            End Get
            Set(value As Boolean)
                Me.uBidWarrantyOver90Field = value
            End Set
        End Property

        ''' <summary>
        ''' uBidStandardNotice and uBidShipRestrictions are kept as raw text. No parsing into
        ''' separate rules happens in this code.
        ''' </summary>
        Public Property uBidStandardNotice() As String
            Get
                Return Me.uBidStandardNoticeField
            End Get
            Set(value As String)
                Me.uBidStandardNoticeField = value
            End Set
        End Property

        Public Property uBidShipRestrictions() As String
            Get
                Return Me.uBidShipRestrictionsField
            End Get
            Set(value As String)
                Me.uBidShipRestrictionsField = value
            End Set
        End Property

        ''' <summary>
        ''' DoNotPostonEbayBeforeDateEnabled and DoNotPostonEbayBeforeDate are separate fields. The
        ''' date keeps its value while the flag is False, and the flag can be True while the date
        ''' holds whatever was last assigned.
        ''' </summary>
        Public Property DoNotPostonEbayBeforeDateEnabled() As Boolean
            Get
                Return Me.doNotPostonEbayBeforeDateEnabledField
            End Get
            Set(value As Boolean)
                Me.doNotPostonEbayBeforeDateEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so this property cannot hold Nothing. Assigning Nothing stores
        ''' Date.MinValue, which a reader sees as an ordinary date. The Kind of the given value is
        ''' kept as passed, with no time-zone conversion.
        ''' </summary>
        Public Property DoNotPostonEbayBeforeDate() As Date
            Get
                Return Me.doNotPostonEbayBeforeDateField
            End Get
            Set(value As Date)
                Me.doNotPostonEbayBeforeDateField = value
            End Set
        End Property

        ''' <summary>
        ''' MaxQtyShipFromSite accepts any Integer, including 0 and negatives. No lower or upper
        ''' bound is applied here.
        ''' </summary>
        Public Property MaxQtyShipFromSite() As Integer
            Get
                Return Me.maxQtyShipFromSiteField
            End Get
            Set(value As Integer)
                Me.maxQtyShipFromSiteField = value
            End Set
        End Property

        ''' <summary>
        ''' eBayPhotoDisplayModeUseDefault is paired by name with eBayPhotoDisplayMode further down,
        ''' but the two are separate fields and neither setter touches the other.
        ''' </summary>
        Public Property eBayPhotoDisplayModeUseDefault() As Boolean
            Get
                Return Me.eBayPhotoDisplayModeUseDefaultField
            End Get
            Set(value As Boolean)
                Me.eBayPhotoDisplayModeUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' AmazonNumberOfSellers, SalesRank and the price properties that follow are each stored as
        ''' given. None is computed from another; for example, LowestNewPrice is not derived from
        ''' MyPriceOnAmazon or MegaSellerPrice.
        ''' </summary>
        Public Property AmazonNumberOfSellers() As Integer
            Get
                Return Me.amazonNumberOfSellersField
            End Get
            Set(value As Integer)
                Me.amazonNumberOfSellersField = value
            End Set
        End Property

        Public Property MyPriceOnAmazon() As Decimal
            Get
                Return Me.myPriceOnAmazonField
            End Get
            Set(value As Decimal)
                Me.myPriceOnAmazonField = value
            End Set
        End Property

        ''' <summary>
        ''' LowestSupSavShipPrice is stored as given. Decimal has no empty state, so 0 here may be a
        ''' real price or the result of assigning Nothing.
        ''' </summary>
        Public Property LowestSupSavShipPrice() As Decimal
            Get
                Return Me.lowestSupSavShipPriceField
            End Get
            Set(value As Decimal)
                Me.lowestSupSavShipPriceField = value
            End Set
        End Property

        Public Property SalesRank() As Integer
            Get
                Return Me.salesRankField
            End Get
            Set(value As Integer)
                Me.salesRankField = value
            End Set
        End Property

        Public Property MegaSellerPrice() As Decimal
            Get
                Return Me.megaSellerPriceField
            End Get
            Set(value As Decimal)
                Me.megaSellerPriceField = value
            End Set
        End Property

        Public Property LowestNewPrice() As Decimal
            Get
                Return Me.lowestNewPriceField
            End Get
            Set(value As Decimal)
                Me.lowestNewPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' IhaveTheBuyBox is a stored flag, not a comparison. It is not worked out from
        ''' BuyBoxNewPriceShipping or MyPriceOnAmazon, so it stays whatever was last assigned even
        ''' after those prices change.
        ''' </summary>
        Public Property IhaveTheBuyBox() As Boolean
            Get
                Return Me.ihaveTheBuyBoxField
            End Get
            Set(value As Boolean)
                Me.ihaveTheBuyBoxField = value
            End Set
        End Property

        Public Property BuyBoxNewPriceShipping() As Decimal
            Get
                Return Me.buyBoxNewPriceShippingField
            End Get
            Set(value As Decimal)
                Me.buyBoxNewPriceShippingField = value
            End Set
        End Property

        ''' <summary>
        ''' PriceFallEnabled has its own field, distinct from IsPriceFallEnabled further down.
        ''' Setting one leaves the other unchanged, so PriceFallEnabled can be True while
        ''' IsPriceFallEnabled is False.
        ''' </summary>
        Public Property PriceFallEnabled() As Boolean
            Get
                Return Me.priceFallEnabledField
            End Get
            Set(value As Boolean)
                Me.priceFallEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' PriceFallPrice and PriceFallPriceUseDefault are independent. A price set while the flag
        ''' is True is still returned unchanged by this getter.
        ''' </summary>
        Public Property PriceFallPrice() As Decimal
            Get
                Return Me.priceFallPriceField
            End Get
            Set(value As Decimal)
                Me.priceFallPriceField = value
            End Set
        End Property

        Public Property PriceFallPriceUseDefault() As Boolean
            Get
                Return Me.priceFallPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.priceFallPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' eBayRestockingFee is a String, not a Decimal. Any text is accepted, and no numeric
        ''' parsing or range check happens here.
        ''' </summary>
        Public Property eBayRestockingFee() As String
            Get
                Return Me.eBayRestockingFeeField
            End Get
            Set(value As String)
                Me.eBayRestockingFeeField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing checks that this end date falls after AmazonSpecialPriceStartDate, so an end
        ''' earlier than the start is stored exactly as given. AmazonSpecialPrice is kept regardless
        ''' of either date.
        ''' </summary>
        Public Property AmazonSpecialPriceEndDate() As Date
            Get
                Return Me.amazonSpecialPriceEndDateField
            End Get
            Set(value As Date)
                Me.amazonSpecialPriceEndDateField = value
            End Set
        End Property

        Public Property AmazonSpecialPriceStartDate() As Date
            Get
                Return Me.amazonSpecialPriceStartDateField
            End Get
            Set(value As Date)
                Me.amazonSpecialPriceStartDateField = value
            End Set
        End Property

        ''' <summary>
        ''' AmazonSpecialPrice is returned as stored, whatever the start and end dates are. This
        ''' getter does not compare them with the current time.
        ''' </summary>
        Public Property AmazonSpecialPrice() As Decimal
            Get
                Return Me.amazonSpecialPriceField
            End Get
            Set(value As Decimal)
                Me.amazonSpecialPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' eBayEndListingInDaysEnabled does not gate eBayEndListingInDays. The day count below is
        ''' stored and returned the same way whether this flag is True or False.
        ''' </summary>
        Public Property eBayEndListingInDaysEnabled() As Boolean
            Get
                Return Me.eBayEndListingInDaysEnabledField
            End Get
            Set(value As Boolean)
                Me.eBayEndListingInDaysEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' Any Integer is accepted, so 0 or a negative day count is stored unchanged. No conversion
        ''' to a date is done here.
        ''' </summary>
        Public Property eBayEndListingInDays() As Integer
            Get
                Return Me.eBayEndListingInDaysField
            End Get
            Set(value As Integer)
                Me.eBayEndListingInDaysField = value
            End Set
        End Property

        Public Property eBayEnableGlobalShippingProgram() As Boolean
            Get
                Return Me.eBayEnableGlobalShippingProgramField
            End Get
            Set(value As Boolean)
                Me.eBayEnableGlobalShippingProgramField = value
            End Set
        End Property

        ''' <summary>
        ''' MagentoFreeShippingEnabled is a bare flag. Setting it does not alter any shipping price
        ''' property of this class.
        ''' </summary>
        Public Property MagentoFreeShippingEnabled() As Boolean
            Get
                Return Me.magentoFreeShippingEnabledField
            End Get
            Set(value As Boolean)
                Me.magentoFreeShippingEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' QueuedJobUserID and QueuedJobNumber are set by separate assignments. Between the two, a
        ''' reader may see one updated while the other still holds its previous value.
        ''' </summary>
        Public Property QueuedJobUserID() As Integer
            Get
                Return Me.queuedJobUserIDField
            End Get
            Set(value As Integer)
                Me.queuedJobUserIDField = value
            End Set
        End Property

        Public Property QueuedJobNumber() As Integer
            Get
                Return Me.queuedJobNumberField
            End Get
            Set(value As Integer)
                Me.queuedJobNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' NewEggDotComCategoryID is unrelated to uBidCategoryID and uBidCategoryID2 in this code.
        ''' Each category ID lives in its own field.
        ''' </summary>
        Public Property NewEggDotComCategoryID() As Integer
            Get
                Return Me.newEggDotComCategoryIDField
            End Get
            Set(value As Integer)
                Me.newEggDotComCategoryIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Whatever PhotoDisplayCodeType value is assigned is stored as is.
        ''' eBayPhotoDisplayModeUseDefault above is not consulted by this getter.
        ''' </summary>
        Public Property eBayPhotoDisplayMode() As PhotoDisplayCodeType
            Get
                Return Me.eBayPhotoDisplayModeField
            End Get
            Set(value As PhotoDisplayCodeType)
                Me.eBayPhotoDisplayModeField = value
            End Set
        End Property

        Public Property BonanzaEnabled() As Boolean
            Get
                Return Me.bonanzaEnabledField
            End Get
            Set(value As Boolean)
                Me.bonanzaEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' eBayPriceUseDefault is only stored. No getter here reads it when returning a price.
        ''' </summary>
        Public Property eBayPriceUseDefault() As Boolean
            Get
                Return Me.eBayPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.eBayPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' VendorCentralMerchantSKU is kept whether or not VendorCentralEnabled is True. Disabling
        ''' does not clear it.
        ''' </summary>
        Public Property VendorCentralMerchantSKU() As String
            Get
                Return Me.vendorCentralMerchantSKUField
            End Get
            Set(value As String)
                Me.vendorCentralMerchantSKUField = value
            End Set
        End Property

        Public Property VendorCentralEnabled() As Boolean
            Get
                Return Me.vendorCentralEnabledField
            End Get
            Set(value As Boolean)
                Me.vendorCentralEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' WayfairSafetyQtyUseDefault and WayfairSafetyQty are a flag and a number in separate
        ''' fields. Reading either one ignores the other.
        ''' </summary>
        Public Property WayfairSafetyQtyUseDefault() As Boolean
            Get
                Return Me.wayfairSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.wayfairSafetyQtyUseDefaultField = value
            End Set
        End Property

        Public Property WayfairSafetyQty() As Integer
            Get
                Return Me.wayfairSafetyQtyField
            End Get
            Set(value As Integer)
                Me.wayfairSafetyQtyField = value
            End Set
        End Property

        Public Property WayfairPriceUseDefault() As Boolean
            Get
                Return Me.wayfairPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.wayfairPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' WayfairPrice and WayfairCost are independent Decimals with no margin check. A price
        ''' below cost, such as 8.00 against 10.00, is stored without complaint.
        ''' </summary>
        Public Property WayfairPrice() As Decimal
            Get
                Return Me.wayfairPriceField
            End Get
            Set(value As Decimal)
                Me.wayfairPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' WayfairProductID is a String, so leading zeros and non-digit characters are kept as
        ''' given.
        ''' </summary>
        Public Property WayfairProductID() As String
            Get
                Return Me.wayfairProductIDField
            End Get
            Set(value As String)
                Me.wayfairProductIDField = value
            End Set
        End Property

        Public Property WayfairCost() As Decimal
            Get
                Return Me.wayfairCostField
            End Get
            Set(value As Decimal)
                Me.wayfairCostField = value
            End Set
        End Property

        ''' <summary>
        ''' DSWMerchantSKU and the other DSW values are kept when DSWEnabled is False or
        ''' DSWDiscontinued is True. No setter here clears them.
        ''' </summary>
        Public Property DSWMerchantSKU() As String
            Get
                Return Me.dSWMerchantSKUField
            End Get
            Set(value As String)
                Me.dSWMerchantSKUField = value
            End Set
        End Property

        Public Property DSWEnabled() As Boolean
            Get
                Return Me.dSWEnabledField
            End Get
            Set(value As Boolean)
                Me.dSWEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' DSWDiscontinuedOn is not set when DSWDiscontinued becomes True. A caller that wants the
        ''' date recorded must assign it too; otherwise it keeps its previous value.
        ''' </summary>
        Public Property DSWDiscontinuedOn() As Date
            Get
                Return Me.dSWDiscontinuedOnField
            End Get
            Set(value As Date)
                Me.dSWDiscontinuedOnField = value
            End Set
        End Property

        Public Property DSWDiscontinued() As Boolean
            Get
                Return Me.dSWDiscontinuedField
            End Get
            Set(value As Boolean)
                Me.dSWDiscontinuedField = value
            End Set
        End Property

        Public Property DSWSafetyQtyUseDefault() As Boolean
            Get
                Return Me.dSWSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.dSWSafetyQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' DSWSafetyQty is any Integer, including negatives. It is not subtracted from any quantity
        ''' in this code.
        ''' </summary>
        Public Property DSWSafetyQty() As Integer
            Get
                Return Me.dSWSafetyQtyField
            End Get
            Set(value As Integer)
                Me.dSWSafetyQtyField = value
            End Set
        End Property

        Public Property DSWPriceUseDefault() As Boolean
            Get
                Return Me.dSWPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.dSWPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' DSWPrice is returned as stored even when DSWPriceUseDefault is True. The getter does not
        ''' look at the flag.
        ''' </summary>
        Public Property DSWPrice() As Decimal
            Get
                Return Me.dSWPriceField
            End Get
            Set(value As Decimal)
                Me.dSWPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' The Gilt properties follow the same layout as the DSW ones: SKU, enabled flag,
        ''' discontinued flag and date, safety quantity and price. Each has its own field, with no
        ''' cross-checks.
        ''' </summary>
        Public Property GiltMerchantSKU() As String
            Get
                Return Me.giltMerchantSKUField
            End Get
            Set(value As String)
                Me.giltMerchantSKUField = value
            End Set
        End Property

        Public Property GiltEnabled() As Boolean
            Get
                Return Me.giltEnabledField
            End Get
            Set(value As Boolean)
                Me.giltEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' GiltDiscontinuedOn can hold a date while GiltDiscontinued is False, and the reverse. The
        ''' two setters never touch each other.
        ''' </summary>
        Public Property GiltDiscontinuedOn() As Date
            Get
                Return Me.giltDiscontinuedOnField
            End Get
            Set(value As Date)
                Me.giltDiscontinuedOnField = value
            End Set
        End Property

        Public Property GiltDiscontinued() As Boolean
            Get
                Return Me.giltDiscontinuedField
            End Get
            Set(value As Boolean)
                Me.giltDiscontinuedField = value
            End Set
        End Property

        Public Property GiltSafetyQtyUseDefault() As Boolean
            Get
                Return Me.giltSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.giltSafetyQtyUseDefaultField = value
            End Set
        End Property

        Public Property GiltSafetyQty() As Integer
            Get
                Return Me.giltSafetyQtyField
            End Get
            Set(value As Integer)
                Me.giltSafetyQtyField = value
            End Set
        End Property

        Public Property GiltPriceUseDefault() As Boolean
            Get
                Return Me.giltPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.giltPriceUseDefaultField = value
            End Set
        End Property

        Public Property GiltPrice() As Decimal
            Get
                Return Me.giltPriceField
            End Get
            Set(value As Decimal)
                Me.giltPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' HayneedleEnabled, further down, is a separate field. Setting it does not change any of
        ''' these Hayneedle values.
        ''' </summary>
        Public Property HayneedleSafetyQtyUseDefault() As Boolean
            Get
                Return Me.hayneedleSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.hayneedleSafetyQtyUseDefaultField = value
            End Set
        End Property

        Public Property HayneedleSafetyQty() As Integer
            Get
                Return Me.hayneedleSafetyQtyField
            End Get
            Set(value As Integer)
                Me.hayneedleSafetyQtyField = value
            End Set
        End Property

        Public Property HayneedlePriceUseDefault() As Boolean
            Get
                Return Me.hayneedlePriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.hayneedlePriceUseDefaultField = value
            End Set
        End Property

        Public Property HayneedlePrice() As Decimal
            Get
                Return Me.hayneedlePriceField
            End Get
            Set(value As Decimal)
                Me.hayneedlePriceField = value
            End Set
        End Property

        ''' <summary>
        ''' HayneedleLeadTime and HayneedleBackOrderDays are separate Integers, and neither is
        ''' computed from the other. A lead time of 3 and back-order days of 10 are both returned as
        ''' given.
        ''' </summary>
        Public Property HayneedleLeadTime() As Integer
            Get
                Return Me.hayneedleLeadTimeField
            End Get
            Set(value As Integer)
                Me.hayneedleLeadTimeField = value
            End Set
        End Property

        Public Property HayneedleLeadTimeUseDefault() As Boolean
            Get
                Return Me.hayneedleLeadTimeUseDefaultField
            End Get
            Set(value As Boolean)
                Me.hayneedleLeadTimeUseDefaultField = value
            End Set
        End Property

        Public Property HayneedleDiscontinued() As Boolean
            Get
                Return Me.hayneedleDiscontinuedField
            End Get
            Set(value As Boolean)
                Me.hayneedleDiscontinuedField = value
            End Set
        End Property

        Public Property HayneedleDiscontinuedOn() As Date
            Get
                Return Me.hayneedleDiscontinuedOnField
            End Get
            Set(value As Date)
                Me.hayneedleDiscontinuedOnField = value
            End Set
        End Property

        ''' <summary>
        ''' HayneedleListingID is text, so identifiers with letters or leading zeros survive
        ''' unchanged.
        ''' </summary>
        Public Property HayneedleListingID() As String
            Get
                Return Me.hayneedleListingIDField
            End Get
            Set(value As String)
                Me.hayneedleListingIDField = value
            End Set
        End Property

        Public Property HayneedleBackOrderDays() As Integer
            Get
                Return Me.hayneedleBackOrderDaysField
            End Get
            Set(value As Integer)
                Me.hayneedleBackOrderDaysField = value
            End Set
        End Property

        ''' <summary>
        ''' The ATGStores flag and quantity are stored like the Wayfair pair. ATGStoresEnabled
        ''' further down is a separate field and does not reset them.
        ''' </summary>
        Public Property ATGStoresSafetyQtyUseDefault() As Boolean
            Get
                Return Me.aTGStoresSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.aTGStoresSafetyQtyUseDefaultField = value
            End Set
        End Property

        Public Property ATGStoresSafetyQty() As Integer
            Get
                Return Me.aTGStoresSafetyQtyField
            End Get
            Set(value As Integer)
                Me.aTGStoresSafetyQtyField = value
            End Set
        End Property

        Public Property ATGStoresPriceUseDefault() As Boolean
            Get
                Return Me.aTGStoresPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.aTGStoresPriceUseDefaultField = value
            End Set
        End Property

        Public Property ATGStoresPrice() As Decimal
            Get
                Return Me.aTGStoresPriceField
            End Get
            Set(value As Decimal)
                Me.aTGStoresPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' OverStockMerchantSKU is independent of DisconnectFromInventoryOverStock and
        ''' OverStockOptionDescription. Changing either leaves this SKU as it was.
        ''' </summary>
        Public Property OverStockMerchantSKU() As String
            Get
                Return Me.overStockMerchantSKUField
            End Get
            Set(value As String)
                Me.overStockMerchantSKUField = value
            End Set
        End Property

        Public Property MagentoTitle() As String
            Get
                Return Me.magentoTitleField
            End Get
            Set(value As String)
                Me.magentoTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' MaxQtyPerShippingPackageEnabled is declared here, but its count,
        ''' MaxQtyPerShippingPackage, appears much later. They are separate fields, and the count is
        ''' returned whatever this flag holds.
        ''' </summary>
        Public Property MaxQtyPerShippingPackageEnabled() As Boolean
            Get
                Return Me.maxQtyPerShippingPackageEnabledField
            End Get
            Set(value As Boolean)
                Me.maxQtyPerShippingPackageEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' ASIN and ParentASIN are plain strings. Nothing checks that they differ or that
        ''' ParentASIN is set when ASIN is.
        ''' </summary>
        Public Property ASIN() As String
            Get
                Return Me.aSINField
            End Get
            Set(value As String)
                Me.aSINField = value
            End Set
        End Property

        Public Property ParentASIN() As String
            Get
                Return Me.parentASINField
            End Get
            Set(value As String)
                Me.parentASINField = value
            End Set
        End Property

        ''' <summary>
        ''' UnbeatableSalesEnabled, the SKU and the safety quantity pair are independent. The
        ''' enabled flag is named differently from the other Enabled flags but behaves the same way.
        ''' </summary>
        Public Property UnbeatableMerchantSKU() As String
            Get
                Return Me.unbeatableMerchantSKUField
            End Get
            Set(value As String)
                Me.unbeatableMerchantSKUField = value
            End Set
        End Property

        Public Property UnbeatableSalesEnabled() As Boolean
            Get
                Return Me.unbeatableSalesEnabledField
            End Get
            Set(value As Boolean)
                Me.unbeatableSalesEnabledField = value
            End Set
        End Property

        Public Property UnbeatableSafetyQty() As Integer
            Get
                Return Me.unbeatableSafetyQtyField
            End Get
            Set(value As Integer)
                Me.unbeatableSafetyQtyField = value
            End Set
        End Property

        Public Property UnbeatableSafetyQtyUseDefault() As Boolean
            Get
                Return Me.unbeatableSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.unbeatableSafetyQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' SearsSaleStartDate is stored alone. No getter here compares it with the current time.
        ''' </summary>
        Public Property SearsSaleStartDate() As Date
            Get
                Return Me.searsSaleStartDateField
            End Get
            Set(value As Date)
                Me.searsSaleStartDateField = value
            End Set
        End Property

        ''' <summary>
        ''' SearsPostingFailureOn, SearsPostingFailureReason and SearsPostingFailureCounts describe
        ''' one failure but are set one at a time. Recording a failure needs all three assignments,
        ''' and clearing the reason does not reset the count or date.
        ''' </summary>
        Public Property SearsPostingFailureOn() As Date
            Get
                Return Me.searsPostingFailureOnField
            End Get
            Set(value As Date)
                Me.searsPostingFailureOnField = value
            End Set
        End Property

        Public Property SearsPostingFailureReason() As String
            Get
                Return Me.searsPostingFailureReasonField
            End Get
            Set(value As String)
                Me.searsPostingFailureReasonField = value
            End Set
        End Property

        ''' <summary>
        ''' The count is replaced, not added to. Writing SearsPostingFailureCounts += 1 reads
        ''' through the getter and writes through the setter, so a count of 2 becomes 3 only because
        ''' the caller did the addition.
        ''' </summary>
        Public Property SearsPostingFailureCounts() As Integer
            Get
                Return Me.searsPostingFailureCountsField
            End Get
            Set(value As Integer)
                Me.searsPostingFailureCountsField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_MerchantSKU is distinct from BDC_SKU_FindFailureMessage and
        ''' BDC_SKU_FindFailureCount. A failed lookup recorded there does not blank this SKU.
        ''' </summary>
        Public Property BDC_MerchantSKU() As String
            Get
                Return Me.bDC_MerchantSKUField
            End Get
            Set(value As String)
                Me.bDC_MerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' Each SKU property keeps its own field. For example, eBayMerchantSKU, AmazonMerchantSKU
        ''' and SearsMerchantSKU can all differ for one product, and none falls back to another when
        ''' one is Nothing.
        ''' </summary>
        Public Property eBayMerchantSKU() As String
            Get
                Return Me.eBayMerchantSKUField
            End Get
            Set(value As String)
                Me.eBayMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' EBayItemConditionDescription starts with a capital E, unlike the other eBay properties.
        ''' VB identifiers are case-insensitive, so a reference written as
        ''' eBayItemConditionDescription still binds to it.
        ''' </summary>
        Public Property EBayItemConditionDescription() As String
            Get
                Return Me.eBayItemConditionDescriptionField
            End Get
            Set(value As String)
                Me.eBayItemConditionDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' ReserveQtyTotal is a stored total, not a sum worked out from other quantities. It
        ''' changes only when assigned.
        ''' </summary>
        Public Property ReserveQtyTotal() As Integer
            Get
                Return Me.reserveQtyTotalField
            End Get
            Set(value As Integer)
                Me.reserveQtyTotalField = value
            End Set
        End Property

        ''' <summary>
        ''' WayfairEnabled sits apart from the other Wayfair properties but is just another field.
        ''' Setting it False leaves WayfairPrice, WayfairCost and WayfairProductID intact.
        ''' </summary>
        Public Property WayfairEnabled() As Boolean
            Get
                Return Me.wayfairEnabledField
            End Get
            Set(value As Boolean)
                Me.wayfairEnabledField = value
            End Set
        End Property

        Public Property HayneedleEnabled() As Boolean
            Get
                Return Me.hayneedleEnabledField
            End Get
            Set(value As Boolean)
                Me.hayneedleEnabledField = value
            End Set
        End Property

        Public Property ATGStoresEnabled() As Boolean
            Get
                Return Me.aTGStoresEnabledField
            End Get
            Set(value As Boolean)
                Me.aTGStoresEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_SKU_FindFailureMessage and BDC_SKU_FindFailureCount are set independently, so a
        ''' message can remain after the count is set to 0. Resetting a failure means assigning
        ''' both.
        ''' </summary>
        Public Property BDC_SKU_FindFailureMessage() As String
            Get
                Return Me.bDC_SKU_FindFailureMessageField
            End Get
            Set(value As String)
                Me.bDC_SKU_FindFailureMessageField = value
            End Set
        End Property

        Public Property BDC_SKU_FindFailureCount() As Integer
            Get
                Return Me.bDC_SKU_FindFailureCountField
            End Get
            Set(value As Integer)
                Me.bDC_SKU_FindFailureCountField = value
            End Set
        End Property

        ''' <summary>
        ''' Each of the six DisconnectFromInventory flags from here on is its own Boolean. Turning
        ''' one on does not affect the others, so they can be all True, all False or mixed.
        ''' </summary>
        Public Property DisconnectFromInventoryNewEggDotCom() As Boolean
            Get
                Return Me.disconnectFromInventoryNewEggDotComField
            End Get
            Set(value As Boolean)
                Me.disconnectFromInventoryNewEggDotComField = value
            End Set
        End Property

        Public Property DisconnectFromInventoryMagento() As Boolean
            Get
                Return Me.disconnectFromInventoryMagentoField
            End Get
            Set(value As Boolean)
                Me.disconnectFromInventoryMagentoField = value
            End Set
        End Property

        Public Property DisconnectFromInventoryOverStock() As Boolean
            Get
                Return Me.disconnectFromInventoryOverStockField
            End Get
            Set(value As Boolean)
                Me.disconnectFromInventoryOverStockField = value
            End Set
        End Property

        Public Property DisconnectFromInventoryBuyDotcom() As Boolean
            Get
                Return Me.disconnectFromInventoryBuyDotcomField
            End Get
            Set(value As Boolean)
                Me.disconnectFromInventoryBuyDotcomField = value
            End Set
        End Property

        Public Property DisconnectFromInventorySears() As Boolean
            Get
                Return Me.disconnectFromInventorySearsField
            End Get
            Set(value As Boolean)
                Me.disconnectFromInventorySearsField = value
            End Set
        End Property

        Public Property DisconnectFromInventoryAmazon() As Boolean
            Get
                Return Me.disconnectFromInventoryAmazonField
            End Get
            Set(value As Boolean)
                Me.disconnectFromInventoryAmazonField = value
            End Set
        End Property

        ''' <summary>
        ''' MaxQtyPerShippingPackage accepts any Integer, including 0 or negatives. It is returned
        ''' the same whether MaxQtyPerShippingPackageEnabled is True or False.
        ''' </summary>
        Public Property MaxQtyPerShippingPackage() As Integer
            Get
                Return Me.maxQtyPerShippingPackageField
            End Get
            Set(value As Integer)
                Me.maxQtyPerShippingPackageField = value
            End Set
        End Property

        ''' <summary>
        ''' WebsiteSafetyQty and WebsiteDefaultQty are different numbers, each with its own
        ''' UseDefault flag. WebsiteDefaultQtyEnabled adds a third Boolean, and all five fields are
        ''' set independently.
        ''' </summary>
        Public Property WebsiteSafetyQty() As Integer
            Get
                Return Me.websiteSafetyQtyField
            End Get
            Set(value As Integer)
                Me.websiteSafetyQtyField = value
            End Set
        End Property

        Public Property WebsiteSafetyQtyUseDefault() As Boolean
            Get
                Return Me.websiteSafetyQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.websiteSafetyQtyUseDefaultField = value
            End Set
        End Property

        Public Property WebsiteDefaultQty() As Integer
            Get
                Return Me.websiteDefaultQtyField
            End Get
            Set(value As Integer)
                Me.websiteDefaultQtyField = value
            End Set
        End Property

        Public Property WebsiteDefaultQtyUseDefault() As Boolean
            Get
                Return Me.websiteDefaultQtyUseDefaultField
            End Get
            Set(value As Boolean)
                Me.websiteDefaultQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' WebsiteDefaultQtyEnabled and WebsiteDefaultQtyUseDefault are two separate switches named
        ''' for the same quantity. Both can be True at once, and this class gives neither priority.
        ''' </summary>
        Public Property WebsiteDefaultQtyEnabled() As Boolean
            Get
                Return Me.websiteDefaultQtyEnabledField
            End Get
            Set(value As Boolean)
                Me.websiteDefaultQtyEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_CouponEndDate is not checked against BDC_CouponStartDate, and neither date is
        ''' compared with the current time here. An expired coupon therefore still returns its
        ''' amount and enabled flag unchanged.
        ''' </summary>
        Public Property BDC_CouponEndDate() As Date
            Get
                Return Me.bDC_CouponEndDateField
            End Get
            Set(value As Date)
                Me.bDC_CouponEndDateField = value
            End Set
        End Property

        Public Property BDC_CouponStartDate() As Date
            Get
                Return Me.bDC_CouponStartDateField
            End Get
            Set(value As Date)
                Me.bDC_CouponStartDateField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_CouponAmount is a Decimal with no sign or range check. A negative amount such as
        ''' -5.00 is stored as given.
        ''' </summary>
        Public Property BDC_CouponAmount() As Decimal
            Get
                Return Me.bDC_CouponAmountField
            End Get
            Set(value As Decimal)
                Me.bDC_CouponAmountField = value
            End Set
        End Property

        Public Property BDC_EnableCoupon() As Boolean
            Get
                Return Me.bDC_EnableCouponField
            End Get
            Set(value As Boolean)
                Me.bDC_EnableCouponField = value
            End Set
        End Property

        ''' <summary>
        ''' MagentoInventoryOrPriceUpdateNeeded is set by no other setter here. Changing
        ''' MagentoSpecialPrice or any quantity leaves it as it was, so code that changes those
        ''' values must also set this flag if it is to reflect them.
        ''' </summary>
        Public Property MagentoInventoryOrPriceUpdateNeeded() As Boolean
            Get
                Return Me.magentoInventoryOrPriceUpdateNeededField
            End Get
            Set(value As Boolean)
                Me.magentoInventoryOrPriceUpdateNeededField = value
            End Set
        End Property

        ''' <summary>
        ''' The four eBayListingLastFailure properties describe one failure but are assigned
        ''' separately. Setting a new message does not update the count, type or date.
        ''' </summary>
        Public Property eBayListingLastFailureMessage() As String
            Get
                Return Me.eBayListingLastFailureMessageField
            End Get
            Set(value As String)
                Me.eBayListingLastFailureMessageField = value
            End Set
        End Property

        ''' <summary>
        ''' The count is whatever was last assigned. An increment is a read through the getter
        ''' followed by a write through the setter, done by the caller.
        ''' </summary>
        Public Property eBayListingLastFailureCount() As Integer
            Get
                Return Me.eBayListingLastFailureCountField
            End Get
            Set(value As Integer)
                Me.eBayListingLastFailureCountField = value
            End Set
        End Property

        ''' <summary>
        ''' Any ListingFailureCodeType value is stored as given. The message above is not derived
        ''' from it, nor this from the message.
        ''' </summary>
        Public Property eBayListingLastFailureType() As ListingFailureCodeType
            Get
                Return Me.eBayListingLastFailureTypeField
            End Get
            Set(value As ListingFailureCodeType)
                Me.eBayListingLastFailureTypeField = value
            End Set
        End Property

        Public Property eBayListingLastFailureOn() As Date
            Get
                Return Me.eBayListingLastFailureOnField
            End Get
            Set(value As Date)
                Me.eBayListingLastFailureOnField = value
            End Set
        End Property

        ''' <summary>
        ''' ShipByTruck does not change any shipping price property; it is only a stored flag.
        ''' </summary>
        Public Property ShipByTruck() As Boolean
            Get
                Return Me.shipByTruckField
            End Get
            Set(value As Boolean)
                Me.shipByTruckField = value
            End Set
        End Property

        ''' <summary>
        ''' VendorFeedLastReceivedOn and VendorFeedVendorID are independent. A new vendor ID stays
        ''' paired with the earlier received date until that date is also assigned.
        ''' </summary>
        Public Property VendorFeedLastReceivedOn() As Date
            Get
                Return Me.vendorFeedLastReceivedOnField
            End Get
            Set(value As Date)
                Me.vendorFeedLastReceivedOnField = value
            End Set
        End Property

        ''' <summary>
        ''' This timestamp is not refreshed when any price property changes. It holds only what was
        ''' last assigned.
        ''' </summary>
        Public Property AmazonShippingPriceLastUpdatedOn() As Date
            Get
                Return Me.amazonShippingPriceLastUpdatedOnField
            End Get
            Set(value As Date)
                Me.amazonShippingPriceLastUpdatedOnField = value
            End Set
        End Property

        Public Property SearsTitle() As String
            Get
                Return Me.searsTitleField
            End Get
            Set(value As String)
                Me.searsTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' BestBuySKU is text, kept exactly as assigned, including any surrounding spaces.
        ''' </summary>
        Public Property BestBuySKU() As String
            Get
                Return Me.bestBuySKUField
            End Get
            Set(value As String)
                Me.bestBuySKUField = value
            End Set
        End Property

        Public Property VendorFeedVendorID() As Integer
            Get
                Return Me.vendorFeedVendorIDField
            End Get
            Set(value As Integer)
                Me.vendorFeedVendorIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The three Sears shipping prices are stored regardless of SearsShippingExpeditedEnabled,
        ''' SearsShippingPremiumEnabled or SearsShippingFreeEnabled. A disabled method still returns
        ''' its last price.
        ''' </summary>
        Public Property SearsShippingGroundPrice() As Decimal
            Get
                Return Me.searsShippingGroundPriceField
            End Get
            Set(value As Decimal)
                Me.searsShippingGroundPriceField = value
            End Set
        End Property

        Public Property SearsShippingExpeditedPrice() As Decimal
            Get
                Return Me.searsShippingExpeditedPriceField
            End Get
            Set(value As Decimal)
                Me.searsShippingExpeditedPriceField = value
            End Set
        End Property

        Public Property SearsShippingPremiumPrice() As Decimal
            Get
                Return Me.searsShippingPremiumPriceField
            End Get
            Set(value As Decimal)
                Me.searsShippingPremiumPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' SearsShippingFreeEnabled does not zero the Sears shipping prices. It is not checked
        ''' against SearsShippingFreeStartDate or SearsShippingFreeEndDate.
        ''' </summary>
        Public Property SearsShippingFreeEnabled() As Boolean
            Get
                Return Me.searsShippingFreeEnabledField
            End Get
            Set(value As Boolean)
                Me.searsShippingFreeEnabledField = value
            End Set
        End Property

        Public Property SearsShippingFreeStartDate() As Date
            Get
                Return Me.searsShippingFreeStartDateField
            End Get
            Set(value As Date)
                Me.searsShippingFreeStartDateField = value
            End Set
        End Property

        ''' <summary>
        ''' SearsShippingFreeEndDate is not compared with the start date, so an end before the start
        ''' is accepted.
        ''' </summary>
        Public Property SearsShippingFreeEndDate() As Date
            Get
                Return Me.searsShippingFreeEndDateField
            End Get
            Set(value As Date)
                Me.searsShippingFreeEndDateField = value
            End Set
        End Property

        Public Property SearsShippingFreePromotionalText() As String
            Get
                Return Me.searsShippingFreePromotionalTextField
            End Get
            Set(value As String)
                Me.searsShippingFreePromotionalTextField = value
            End Set
        End Property

        Public Property SearsShippingExpeditedEnabled() As Boolean
            Get
                Return Me.searsShippingExpeditedEnabledField
            End Get
            Set(value As Boolean)
                Me.searsShippingExpeditedEnabledField = value
            End Set
        End Property

        Public Property SearsShippingPremiumEnabled() As Boolean
            Get
                Return Me.searsShippingPremiumEnabledField
            End Get
            Set(value As Boolean)
                Me.searsShippingPremiumEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' TrackInventoryChanges is only a flag. InventoryDate and the quantity properties are
        ''' stored the same way whether it is True or False, and no change is logged here.
        ''' </summary>
        Public Property TrackInventoryChanges() As Boolean
            Get
                Return Me.trackInventoryChangesField
            End Get
            Set(value As Boolean)
                Me.trackInventoryChangesField = value
            End Set
        End Property

        Public Property InventoryDate() As Date
            Get
                Return Me.inventoryDateField
            End Get
            Set(value As Date)
                Me.inventoryDateField = value
            End Set
        End Property

        ''' <summary>
        ''' SearchTerms through SearchTerms5 are five separate strings rather than one array, so
        ''' code that walks them must name each property. They are not merged or de-duplicated.
        ''' </summary>
        Public Property SearchTerms() As String
            Get
                Return Me.searchTermsField
            End Get
            Set(value As String)
                Me.searchTermsField = value
            End Set
        End Property

        Public Property SearchTerms2() As String
            Get
                Return Me.searchTerms2Field
            End Get
            Set(value As String)
                Me.searchTerms2Field = value
            End Set
        End Property

        Public Property SearchTerms3() As String
            Get
                Return Me.searchTerms3Field
            End Get
            Set(value As String)
                Me.searchTerms3Field = value
            End Set
        End Property

        Public Property SearchTerms4() As String
            Get
                Return Me.searchTerms4Field
            End Get
            Set(value As String)
                Me.searchTerms4Field = value
            End Set
        End Property

        Public Property SearchTerms5() As String
            Get
                Return Me.searchTerms5Field
            End Get
            Set(value As String)
                Me.searchTerms5Field = value
            End Set
        End Property

        ''' <summary>
        ''' SalesManCost has no link to WayfairCost, GrouponGatewayCost or any price. Each cost
        ''' figure is stored on its own.
        ''' </summary>
        Public Property SalesManCost() As Decimal
            Get
                Return Me.salesManCostField
            End Get
            Set(value As Decimal)
                Me.salesManCostField = value
            End Set
        End Property

        Public Property SearsMerchantSKU() As String
            Get
                Return Me.searsMerchantSKUField
            End Get
            Set(value As String)
                Me.searsMerchantSKUField = value
            End Set
        End Property

        ''' <summary>
        ''' GrouponGatewayCost and GrouponGatewayPrice are not compared, so a price below cost is
        ''' stored as given. EnableSellingBelowCost further down is not consulted by either setter.
        ''' </summary>
        Public Property GrouponGatewayCost() As Decimal
            Get
                Return Me.grouponGatewayCostField
            End Get
            Set(value As Decimal)
                Me.grouponGatewayCostField = value
            End Set
        End Property

        Public Property GrouponGatewayPrice() As Decimal
            Get
                Return Me.grouponGatewayPriceField
            End Get
            Set(value As Decimal)
                Me.grouponGatewayPriceField = value
            End Set
        End Property

        Public Property GrouponGatewayPriceUseDefault() As Boolean
            Get
                Return Me.grouponGatewayPriceUseDefaultField
            End Get
            Set(value As Boolean)
                Me.grouponGatewayPriceUseDefaultField = value
            End Set
        End Property

        Public Property GrouponGatewayMerchantSKU() As String
            Get
                Return Me.grouponGatewayMerchantSKUField
            End Get
            Set(value As String)
                Me.grouponGatewayMerchantSKUField = value
            End Set
        End Property

        Public Property GrouponGatewayEnabled() As Boolean
            Get
                Return Me.grouponGatewayEnabledField
            End Get
            Set(value As Boolean)
                Me.grouponGatewayEnabledField = value
            End Set
        End Property

        Public Property AmazonMerchantSKU() As String
            Get
                Return Me.amazonMerchantSKUField
            End Get
            Set(value As String)
                Me.amazonMerchantSKUField = value
            End Set
        End Property

        Public Property BDC_LeadTimeToShipUseDefault() As Boolean
            Get
                Return Me.bDC_LeadTimeToShipUseDefaultField
            End Get
            Set(value As Boolean)
                Me.bDC_LeadTimeToShipUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' eBayEnableStrikeThroughPrices, MAPPriceExposure and MAPPricingTreatment are three
        ''' independent settings. The two MAP values are stored and returned even when this flag is
        ''' False.
        ''' </summary>
        Public Property eBayEnableStrikeThroughPrices() As Boolean
            Get
                Return Me.eBayEnableStrikeThroughPricesField
            End Get
            Set(value As Boolean)
                Me.eBayEnableStrikeThroughPricesField = value
            End Set
        End Property

        Public Property MAPPriceExposure() As MinimumAdvertisedPriceExposureCodeType
            Get
                Return Me.mAPPriceExposureField
            End Get
            Set(value As MinimumAdvertisedPriceExposureCodeType)
                Me.mAPPriceExposureField = value
            End Set
        End Property

        Public Property MAPPricingTreatment() As PricingTreatmentCodeType
            Get
                Return Me.mAPPricingTreatmentField
            End Get
            Set(value As PricingTreatmentCodeType)
                Me.mAPPricingTreatmentField = value
            End Set
        End Property

        ''' <summary>
        ''' SoldOffeBay and SoldOneBay are separate Booleans, not one value and its negation, so
        ''' both can be True, or both False, at the same time.
        ''' </summary>
        Public Property SoldOffeBay() As Boolean
            Get
                Return Me.soldOffeBayField
            End Get
            Set(value As Boolean)
                Me.soldOffeBayField = value
            End Set
        End Property

        Public Property SoldOneBay() As Boolean
            Get
                Return Me.soldOneBayField
            End Get
            Set(value As Boolean)
                Me.soldOneBayField = value
            End Set
        End Property

        ''' <summary>
        ''' IsHazmat is stored alone. It does not alter ShipByTruck or any shipping price here.
        ''' </summary>
        Public Property IsHazmat() As Boolean
            Get
                Return Me.isHazmatField
            End Get
            Set(value As Boolean)
                Me.isHazmatField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_ProductConditionNotes and ProductConditionNotes further down are two separate
        ''' strings. Writing one leaves the other unchanged, and neither is tied to
        ''' BDC_ProductCondition.
        ''' </summary>
        Public Property BDC_ProductConditionNotes() As String
            Get
                Return Me.bDC_ProductConditionNotesField
            End Get
            Set(value As String)
                Me.bDC_ProductConditionNotesField = value
            End Set
        End Property

        ''' <summary>
        ''' The three Magento UseGlobal flags are named for MagentoMinQtyForCart,
        ''' MagentoMaxQtyForCart and MagentoQtyToMakeOutOfStock below. The getters of those
        ''' quantities return their stored values whatever the flags say.
        ''' </summary>
        Public Property MagentoMinQtyForCartUseGlobal() As Boolean
            Get
                Return Me.magentoMinQtyForCartUseGlobalField
            End Get
            Set(value As Boolean)
                Me.magentoMinQtyForCartUseGlobalField = value
            End Set
        End Property

        Public Property MagentoMaxQtyForCartUseGlobal() As Boolean
            Get
                Return Me.magentoMaxQtyForCartUseGlobalField
            End Get
            Set(value As Boolean)
                Me.magentoMaxQtyForCartUseGlobalField = value
            End Set
        End Property

        Public Property MagentoQtyToMakeOutOfStockUseGlobal() As Boolean
            Get
                Return Me.magentoQtyToMakeOutOfStockUseGlobalField
            End Get
            Set(value As Boolean)
                Me.magentoQtyToMakeOutOfStockUseGlobalField = value
            End Set
        End Property

        ''' <summary>
        ''' MagentoSpecialPrice is returned as stored whether or not the current time falls between
        ''' MagentoSpecialPriceFromDate and MagentoSpecialPriceToDate. Those two dates are not
        ''' checked against each other either.
        ''' </summary>
        Public Property MagentoSpecialPrice() As Decimal
            Get
                Return Me.magentoSpecialPriceField
            End Get
            Set(value As Decimal)
                Me.magentoSpecialPriceField = value
            End Set
        End Property

        Public Property MagentoSpecialPriceFromDate() As Date
            Get
                Return Me.magentoSpecialPriceFromDateField
            End Get
            Set(value As Date)
                Me.magentoSpecialPriceFromDateField = value
            End Set
        End Property

        Public Property MagentoSpecialPriceToDate() As Date
            Get
                Return Me.magentoSpecialPriceToDateField
            End Get
            Set(value As Date)
                Me.magentoSpecialPriceToDateField = value
            End Set
        End Property

        ''' <summary>
        ''' MagentoTaxClass is free text. No set of allowed class names is enforced here.
        ''' </summary>
        Public Property MagentoTaxClass() As String
            Get
                Return Me.magentoTaxClassField
            End Get
            Set(value As String)
                Me.magentoTaxClassField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing checks that MagentoMinQtyForCart is at most MagentoMaxQtyForCart. A minimum of 5
        ''' with a maximum of 2 is stored as given.
        ''' </summary>
        Public Property MagentoMinQtyForCart() As Integer
            Get
                Return Me.magentoMinQtyForCartField
            End Get
            Set(value As Integer)
                Me.magentoMinQtyForCartField = value
            End Set
        End Property

        Public Property MagentoMaxQtyForCart() As Integer
            Get
                Return Me.magentoMaxQtyForCartField
            End Get
            Set(value As Integer)
                Me.magentoMaxQtyForCartField = value
            End Set
        End Property

        Public Property MagentoQtyToMakeOutOfStock() As Integer
            Get
                Return Me.magentoQtyToMakeOutOfStockField
            End Get
            Set(value As Integer)
                Me.magentoQtyToMakeOutOfStockField = value
            End Set
        End Property

        ''' <summary>
        ''' MagentoIsStockAvailable is stored, not computed from MagentoQtyToMakeOutOfStock or any
        ''' quantity, so it can read True while a quantity is 0.
        ''' </summary>
        Public Property MagentoIsStockAvailable() As Boolean
            Get
                Return Me.magentoIsStockAvailableField
            End Get
            Set(value As Boolean)
                Me.magentoIsStockAvailableField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_ProductCondition takes a ProductCondition value, a different type from the one used
        ''' by uBidProductCondition. The two conditions are stored in separate fields.
        ''' </summary>
        Public Property BDC_ProductCondition() As ProductCondition
            Get
                Return Me.bDC_ProductConditionField
            End Get
            Set(value As ProductCondition)
                Me.bDC_ProductConditionField = value
            End Set
        End Property

        Public Property IsMatureContent() As Boolean
            Get
                Return Me.isMatureContentField
            End Get
            Set(value As Boolean)
                Me.isMatureContentField = value
            End Set
        End Property

        Public Property ProductConditionNotes() As String
            Get
                Return Me.productConditionNotesField
            End Get
            Set(value As String)
                Me.productConditionNotesField = value
            End Set
        End Property

        ''' <summary>
        ''' NetWorkSolutionsProductID is a Long, so IDs above 2,147,483,647 fit. Copying such a
        ''' value into an Integer with CInt throws OverflowException.
        ''' </summary>
        Public Property NetWorkSolutionsProductID() As Long
            Get
                Return Me.netWorkSolutionsProductIDField
            End Get
            Set(value As Long)
                Me.netWorkSolutionsProductIDField = value
            End Set
        End Property

        ''' <summary>
        ''' IsPriceFallEnabled has its own field, apart from PriceFallEnabled, and is not updated
        ''' when that one is set.
        ''' </summary>
        Public Property IsPriceFallEnabled() As Boolean
            Get
                Return Me.isPriceFallEnabledField
            End Get
            Set(value As Boolean)
                Me.isPriceFallEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' IsExportedForPriceFall and ExportedForPriceFallOn are set independently. Flagging an
        ''' export does not stamp the date, and clearing the flag leaves the old date in place.
        ''' </summary>
        Public Property IsExportedForPriceFall() As Boolean
            Get
                Return Me.isExportedForPriceFallField
            End Get
            Set(value As Boolean)
                Me.isExportedForPriceFallField = value
            End Set
        End Property

        Public Property ExportedForPriceFallOn() As Date
            Get
                Return Me.exportedForPriceFallOnField
            End Get
            Set(value As Date)
                Me.exportedForPriceFallOnField = value
            End Set
        End Property

        ''' <summary>
        ''' Functionality, Packaging, Content, Dimensions and Missing are free-text strings.
        ''' Dimensions is not parsed into numbers, so any format is kept as given.
        ''' </summary>
        Public Property Functionality() As String
            Get
                Return Me.functionalityField
            End Get
            Set(value As String)
                Me.functionalityField = value
            End Set
        End Property

        Public Property Packaging() As String
            Get
                Return Me.packagingField
            End Get
            Set(value As String)
                Me.packagingField = value
            End Set
        End Property

        Public Property Content() As String
            Get
                Return Me.contentField
            End Get
            Set(value As String)
                Me.contentField = value
            End Set
        End Property

        Public Property Dimensions() As String
            Get
                Return Me.dimensionsField
            End Get
            Set(value As String)
                Me.dimensionsField = value
            End Set
        End Property

        Public Property Missing() As String
            Get
                Return Me.missingField
            End Get
            Set(value As String)
                Me.missingField = value
            End Set
        End Property

        ''' <summary>
        ''' eBayDisconnectFromInventory puts the prefix first, unlike the six
        ''' DisconnectFromInventory flags above, but works the same way: a single Boolean in its own
        ''' field.
        ''' </summary>
        Public Property eBayDisconnectFromInventory() As Boolean
            Get
                Return Me.eBayDisconnectFromInventoryField
            End Get
            Set(value As Boolean)
                Me.eBayDisconnectFromInventoryField = value
            End Set
        End Property

        ''' <summary>
        ''' EnableSellingBelowCost is only stored, and no price setter here reads it. Prices below
        ''' their matching cost are accepted whether it is True or False.
        ''' </summary>
        Public Property EnableSellingBelowCost() As Boolean
            Get
                Return Me.enableSellingBelowCostField
            End Get
            Set(value As Boolean)
                Me.enableSellingBelowCostField = value
            End Set
        End Property

        Public Property OverStockOptionDescription() As String
            Get
                Return Me.overStockOptionDescriptionField
            End Get
            Set(value As String)
                Me.overStockOptionDescriptionField = value
            End Set
        End Property

        Public Property UseMatrixParentProductImage() As Boolean
            Get
                Return Me.useMatrixParentProductImageField
            End Get
            Set(value As Boolean)
                Me.useMatrixParentProductImageField = value
            End Set
        End Property

        ''' <summary>
        ''' ShipToLocationsAdditional returns the very array it holds, since arrays are reference
        ''' types. Changing an element through the result changes what later reads see, and both
        ''' Nothing and an empty array are possible values.
        ''' </summary>
        Public Property ShipToLocationsAdditional() As String()
            Get
                Return Me.shipToLocationsAdditionalField
            End Get
            Set(value As String())
                Me.shipToLocationsAdditionalField = value
            End Set
        End Property

        ''' <summary>
        ''' NewEggDotComShippingOption is free text, unlike typed properties such as
        ''' eBayPhotoDisplayMode. Any string, including Nothing, is stored.
        ''' </summary>
        Public Property NewEggDotComShippingOption() As String
            Get
                Return Me.newEggDotComShippingOptionField
            End Get
            Set(value As String)
                Me.newEggDotComShippingOptionField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_ShippingStandardIsFree and BDC_ShippingExpeditedIsFree are flags, while
        ''' BDC_ShippingOneDay below is an amount. All three are set independently.
        ''' </summary>
        Public Property BDC_ShippingStandardIsFree() As Boolean
            Get
                Return Me.bDC_ShippingStandardIsFreeField
            End Get
            Set(value As Boolean)
                Me.bDC_ShippingStandardIsFreeField = value
            End Set
        End Property

        Public Property BDC_ShippingExpeditedIsFree() As Boolean
            Get
                Return Me.bDC_ShippingExpeditedIsFreeField
            End Get
            Set(value As Boolean)
                Me.bDC_ShippingExpeditedIsFreeField = value
            End Set
        End Property

        ''' <summary>
        ''' BDC_ShippingOneDay is a Decimal amount, not an IsFree flag like its neighbours. Free
        ''' one-day shipping can only be expressed as 0, which is also what assigning Nothing
        ''' stores.
        ''' </summary>
        Public Property BDC_ShippingOneDay() As Decimal
            Get
                Return Me.bDC_ShippingOneDayField
            End Get
            Set(value As Decimal)
                Me.bDC_ShippingOneDayField = value
            End Set
        End Property
    End Class
End Namespace
