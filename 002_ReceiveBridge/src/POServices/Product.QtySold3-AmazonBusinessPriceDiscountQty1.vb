' Holds one product's data as a flat set of read/write properties, each of which returns and
' stores its own private backing field with no validation, conversion or side effect. The values
' cover sales and order counts over several windows, per-channel prices, costs and quantities,
' flags ending in UseDefault or Enabled that sit beside many of those values, disable and
' reconciliation dates, and identifier and attribute strings. No property reads or writes another
' property's field, so related values change only when the caller sets each one, and no order of
' calls is needed. The constructor itself assigns nothing beyond running the base constructor.
Namespace POServices
    
    Partial Public Class Product
        
        ''' <summary>
        ''' Chains to the base constructor through MyBase.New() and assigns none of the backing
        ''' fields itself, so whatever a new instance holds comes from the fields' own declarations
        ''' and type defaults, not from this constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' A plain Integer pass-through: the getter returns qtySold3Field as stored and the setter
        ''' writes value straight into it, so 0, negative counts such as -2, and Integer.MaxValue
        ''' are all accepted and read back unchanged.
        ''' </summary>
        Public Property QtySold3() As Integer
            Get
                ' Nothing is recomputed on read, so the count changes only when a caller assigns
                ' it, and two reads with no write between them always return the same number.
                Return Me.qtySold3Field
            End Get
            Set
                Me.qtySold3Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept apart from QtySold3: setting QtySold7 = 5 while QtySold3 is 8 leaves both exactly
        ''' as stored, so nothing here makes a longer window's count at least as large as a shorter
        ''' one's.
        ''' </summary>
        Public Property QtySold7() As Integer
            Get
                Return Me.qtySold7Field
            End Get
            Set
                Me.qtySold7Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other QtySold values it stores exactly what it is given; assigning Nothing
        ''' stores 0, because an Integer is a value type and cannot hold a null.
        ''' </summary>
        Public Property QtySold11thMonth() As Integer
            Get
                Return Me.qtySold11thMonthField
            End Get
            Set
                Me.qtySold11thMonthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The FBA-prefixed counts use fields of their own, separate from the QtySold ones, so
        ''' assigning QtySoldFBA7 = 3 leaves QtySold7 as it was, and neither value is derived from
        ''' the other here.
        ''' </summary>
        Public Property QtySoldFBA7() As Integer
            Get
                Return Me.qtySoldFBA7Field
            End Get
            Set
                Me.qtySoldFBA7Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' QtySoldFBA15 and QtySoldFBA30 are independent fields: assigning 9 to this one and 4 to
        ''' QtySoldFBA30 keeps both numbers as given, since no ordering between windows is checked.
        ''' </summary>
        Public Property QtySoldFBA15() As Integer
            Get
                Return Me.qtySoldFBA15Field
            End Get
            Set
                Me.qtySoldFBA15Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' A write takes effect at once and is the only way this field changes; there is no
        ''' caching, change event or dirty flag, so code that needs to notice changes has to track
        ''' them itself.
        ''' </summary>
        Public Property QtySoldFBA30() As Integer
            Get
                Return Me.qtySoldFBA30Field
            End Get
            Set
                Me.qtySoldFBA30Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds a full 32-bit Integer; a source value above Integer.MaxValue (2147483647) never
        ''' reaches this setter, because converting it to Integer throws an OverflowException at the
        ''' call site first.
        ''' </summary>
        Public Property QtySoldFBA45() As Integer
            Get
                Return Me.qtySoldFBA45Field
            End Get
            Set
                Me.qtySoldFBA45Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads and writes are bare field accesses with no locking, so an instance shared across
        ''' threads needs outside synchronization when one thread assigns values while another reads
        ''' them.
        ''' </summary>
        Public Property QtySoldFBA60() As Integer
            Get
                Return Me.qtySoldFBA60Field
            End Get
            Set
                Me.qtySoldFBA60Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same contract as the other windows: the value is whatever the last assignment stored,
        ''' with no bound against QtySoldFBA60 or QtySoldFBA120.
        ''' </summary>
        Public Property QtySoldFBA90() As Integer
            Get
                Return Me.qtySoldFBA90Field
            End Get
            Set
                Me.qtySoldFBA90Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning QtySoldFBA120 = 120 reads back 120; the 90 and 180 counts on either side are
        ''' not consulted or adjusted.
        ''' </summary>
        Public Property QtySoldFBA120() As Integer
            Get
                Return Me.qtySoldFBA120Field
            End Get
            Set
                Me.qtySoldFBA120Field = value
            End Set
        End Property
        
        Public Property QtySoldFBA180() As Integer
            Get
                Return Me.qtySoldFBA180Field
            End Get
            Set
                Me.qtySoldFBA180Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The longest fixed window in this series; like the others it can be set lower than
        ''' QtySoldFBA180, for example 40 against 55, without complaint.
        ''' </summary>
        Public Property QtySoldFBA365() As Integer
            Get
                Return Me.qtySoldFBA365Field
            End Get
            Set
                Me.qtySoldFBA365Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a stored number rather than computed from the current date, so it keeps its last
        ''' assigned value as time passes until a caller assigns a new one.
        ''' </summary>
        Public Property QtySoldFBAYTD() As Integer
            Get
                Return Me.qtySoldFBAYTDField
            End Get
            Set
                Me.qtySoldFBAYTDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Counterpart of QtySold3 with a separate field; copying between the two, if wanted, is
        ''' left to the caller.
        ''' </summary>
        Public Property QtySoldFBA3() As Integer
            Get
                Return Me.qtySoldFBA3Field
            End Get
            Set
                Me.qtySoldFBA3Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of QtySold11thMonth: each keeps its own count and neither setter touches the
        ''' other field.
        ''' </summary>
        Public Property QtySoldFBA11thMonth() As Integer
            Get
                Return Me.qtySoldFBA11thMonthField
            End Get
            Set
                Me.qtySoldFBA11thMonthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored apart from FBAAvailableQty; neither value is added to or subtracted from the
        ''' other here, so a total such as 7 in transit plus 12 available = 19 exists only if a
        ''' caller computes it.
        ''' </summary>
        Public Property FBAInTransitQty() As Integer
            Get
                Return Me.fBAInTransitQtyField
            End Get
            Set
                Me.fBAInTransitQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps exact base-10 values, so a cost of 12.35 reads back as 12.35 with no
        ''' binary rounding; assigning Nothing stores 0.
        ''' </summary>
        Public Property FingerHutCost() As Decimal
            Get
                Return Me.fingerHutCostField
            End Get
            Set
                Me.fingerHutCostField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from FingerHutCost and never compared with it, so a price of 10 against a cost
        ''' of 12 is stored as given.
        ''' </summary>
        Public Property FingerHutPrice() As Decimal
            Get
                Return Me.fingerHutPriceField
            End Get
            Set
                Me.fingerHutPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changes only through its own setter: setting it True leaves FingerHutPrice holding its
        ''' old number, and setting FingerHutPrice does not clear the flag, so the caller must keep
        ''' the pair consistent.
        ''' </summary>
        Public Property FingerHutPriceUseDefault() As Boolean
            Get
                Return Me.fingerHutPriceUseDefaultField
            End Get
            Set
                Me.fingerHutPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An independent Decimal; it is not copied from or compared with any other channel's
        ''' price.
        ''' </summary>
        Public Property BedBathAndBeyondPrice() As Decimal
            Get
                Return Me.bedBathAndBeyondPriceField
            End Get
            Set
                Me.bedBathAndBeyondPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing stores False; the flag has no effect on what BedBathAndBeyondPrice
        ''' returns, since that getter reads only its own field.
        ''' </summary>
        Public Property BedBathAndBeyondPriceUseDefault() As Boolean
            Get
                Return Me.bedBathAndBeyondPriceUseDefaultField
            End Get
            Set
                Me.bedBathAndBeyondPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is kept, negatives such as -1 included; the UseDefault flag beside it is a
        ''' separate field and is not consulted by this getter.
        ''' </summary>
        Public Property BedBathAndBeyondSafetyQuantity() As Integer
            Get
                Return Me.bedBathAndBeyondSafetyQuantityField
            End Get
            Set
                Me.bedBathAndBeyondSafetyQuantityField = value
            End Set
        End Property
        
        Public Property BedBathAndBeyondSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.bedBathAndBeyondSafetyQuantityUseDefaultField
            End Get
            Set
                Me.bedBathAndBeyondSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String reference: Nothing and "" are stored as different values and returned as
        ''' stored, even though the VB = operator treats Nothing and "" as equal when comparing.
        ''' </summary>
        Public Property BedBathAndBeyondListingID() As String
            Get
                Return Me.bedBathAndBeyondListingIDField
            End Get
            Set
                Me.bedBathAndBeyondListingIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The flag and BedBathAndBeyondDiscontinuedOn are separate fields: setting this to True
        ''' does not stamp the date, and setting it back to False does not reset the date.
        ''' </summary>
        Public Property BedBathAndBeyondDiscontinued() As Boolean
            Get
                Return Me.bedBathAndBeyondDiscontinuedField
            End Get
            Set
                Me.bedBathAndBeyondDiscontinuedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing to a Date stores Date.MinValue, because a VB Date is a value type, so
        ''' a reader that treats Date.MinValue as unset cannot tell it from an explicit assignment
        ''' of that value.
        ''' </summary>
        Public Property BedBathAndBeyondDiscontinuedOn() As Date
            Get
                Return Me.bedBathAndBeyondDiscontinuedOnField
            End Get
            Set
                Me.bedBathAndBeyondDiscontinuedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cost, price and the UseDefault flag are three independent fields with no computed
        ''' margin; a price of 20 and a cost of 15 give a margin of 5 only if a caller subtracts
        ''' them.
        ''' </summary>
        Public Property GrouponMarketplaceCost() As Decimal
            Get
                Return Me.grouponMarketplaceCostField
            End Get
            Set
                Me.grouponMarketplaceCostField = value
            End Set
        End Property
        
        Public Property GrouponMarketplacePrice() As Decimal
            Get
                Return Me.grouponMarketplacePriceField
            End Get
            Set
                Me.grouponMarketplacePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Toggling this flag leaves GrouponMarketplacePrice and GrouponMarketplaceCost unchanged,
        ''' and neither of their setters alters the flag.
        ''' </summary>
        Public Property GrouponMarketplacePriceUseDefault() As Boolean
            Get
                Return Me.grouponMarketplacePriceUseDefaultField
            End Get
            Set
                Me.grouponMarketplacePriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Order counts are kept apart from the QtySold quantities; nothing here checks or derives
        ''' one from the other, so OrdersPlaced15 = 3 is stored whatever the quantity values hold.
        ''' </summary>
        Public Property OrdersPlaced15() As Integer
            Get
                Return Me.ordersPlaced15Field
            End Get
            Set
                Me.ordersPlaced15Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of OrdersPlaced15 and OrdersPlaced45, so a 30 window lower than the 15
        ''' window is stored without a check.
        ''' </summary>
        Public Property OrdersPlaced30() As Integer
            Get
                Return Me.ordersPlaced30Field
            End Get
            Set
                Me.ordersPlaced30Field = value
            End Set
        End Property
        
        Public Property OrdersPlaced45() As Integer
            Get
                Return Me.ordersPlaced45Field
            End Get
            Set
                Me.ordersPlaced45Field = value
            End Set
        End Property
        
        Public Property OrdersPlaced60() As Integer
            Get
                Return Me.ordersPlaced60Field
            End Get
            Set
                Me.ordersPlaced60Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts 0 and negatives alike; no floor is applied, so -1 reads back as -1.
        ''' </summary>
        Public Property OrdersPlaced90() As Integer
            Get
                Return Me.ordersPlaced90Field
            End Get
            Set
                Me.ordersPlaced90Field = value
            End Set
        End Property
        
        Public Property OrdersPlaced120() As Integer
            Get
                Return Me.ordersPlaced120Field
            End Get
            Set
                Me.ordersPlaced120Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' A stored value, not a running total: assigning the other OrdersPlaced windows never adds
        ''' into it.
        ''' </summary>
        Public Property OrdersPlacedYTD() As Integer
            Get
                Return Me.ordersPlacedYTDField
            End Get
            Set
                Me.ordersPlacedYTDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A simple Boolean flag; assigning Nothing stores False.
        ''' </summary>
        Public Property GoogleShoppingCartEnabled() As Boolean
            Get
                Return Me.googleShoppingCartEnabledField
            End Get
            Set
                Me.googleShoppingCartEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-form String with no length limit, trimming or case change, so " Blue " is stored
        ''' with its spaces and reads back the same way.
        ''' </summary>
        Public Property DialColor() As String
            Get
                Return Me.dialColorField
            End Get
            Set
                Me.dialColorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as text, so a size such as "42mm" keeps its unit letters and is not parsed into a
        ''' number here.
        ''' </summary>
        Public Property FaceSize() As String
            Get
                Return Me.faceSizeField
            End Get
            Set
                Me.faceSizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as String despite the ID suffix, so "1" and "01" are stored and compared as
        ''' different text rather than as the same number.
        ''' </summary>
        Public Property GenderID() As String
            Get
                Return Me.genderIDField
            End Get
            Set
                Me.genderIDField = value
            End Set
        End Property
        
        Public Property BandMaterial() As String
            Get
                Return Me.bandMaterialField
            End Get
            Set
                Me.bandMaterialField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Zero and negative values are accepted; nothing here treats 0 as no limit or rejects it,
        ''' so any meaning given to 0 lies with the code that reads it.
        ''' </summary>
        Public Property MaximumOrderQty() As Integer
            Get
                Return Me.maximumOrderQtyField
            End Get
            Set
                Me.maximumOrderQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text, so an identifier with letters or leading zeros survives unchanged.
        ''' </summary>
        Public Property MercadoLibrePostedProductID() As String
            Get
                Return Me.mercadoLibrePostedProductIDField
            End Get
            Set
                Me.mercadoLibrePostedProductIDField = value
            End Set
        End Property
        
        Public Property FixedPriceQuantityUseDefault() As Boolean
            Get
                Return Me.fixedPriceQuantityUseDefaultField
            End Get
            Set
                Me.fixedPriceQuantityUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer whose unit the type does not fix; the setter keeps any number, so the unit is
        ''' set only by the code that reads it.
        ''' </summary>
        Public Property JETFulfillmentTime() As Integer
            Get
                Return Me.jETFulfillmentTimeField
            End Get
            Set
                Me.jETFulfillmentTimeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored separately from JETFulfillmentTime; setting it True does not replace or clear
        ''' that number.
        ''' </summary>
        Public Property JETFulfillmentTimeUseDefault() As Boolean
            Get
                Return Me.jETFulfillmentTimeUseDefaultField
            End Get
            Set
                Me.jETFulfillmentTimeUseDefaultField = value
            End Set
        End Property
        
        Public Property WishShippingPriceUseDefault() As Boolean
            Get
                Return Me.wishShippingPriceUseDefaultField
            End Get
            Set
                Me.wishShippingPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each channel's DisabledOn value has its own field, so setting WayfairDisabledOn leaves
        ''' DSWDisabledOn, GiltDisabledOn, OneStopPlusDisabledOn and MeijerDisabledOn untouched.
        ''' </summary>
        Public Property WayfairDisabledOn() As Date
            Get
                Return Me.wayfairDisabledOnField
            End Get
            Set
                Me.wayfairDisabledOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Date also carries a time of day, so two assignments on the same day at different times
        ''' store different values; compare the .Date part when only the day matters.
        ''' </summary>
        Public Property DSWDisabledOn() As Date
            Get
                Return Me.dSWDisabledOnField
            End Get
            Set
                Me.dSWDisabledOnField = value
            End Set
        End Property
        
        Public Property GiltDisabledOn() As Date
            Get
                Return Me.giltDisabledOnField
            End Get
            Set
                Me.giltDisabledOnField = value
            End Set
        End Property
        
        Public Property OneStopPlusDisabledOn() As Date
            Get
                Return Me.oneStopPlusDisabledOnField
            End Get
            Set
                Me.oneStopPlusDisabledOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given with no check against the current time, so a value in the future is kept
        ''' as readily as one in the past.
        ''' </summary>
        Public Property MeijerDisabledOn() As Date
            Get
                Return Me.meijerDisabledOnField
            End Get
            Set
                Me.meijerDisabledOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a bare Decimal with no scaling, so whether 15 or 0.15 stands for fifteen
        ''' percent is decided by the reader; the setter neither multiplies nor divides.
        ''' </summary>
        Public Property AmazonReferralFeePreviewPercent() As Decimal
            Get
                Return Me.amazonReferralFeePreviewPercentField
            End Get
            Set
                Me.amazonReferralFeePreviewPercentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is kept, including 0; nothing here multiplies a price or quantity by it.
        ''' </summary>
        Public Property NewEggDotComPacksOrSets() As Integer
            Get
                Return Me.newEggDotComPacksOrSetsField
            End Get
            Set
                Me.newEggDotComPacksOrSetsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does not gate the other NoMoreRack properties: with it False, NoMoreRackPrice,
        ''' NoMoreRackTitle and the rest still accept and return values.
        ''' </summary>
        Public Property NoMoreRackEnabled() As Boolean
            Get
                Return Me.noMoreRackEnabledField
            End Get
            Set
                Me.noMoreRackEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from any other SKU string; setting this does not copy to or from DrugStoresSKU
        ''' or TangaMerchantSKU.
        ''' </summary>
        Public Property NoMoreRackMerchantSKU() As String
            Get
                Return Me.noMoreRackMerchantSKUField
            End Get
            Set
                Me.noMoreRackMerchantSKUField = value
            End Set
        End Property
        
        Public Property NoMoreRackProductID() As String
            Get
                Return Me.noMoreRackProductIDField
            End Get
            Set
                Me.noMoreRackProductIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as text, unlike TangaCategoryID, which is an Integer, so a numeric category stored
        ''' here is neither parsed nor range-checked.
        ''' </summary>
        Public Property NoMoreRackCategoryID() As String
            Get
                Return Me.noMoreRackCategoryIDField
            End Get
            Set
                Me.noMoreRackCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer rather than a Boolean, so any whole number is kept; it is also independent of
        ''' MagentoAllowBackOrderUseDefault, whose setter leaves this value alone.
        ''' </summary>
        Public Property MagentoAllowBackOrder() As Integer
            Get
                Return Me.magentoAllowBackOrderField
            End Get
            Set
                Me.magentoAllowBackOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept apart from NoMoreRackLandingCost; no margin between price and cost is worked out
        ''' here.
        ''' </summary>
        Public Property NoMoreRackPrice() As Decimal
            Get
                Return Me.noMoreRackPriceField
            End Get
            Set
                Me.noMoreRackPriceField = value
            End Set
        End Property
        
        Public Property NoMoreRackPriceUseDefault() As Boolean
            Get
                Return Me.noMoreRackPriceUseDefaultField
            End Get
            Set
                Me.noMoreRackPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String that may differ from JETTitle and TangaTitle; the three titles never copy
        ''' into each other.
        ''' </summary>
        Public Property NoMoreRackTitle() As String
            Get
                Return Me.noMoreRackTitleField
            End Get
            Set
                Me.noMoreRackTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An independent Decimal with no UseDefault partner among these properties' setters; a
        ''' value of 0 reads back as 0.
        ''' </summary>
        Public Property LocalStorePrice() As Decimal
            Get
                Return Me.localStorePriceField
            End Get
            Set
                Me.localStorePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Negative safety quantities such as -3 are stored as given; no clamp to zero is applied.
        ''' </summary>
        Public Property NoMoreRackSafetyQty() As Integer
            Get
                Return Me.noMoreRackSafetyQtyField
            End Get
            Set
                Me.noMoreRackSafetyQtyField = value
            End Set
        End Property
        
        Public Property NoMoreRackSafetyQtyUseDefault() As Boolean
            Get
                Return Me.noMoreRackSafetyQtyUseDefaultField
            End Get
            Set
                Me.noMoreRackSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, stored and returned without trimming or case change.
        ''' </summary>
        Public Property DrugStoresSKU() As String
            Get
                Return Me.drugStoresSKUField
            End Get
            Set
                Me.drugStoresSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from LocationRegionMaxQtyThreshold; setting the region does not reset or check
        ''' the threshold.
        ''' </summary>
        Public Property LocationRegion() As Integer
            Get
                Return Me.locationRegionField
            End Get
            Set
                Me.locationRegionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WishDefaultQty, WishDefaultQtyEnabled and WishDefaultQtyUseDefault are three fields, so
        ''' a quantity of 10 with Enabled False keeps 10 ready for when the flag is turned on, since
        ''' nothing resets it.
        ''' </summary>
        Public Property WishDefaultQty() As Integer
            Get
                Return Me.wishDefaultQtyField
            End Get
            Set
                Me.wishDefaultQtyField = value
            End Set
        End Property
        
        Public Property WishDefaultQtyEnabled() As Boolean
            Get
                Return Me.wishDefaultQtyEnabledField
            End Get
            Set
                Me.wishDefaultQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changing this flag does not change WishDefaultQty or WishDefaultQtyEnabled; each of the
        ''' three keeps its last assigned value.
        ''' </summary>
        Public Property WishDefaultQtyUseDefault() As Boolean
            Get
                Return Me.wishDefaultQtyUseDefaultField
            End Get
            Set
                Me.wishDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The designer flag does not gate the theme IDs; they keep and return their values whether
        ''' this is True or False.
        ''' </summary>
        Public Property eBayListingDesignerEnabled() As Boolean
            Get
                Return Me.eBayListingDesignerEnabledField
            End Get
            Set
                Me.eBayListingDesignerEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The group and design IDs are stored separately with no check that a design belongs to
        ''' the group, so group 4 with design 17 keeps both numbers as given.
        ''' </summary>
        Public Property eBayListingDesignerThemeGroupID() As Integer
            Get
                Return Me.eBayListingDesignerThemeGroupIDField
            End Get
            Set
                Me.eBayListingDesignerThemeGroupIDField = value
            End Set
        End Property
        
        Public Property eBayListingDesignerThemeDesignID() As Integer
            Get
                Return Me.eBayListingDesignerThemeDesignIDField
            End Get
            Set
                Me.eBayListingDesignerThemeDesignIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing stores False, the same as any Boolean property here.
        ''' </summary>
        Public Property eBayListingDesignerOptimalPictureSize() As Boolean
            Get
                Return Me.eBayListingDesignerOptimalPictureSizeField
            End Get
            Set
                Me.eBayListingDesignerOptimalPictureSizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is stored, with no minimum; WishSafetyQtyUseDefault is read by nothing in
        ''' this getter.
        ''' </summary>
        Public Property WishSafetyQty() As Integer
            Get
                Return Me.wishSafetyQtyField
            End Get
            Set
                Me.wishSafetyQtyField = value
            End Set
        End Property
        
        Public Property WishSafetyQtyUseDefault() As Boolean
            Get
                Return Me.wishSafetyQtyUseDefaultField
            End Get
            Set
                Me.wishSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as text, so an identifier such as "007" keeps its leading zeros.
        ''' </summary>
        Public Property WishReturnWarehouseID() As String
            Get
                Return Me.wishReturnWarehouseIDField
            End Get
            Set
                Me.wishReturnWarehouseIDField = value
            End Set
        End Property
        
        Public Property WishReturnWarehouseIDUseDefault() As Boolean
            Get
                Return Me.wishReturnWarehouseIDUseDefaultField
            End Get
            Set
                Me.wishReturnWarehouseIDUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does not affect WishExpressCountryCodes; the codes keep their value whether express is
        ''' enabled or not.
        ''' </summary>
        Public Property WishExpressEnabled() As Boolean
            Get
                Return Me.wishExpressEnabledField
            End Get
            Set
                Me.wishExpressEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' One String for all codes; the setter does no splitting or validation, so the separator
        ''' and casing the caller used are stored as-is and must be parsed by the reader.
        ''' </summary>
        Public Property WishExpressCountryCodes() As String
            Get
                Return Me.wishExpressCountryCodesField
            End Get
            Set
                Me.wishExpressCountryCodesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each DisconnectFromInventory flag has its own field, so setting this one True leaves the
        ''' ATGStores, BestBuy, Bonanza and Choxi flags unchanged.
        ''' </summary>
        Public Property DisconnectFromInventoryWish() As Boolean
            Get
                Return Me.disconnectFromInventoryWishField
            End Get
            Set
                Me.disconnectFromInventoryWishField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryATGStores() As Boolean
            Get
                Return Me.disconnectFromInventoryATGStoresField
            End Get
            Set
                Me.disconnectFromInventoryATGStoresField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryBestBuy() As Boolean
            Get
                Return Me.disconnectFromInventoryBestBuyField
            End Get
            Set
                Me.disconnectFromInventoryBestBuyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of the other disconnect flags; assigning it never touches them.
        ''' </summary>
        Public Property DisconnectFromInventoryBonanza() As Boolean
            Get
                Return Me.disconnectFromInventoryBonanzaField
            End Get
            Set
                Me.disconnectFromInventoryBonanzaField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryChoxi() As Boolean
            Get
                Return Me.disconnectFromInventoryChoxiField
            End Get
            Set
                Me.disconnectFromInventoryChoxiField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A threshold of 0 or a negative one is stored as given and is not compared against any
        ''' quantity here.
        ''' </summary>
        Public Property LocationRegionMaxQtyThreshold() As Integer
            Get
                Return Me.locationRegionMaxQtyThresholdField
            End Get
            Set
                Me.locationRegionMaxQtyThresholdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no fixed set of allowed values; "EA" and "ea" are stored as different
        ''' strings.
        ''' </summary>
        Public Property UnitOfMeasure() As String
            Get
                Return Me.unitOfMeasureField
            End Get
            Set
                Me.unitOfMeasureField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The enabled flag does not clear or gate the subsidy dates or amount; all three keep
        ''' their values when this is False.
        ''' </summary>
        Public Property NewEggDotComSubsidyEnabled() As Boolean
            Get
                Return Me.newEggDotComSubsidyEnabledField
            End Get
            Set
                Me.newEggDotComSubsidyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The From and To dates are stored with no ordering check, so a From of day 10 and a To of
        ''' day 5 are both kept, and a reader must handle that case.
        ''' </summary>
        Public Property NewEggDotComSubsidyFromDate() As Date
            Get
                Return Me.newEggDotComSubsidyFromDateField
            End Get
            Set
                Me.newEggDotComSubsidyFromDateField = value
            End Set
        End Property
        
        Public Property NewEggDotComSubsidyToDate() As Date
            Get
                Return Me.newEggDotComSubsidyToDateField
            End Get
            Set
                Me.newEggDotComSubsidyToDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of NewEggDotComSubsidyEnabled and of the date range; it is not zeroed when
        ''' the flag is False or the range has passed.
        ''' </summary>
        Public Property NewEggDotComSubsidyAmount() As Decimal
            Get
                Return Me.newEggDotComSubsidyAmountField
            End Get
            Set
                Me.newEggDotComSubsidyAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the Wish and JET default quantities, the number, its Enabled flag and its
        ''' UseDefault flag are three separate fields that only change when each is set.
        ''' </summary>
        Public Property NoMoreRackDefaultQty() As Integer
            Get
                Return Me.noMoreRackDefaultQtyField
            End Get
            Set
                Me.noMoreRackDefaultQtyField = value
            End Set
        End Property
        
        Public Property NoMoreRackDefaultQtyEnabled() As Boolean
            Get
                Return Me.noMoreRackDefaultQtyEnabledField
            End Get
            Set
                Me.noMoreRackDefaultQtyEnabledField = value
            End Set
        End Property
        
        Public Property NoMoreRackDefaultQtyUseDefault() As Boolean
            Get
                Return Me.noMoreRackDefaultQtyUseDefaultField
            End Get
            Set
                Me.noMoreRackDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An exact Decimal, so a cost of 7.10 reads back as 7.10; it is never added to
        ''' NoMoreRackPrice here.
        ''' </summary>
        Public Property NoMoreRackLandingCost() As Decimal
            Get
                Return Me.noMoreRackLandingCostField
            End Get
            Set
                Me.noMoreRackLandingCostField = value
            End Set
        End Property
        
        Public Property MagentoTaxClassUseDefault() As Boolean
            Get
                Return Me.magentoTaxClassUseDefaultField
            End Get
            Set
                Me.magentoTaxClassUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does not change MagentoAllowBackOrder; the Integer keeps its value whatever this flag
        ''' holds.
        ''' </summary>
        Public Property MagentoAllowBackOrderUseDefault() As Boolean
            Get
                Return Me.magentoAllowBackOrderUseDefaultField
            End Get
            Set
                Me.magentoAllowBackOrderUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored MagentoProductVisibilityType value exactly as last assigned; the
        ''' getter substitutes nothing.
        ''' </summary>
        Public Property MagentoProductVisibility() As MagentoProductVisibilityType
            Get
                Return Me.magentoProductVisibilityField
            End Get
            Set
                Me.magentoProductVisibilityField = value
            End Set
        End Property
        
        Public Property AmazonConditionNotesUseDefault() As Boolean
            Get
                Return Me.amazonConditionNotesUseDefaultField
            End Get
            Set
                Me.amazonConditionNotesUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from AmazonConditionNotesUseDefault; one condition flag never sets the other.
        ''' </summary>
        Public Property EBayItemConditionDescriptionUseDefault() As Boolean
            Get
                Return Me.eBayItemConditionDescriptionUseDefaultField
            End Get
            Set
                Me.eBayItemConditionDescriptionUseDefaultField = value
            End Set
        End Property
        
        Public Property TangaEnabled() As Boolean
            Get
                Return Me.tangaEnabledField
            End Get
            Set
                Me.tangaEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A lone Boolean; assigning Nothing stores False.
        ''' </summary>
        Public Property eBayUseShippingRateTableInternational() As Boolean
            Get
                Return Me.eBayUseShippingRateTableInternationalField
            End Get
            Set
                Me.eBayUseShippingRateTableInternationalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not derived from FBAInTransitQty or from any of the QtySoldFBA counts; it is whatever
        ''' was last assigned.
        ''' </summary>
        Public Property FBAAvailableQty() As Integer
            Get
                Return Me.fBAAvailableQtyField
            End Get
            Set
                Me.fBAAvailableQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as String, so leading zeros survive: "0012345" keeps its zeros, which an Integer or
        ''' Long would drop; no length or check digit is validated here.
        ''' </summary>
        Public Property EAN() As String
            Get
                Return Me.eANField
            End Get
            Set
                Me.eANField = value
            End Set
        End Property
        
        Public Property GTIN() As String
            Get
                Return Me.gTINField
            End Get
            Set
                Me.gTINField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like EAN and GTIN it is plain text, so hyphens or spaces in the value are stored as
        ''' given.
        ''' </summary>
        Public Property ISBN() As String
            Get
                Return Me.iSBNField
            End Get
            Set
                Me.iSBNField = value
            End Set
        End Property
        
        Public Property eBayProductReferenceID() As String
            Get
                Return Me.eBayProductReferenceIDField
            End Get
            Set
                Me.eBayProductReferenceIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each identifier has its own SendToEbay flag, and the flag does not depend on whether a
        ''' value is stored, so EANSendToEbay can be True while EAN is Nothing.
        ''' </summary>
        Public Property UPCSendToEbay() As Boolean
            Get
                Return Me.uPCSendToEbayField
            End Get
            Set
                Me.uPCSendToEbayField = value
            End Set
        End Property
        
        Public Property EANSendToEbay() As Boolean
            Get
                Return Me.eANSendToEbayField
            End Get
            Set
                Me.eANSendToEbayField = value
            End Set
        End Property
        
        Public Property GTINSendToEbay() As Boolean
            Get
                Return Me.gTINSendToEbayField
            End Get
            Set
                Me.gTINSendToEbayField = value
            End Set
        End Property
        
        Public Property ISBNSendToEbay() As Boolean
            Get
                Return Me.iSBNSendToEbayField
            End Get
            Set
                Me.iSBNSendToEbayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from eBayProductReferenceID; setting the identifier does not turn this flag on.
        ''' </summary>
        Public Property eBayProductReferenceIDSendToeBay() As Boolean
            Get
                Return Me.eBayProductReferenceIDSendToeBayField
            End Get
            Set
                Me.eBayProductReferenceIDSendToeBayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' JETDefaultQty, JETDefaultQtyUseDefault and JETDefaultQtyEnabled are three independent
        ''' fields, so setting the number to 5 does not enable it.
        ''' </summary>
        Public Property JETDefaultQty() As Integer
            Get
                Return Me.jETDefaultQtyField
            End Get
            Set
                Me.jETDefaultQtyField = value
            End Set
        End Property
        
        Public Property JETDefaultQtyUseDefault() As Boolean
            Get
                Return Me.jETDefaultQtyUseDefaultField
            End Get
            Set
                Me.jETDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property JETDefaultQtyEnabled() As Boolean
            Get
                Return Me.jETDefaultQtyEnabledField
            End Get
            Set
                Me.jETDefaultQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted, duplicates across products and negatives included; no
        ''' uniqueness is enforced by this setter.
        ''' </summary>
        Public Property WebsiteSortOrder() As Integer
            Get
                Return Me.websiteSortOrderField
            End Get
            Set
                Me.websiteSortOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The start date and FBAReconciliationStartQuantity are set separately; assigning a new
        ''' date does not reset the quantity, so a caller changing one decides whether to change the
        ''' other.
        ''' </summary>
        Public Property FBAReconciliationStartDate() As Date
            Get
                Return Me.fBAReconciliationStartDateField
            End Get
            Set
                Me.fBAReconciliationStartDateField = value
            End Set
        End Property
        
        Public Property FBAReconciliationStartQuantity() As Integer
            Get
                Return Me.fBAReconciliationStartQuantityField
            End Get
            Set
                Me.fBAReconciliationStartQuantityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' One Decimal per destination with no fallback between them, so a Canada cost of 0 stays 0
        ''' rather than taking the UK or Australia value.
        ''' </summary>
        Public Property ShippingCost_Int_Australia() As Decimal
            Get
                Return Me.shippingCost_Int_AustraliaField
            End Get
            Set
                Me.shippingCost_Int_AustraliaField = value
            End Set
        End Property
        
        Public Property ShippingCost_Int_Canada() As Decimal
            Get
                Return Me.shippingCost_Int_CanadaField
            End Get
            Set
                Me.shippingCost_Int_CanadaField = value
            End Set
        End Property
        
        Public Property ShippingCost_Int_UK() As Decimal
            Get
                Return Me.shippingCost_Int_UKField
            End Get
            Set
                Me.shippingCost_Int_UKField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Four separate PriceFall shipping UseDefault flags follow; each one changes only through
        ''' its own setter.
        ''' </summary>
        Public Property PriceFallShippingCostUseDefault() As Boolean
            Get
                Return Me.priceFallShippingCostUseDefaultField
            End Get
            Set
                Me.priceFallShippingCostUseDefaultField = value
            End Set
        End Property
        
        Public Property PriceFallShippingCostExpeditedUseDefault() As Boolean
            Get
                Return Me.priceFallShippingCostExpeditedUseDefaultField
            End Get
            Set
                Me.priceFallShippingCostExpeditedUseDefaultField = value
            End Set
        End Property
        
        Public Property PriceFallShippingCost1DayUseDefault() As Boolean
            Get
                Return Me.priceFallShippingCost1DayUseDefaultField
            End Get
            Set
                Me.priceFallShippingCost1DayUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of the 1Day, Expedited and standard flags; setting it True leaves them as
        ''' they were.
        ''' </summary>
        Public Property PriceFallShippingCost2DayUseDefault() As Boolean
            Get
                Return Me.priceFallShippingCost2DayUseDefaultField
            End Get
            Set
                Me.priceFallShippingCost2DayUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A bare switch; assigning Nothing stores False.
        ''' </summary>
        Public Property NewEggDotComEnableVolumeDiscount() As Boolean
            Get
                Return Me.newEggDotComEnableVolumeDiscountField
            End Get
            Set
                Me.newEggDotComEnableVolumeDiscountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored BestSellerStatusType value as last assigned, with no mapping from any
        ''' sales count.
        ''' </summary>
        Public Property BestSellerStatus() As BestSellerStatusType
            Get
                Return Me.bestSellerStatusField
            End Get
            Set
                Me.bestSellerStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A value of 0 or 1 is stored as given; nothing here multiplies a price or stock level by
        ''' it.
        ''' </summary>
        Public Property JETMultiPackQuantity() As Integer
            Get
                Return Me.jETMultiPackQuantityField
            End Get
            Set
                Me.jETMultiPackQuantityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and returned unchanged; setting it does not alter JETMapPriceImplementation or
        ''' any other JET value.
        ''' </summary>
        Public Property JETCatalogType() As JETCatalogTypeType
            Get
                Return Me.jETCatalogTypeField
            End Get
            Set
                Me.jETCatalogTypeField = value
            End Set
        End Property
        
        Public Property JETMapPriceImplementation() As JETMapPriceImplementation
            Get
                Return Me.jETMapPriceImplementationField
            End Get
            Set
                Me.jETMapPriceImplementationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String with no length limit applied by this setter.
        ''' </summary>
        Public Property JETTitle() As String
            Get
                Return Me.jETTitleField
            End Get
            Set
                Me.jETTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Five numbered slots with separate fields; writing OtherAttributes3 neither shifts nor
        ''' fills the others, so slots 1 and 3 can be set while 2 holds Nothing.
        ''' </summary>
        Public Property OtherAttributes1() As String
            Get
                Return Me.otherAttributes1Field
            End Get
            Set
                Me.otherAttributes1Field = value
            End Set
        End Property
        
        Public Property OtherAttributes2() As String
            Get
                Return Me.otherAttributes2Field
            End Get
            Set
                Me.otherAttributes2Field = value
            End Set
        End Property
        
        Public Property OtherAttributes3() As String
            Get
                Return Me.otherAttributes3Field
            End Get
            Set
                Me.otherAttributes3Field = value
            End Set
        End Property
        
        Public Property OtherAttributes4() As String
            Get
                Return Me.otherAttributes4Field
            End Get
            Set
                Me.otherAttributes4Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The last of the numbered slots; there is no combined getter, so a caller that wants all
        ''' five reads each property.
        ''' </summary>
        Public Property OtherAttributes5() As String
            Get
                Return Me.otherAttributes5Field
            End Get
            Set
                Me.otherAttributes5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The first slot has no number and the rest run 2 to 5, so code that builds names from
        ''' suffixes 1 to 5 has to treat this one separately; SubjectContent follows the same
        ''' pattern.
        ''' </summary>
        Public Property TargetAudience() As String
            Get
                Return Me.targetAudienceField
            End Get
            Set
                Me.targetAudienceField = value
            End Set
        End Property
        
        Public Property TargetAudience2() As String
            Get
                Return Me.targetAudience2Field
            End Get
            Set
                Me.targetAudience2Field = value
            End Set
        End Property
        
        Public Property TargetAudience3() As String
            Get
                Return Me.targetAudience3Field
            End Get
            Set
                Me.targetAudience3Field = value
            End Set
        End Property
        
        Public Property TargetAudience4() As String
            Get
                Return Me.targetAudience4Field
            End Get
            Set
                Me.targetAudience4Field = value
            End Set
        End Property
        
        Public Property TargetAudience5() As String
            Get
                Return Me.targetAudience5Field
            End Get
            Set
                Me.targetAudience5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unnumbered like TargetAudience, with SubjectContent2 to SubjectContent5 as separate
        ''' fields after it.
        ''' </summary>
        Public Property SubjectContent() As String
            Get
                Return Me.subjectContentField
            End Get
            Set
                Me.subjectContentField = value
            End Set
        End Property
        
        Public Property SubjectContent2() As String
            Get
                Return Me.subjectContent2Field
            End Get
            Set
                Me.subjectContent2Field = value
            End Set
        End Property
        
        Public Property SubjectContent3() As String
            Get
                Return Me.subjectContent3Field
            End Get
            Set
                Me.subjectContent3Field = value
            End Set
        End Property
        
        Public Property SubjectContent4() As String
            Get
                Return Me.subjectContent4Field
            End Get
            Set
                Me.subjectContent4Field = value
            End Set
        End Property
        
        Public Property SubjectContent5() As String
            Get
                Return Me.subjectContent5Field
            End Get
            Set
                Me.subjectContent5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Storing True compares no price against anything; this getter and setter only keep the
        ''' flag.
        ''' </summary>
        Public Property EnforceMAPPrice() As Boolean
            Get
                Return Me.enforceMAPPriceField
            End Get
            Set
                Me.enforceMAPPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Numbered from 1, unlike TargetAudience and SubjectContent, so all five UsedFor slots
        ''' carry a suffix.
        ''' </summary>
        Public Property UsedFor1() As String
            Get
                Return Me.usedFor1Field
            End Get
            Set
                Me.usedFor1Field = value
            End Set
        End Property
        
        Public Property UsedFor2() As String
            Get
                Return Me.usedFor2Field
            End Get
            Set
                Me.usedFor2Field = value
            End Set
        End Property
        
        Public Property UsedFor3() As String
            Get
                Return Me.usedFor3Field
            End Get
            Set
                Me.usedFor3Field = value
            End Set
        End Property
        
        Public Property UsedFor4() As String
            Get
                Return Me.usedFor4Field
            End Get
            Set
                Me.usedFor4Field = value
            End Set
        End Property
        
        Public Property UsedFor5() As String
            Get
                Return Me.usedFor5Field
            End Get
            Set
                Me.usedFor5Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of PriceFallSaftyQtyUseDefault; any Integer, including negatives,
        ''' is kept.
        ''' </summary>
        Public Property PriceFallSaftyQty() As Integer
            Get
                Return Me.priceFallSaftyQtyField
            End Get
            Set
                Me.priceFallSaftyQtyField = value
            End Set
        End Property
        
        Public Property PriceFallSaftyQtyUseDefault() As Boolean
            Get
                Return Me.priceFallSaftyQtyUseDefaultField
            End Get
            Set
                Me.priceFallSaftyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An independent Decimal; KohlsPriceUseDefault is a separate field that this getter never
        ''' reads.
        ''' </summary>
        Public Property KohlsPrice() As Decimal
            Get
                Return Me.kohlsPriceField
            End Get
            Set
                Me.kohlsPriceField = value
            End Set
        End Property
        
        Public Property KohlsPriceUseDefault() As Boolean
            Get
                Return Me.kohlsPriceUseDefaultField
            End Get
            Set
                Me.kohlsPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does not gate the Yahoo price, sale price, taxable or condition values; they hold their
        ''' values when this is False.
        ''' </summary>
        Public Property YahooStoreEnabled() As Boolean
            Get
                Return Me.yahooStoreEnabledField
            End Get
            Set
                Me.yahooStoreEnabledField = value
            End Set
        End Property
        
        Public Property YahooStorePrice() As Decimal
            Get
                Return Me.yahooStorePriceField
            End Get
            Set
                Me.yahooStorePriceField = value
            End Set
        End Property
        
        Public Property YahooStorePriceUseDefault() As Boolean
            Get
                Return Me.yahooStorePriceUseDefaultField
            End Get
            Set
                Me.yahooStorePriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check that YahooSalePrice is below YahooStorePrice, so a sale price of 25 against a
        ''' store price of 20 is stored as given.
        ''' </summary>
        Public Property YahooSalePrice() As Decimal
            Get
                Return Me.yahooSalePriceField
            End Get
            Set
                Me.yahooSalePriceField = value
            End Set
        End Property
        
        Public Property YahooTaxable() As Boolean
            Get
                Return Me.yahooTaxableField
            End Get
            Set
                Me.yahooTaxableField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored YahooProductConditionType value, while TangaCondition and
        ''' SearsProductCondition each have types of their own and are not kept in step with it.
        ''' </summary>
        Public Property YahooCondition() As YahooProductConditionType
            Get
                Return Me.yahooConditionField
            End Get
            Set
                Me.yahooConditionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text; any path or separator inside the category is stored as written.
        ''' </summary>
        Public Property OneStopPlus_ClassificationCategory() As String
            Get
                Return Me.oneStopPlus_ClassificationCategoryField
            End Get
            Set
                Me.oneStopPlus_ClassificationCategoryField = value
            End Set
        End Property
        
        Public Property TangaMerchantSKU() As String
            Get
                Return Me.tangaMerchantSKUField
            End Get
            Set
                Me.tangaMerchantSKUField = value
            End Set
        End Property
        
        Public Property TangaTitle() As String
            Get
                Return Me.tangaTitleField
            End Get
            Set
                Me.tangaTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String here, unlike the typed Yahoo and Sears condition values, so any text is
        ''' accepted.
        ''' </summary>
        Public Property TangaCondition() As String
            Get
                Return Me.tangaConditionField
            End Get
            Set
                Me.tangaConditionField = value
            End Set
        End Property
        
        Public Property TangaCategoryID() As Integer
            Get
                Return Me.tangaCategoryIDField
            End Get
            Set
                Me.tangaCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Price and TangaShippingPrice are separate, so a total such as 18.50 plus 4.25 = 22.75
        ''' exists only if a caller adds them.
        ''' </summary>
        Public Property TangaPrice() As Decimal
            Get
                Return Me.tangaPriceField
            End Get
            Set
                Me.tangaPriceField = value
            End Set
        End Property
        
        Public Property TangaShippingPrice() As Decimal
            Get
                Return Me.tangaShippingPriceField
            End Get
            Set
                Me.tangaShippingPriceField = value
            End Set
        End Property
        
        Public Property TangaShippingPriceUseDefault() As Boolean
            Get
                Return Me.tangaShippingPriceUseDefaultField
            End Get
            Set
                Me.tangaShippingPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property TangaPriceUseDefault() As Boolean
            Get
                Return Me.tangaPriceUseDefaultField
            End Get
            Set
                Me.tangaPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TangaMaxQty, TangaMaxQtyEnabled and TangaMaxQtyUseDefault are three fields; a limit of 0
        ''' is stored as 0 and no setter here reads the other two.
        ''' </summary>
        Public Property TangaMaxQty() As Integer
            Get
                Return Me.tangaMaxQtyField
            End Get
            Set
                Me.tangaMaxQtyField = value
            End Set
        End Property
        
        Public Property TangaMaxQtyEnabled() As Boolean
            Get
                Return Me.tangaMaxQtyEnabledField
            End Get
            Set
                Me.tangaMaxQtyEnabledField = value
            End Set
        End Property
        
        Public Property TangaMaxQtyUseDefault() As Boolean
            Get
                Return Me.tangaMaxQtyUseDefaultField
            End Get
            Set
                Me.tangaMaxQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not updated when any price property changes; it holds only what was last assigned to it.
        ''' </summary>
        Public Property AggregatePriceDate() As Date
            Get
                Return Me.aggregatePriceDateField
            End Get
            Set
                Me.aggregatePriceDateField = value
            End Set
        End Property
        
        Public Property WebSitePrice() As Decimal
            Get
                Return Me.webSitePriceField
            End Get
            Set
                Me.webSitePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from WebSitePrice; toggling it leaves the price as stored.
        ''' </summary>
        Public Property WebSitePriceUseDefault() As Boolean
            Get
                Return Me.webSitePriceUseDefaultField
            End Get
            Set
                Me.webSitePriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like AggregatePriceDate it is never stamped by other setters here, so assigning other
        ''' values leaves it at its previous Date.
        ''' </summary>
        Public Property LastTimeUpdatedForPandL() As Date
            Get
                Return Me.lastTimeUpdatedForPandLField
            End Get
            Set
                Me.lastTimeUpdatedForPandLField = value
            End Set
        End Property
        
        Public Property JETReturnException_UseDefault() As Boolean
            Get
                Return Me.jETReturnException_UseDefaultField
            End Get
            Set
                Me.jETReturnException_UseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts 0 or negative day counts, and keeps its value whatever
        ''' JETReturnException_UseDefault holds.
        ''' </summary>
        Public Property JETReturnException_TimeToReturnInDays() As Integer
            Get
                Return Me.jETReturnException_TimeToReturnInDaysField
            End Get
            Set
                Me.jETReturnException_TimeToReturnInDaysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A single String, so any list of locations inside it is in whatever format the caller
        ''' wrote; the same holds for the shipping methods below.
        ''' </summary>
        Public Property JETReturnException_ReturnLocations() As String
            Get
                Return Me.jETReturnException_ReturnLocationsField
            End Get
            Set
                Me.jETReturnException_ReturnLocationsField = value
            End Set
        End Property
        
        Public Property JETReturnException_ReturnShippingMethods() As String
            Get
                Return Me.jETReturnException_ReturnShippingMethodsField
            End Get
            Set
                Me.jETReturnException_ReturnShippingMethodsField = value
            End Set
        End Property
        
        Public Property SearsProductCondition() As SearsProductConditionType
            Get
                Return Me.searsProductConditionField
            End Get
            Set
                Me.searsProductConditionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of SearsProductCondition; changing the condition does not clear the comment.
        ''' </summary>
        Public Property SearsProductConditionComment() As String
            Get
                Return Me.searsProductConditionCommentField
            End Get
            Set
                Me.searsProductConditionCommentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TotalManualReservesOrders and TotalManualReserves are separate counts, so 2 orders
        ''' reserving 5 units are stored as 2 and 5, with no check between them.
        ''' </summary>
        Public Property TotalManualReservesOrders() As Integer
            Get
                Return Me.totalManualReservesOrdersField
            End Get
            Set
                Me.totalManualReservesOrdersField = value
            End Set
        End Property
        
        Public Property TotalManualReserves() As Integer
            Get
                Return Me.totalManualReservesField
            End Get
            Set
                Me.totalManualReservesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array reference and the setter keeps the caller's array,
        ''' so changing an element through either reference is seen through this property; assign a
        ''' copy to avoid that sharing, and expect Nothing if none was assigned.
        ''' </summary>
        Public Property JETProductListingStatusSubStatus() As String()
            Get
                Return Me.jETProductListingStatusSubStatusField
            End Get
            Set
                Me.jETProductListingStatusSubStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored apart from JETProductListingStatusSubStatus; setting the status does not replace
        ''' or clear the sub-status array.
        ''' </summary>
        Public Property JETProductListingStatus() As JETProductListingStatusType
            Get
                Return Me.jETProductListingStatusField
            End Get
            Set
                Me.jETProductListingStatusField = value
            End Set
        End Property
        
        Public Property JETInternalSKU() As String
            Get
                Return Me.jETInternalSKUField
            End Get
            Set
                Me.jETInternalSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Does not gate AmazonBusinessPrice; with the flag False the price still holds and returns
        ''' its last value.
        ''' </summary>
        Public Property AmazonBusinessPriceEnabled() As Boolean
            Get
                Return Me.amazonBusinessPriceEnabledField
            End Get
            Set
                Me.amazonBusinessPriceEnabledField = value
            End Set
        End Property
        
        Public Property AmazonBusinessPrice() As Decimal
            Get
                Return Me.amazonBusinessPriceField
            End Get
            Set
                Me.amazonBusinessPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The discount type is stored on its own and does not change how AmazonBusinessPrice or
        ''' AmazonBusinessPriceDiscountQty1 are stored or returned.
        ''' </summary>
        Public Property AmazonBusinessPricingDiscountType() As DiscountAmountType2
            Get
                Return Me.amazonBusinessPricingDiscountTypeField
            End Get
            Set
                Me.amazonBusinessPricingDiscountTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The first quantity tier as a plain Integer; a tier of 0 or a negative tier is kept as
        ''' given, and no tier ordering is checked here.
        ''' </summary>
        Public Property AmazonBusinessPriceDiscountQty1() As Integer
            Get
                Return Me.amazonBusinessPriceDiscountQty1Field
            End Get
            Set
                Me.amazonBusinessPriceDiscountQty1Field = value
            End Set
        End Property
    End Class
    
End Namespace
