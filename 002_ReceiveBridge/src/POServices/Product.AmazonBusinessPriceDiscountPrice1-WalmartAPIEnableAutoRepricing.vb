' Exposes one block of a product record's settings and sales figures as read-write properties.
' Each property reads or writes one backing field, named after the property with a lower-case
' first letter and Field appended. Every getter returns its field untouched, and every setter
' stores the incoming value with no check, conversion or side effect, so no property changes
' another. Related values are therefore kept apart: an amount and its UseDefault flag, an Enabled
' flag and its quantity, or a discount tier's quantity and price. Any rule that joins them is
' applied by the code that reads them, and no order of calls is required.
Option Strict On
Option Explicit On


Namespace POServices
    
    Partial Public Class Product
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountPrice1() As Decimal
            Get
                ' Returns the tier-one discount price exactly as last stored. Decimal keeps
                ' base-ten digits, so a stored 19.99 comes back as 19.99 and not as the nearby
                ' binary fraction a Double would hold.
                Return Me.amazonBusinessPriceDiscountPrice1Field
            End Get
            Set
                ' Stores the value with no range check, so zero or a negative amount such as -5.00
                ' is kept and returned later. Under Option Strict On, a Double argument must go
                ' through CDec before it can be assigned here.
                Me.amazonBusinessPriceDiscountPrice1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountQty2() As Integer
            Get
                ' Returns only the tier-two quantity. The tier-two price has its own field, so
                ' reading this value says nothing about whether the price was set in the same
                ' call.
                Return Me.amazonBusinessPriceDiscountQty2Field
            End Get
            Set
                ' Accepts any Integer, including 0 and negatives. Nothing compares it with the
                ' tier-three quantity, so tiers stored as 10 here and 5 for tier three are kept in
                ' that order.
                Me.amazonBusinessPriceDiscountQty2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountPrice2() As Decimal
            Get
                ' Reads the tier-two price on its own. A caller that needs the quantity and price
                ' of one tier together must call both getters.
                Return Me.amazonBusinessPriceDiscountPrice2Field
            End Get
            Set
                Me.amazonBusinessPriceDiscountPrice2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountQty3() As Integer
            Get
                ' Integer range is -2,147,483,648 to 2,147,483,647. A Long of 3,000,000,000 passed
                ' through CInt raises OverflowException before this setter is ever reached.
                Return Me.amazonBusinessPriceDiscountQty3Field
            End Get
            Set
                Me.amazonBusinessPriceDiscountQty3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountPrice3() As Decimal
            Get
                Return Me.amazonBusinessPriceDiscountPrice3Field
            End Get
            Set
                ' Writes only the tier-three price field, so the tier-three quantity stays as it
                ' was.
                Me.amazonBusinessPriceDiscountPrice3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountQty4() As Integer
            Get
                Return Me.amazonBusinessPriceDiscountQty4Field
            End Get
            Set
                ' Resetting a tier takes two assignments, one for the quantity and one for the
                ' price, because each setter touches only its own field.
                Me.amazonBusinessPriceDiscountQty4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountPrice4() As Decimal
            Get
                Return Me.amazonBusinessPriceDiscountPrice4Field
            End Get
            Set
                Me.amazonBusinessPriceDiscountPrice4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountQty5() As Integer
            Get
                ' Returns the tier-five quantity as stored. A zero here is an ordinary stored
                ' value and is not treated specially by this accessor.
                Return Me.amazonBusinessPriceDiscountQty5Field
            End Get
            Set
                Me.amazonBusinessPriceDiscountQty5Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBusinessPriceDiscountPrice5() As Decimal
            Get
                Return Me.amazonBusinessPriceDiscountPrice5Field
            End Get
            Set
                ' Stores the tier-five price with no comparison against lower tiers, so a value
                ' above the tier-four price is accepted unchanged.
                Me.amazonBusinessPriceDiscountPrice5Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaSafetyQty() As Integer
            Get
                ' Returns the stored safety quantity even when the paired UseDefault flag is True.
                ' This getter never reads that flag.
                Return Me.bonanzaSafetyQtyField
            End Get
            Set
                Me.bonanzaSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaSafetyQtyUseDefault() As Boolean
            Get
                Return Me.bonanzaSafetyQtyUseDefaultField
            End Get
            Set
                ' Setting the flag to True does not overwrite the stored safety quantity. After it
                ' is switched back to False, the quantity getter still returns the number stored
                ' earlier.
                Me.bonanzaSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaDefaultQty() As Integer
            Get
                ' Returns the default quantity whether or not either of its two companion flags is
                ' set.
                Return Me.bonanzaDefaultQtyField
            End Get
            Set
                Me.bonanzaDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaDefaultQtyUseDefault() As Boolean
            Get
                Return Me.bonanzaDefaultQtyUseDefaultField
            End Get
            Set
                ' Writes only the UseDefault flag. The default quantity and its Enabled flag are
                ' left as they were.
                Me.bonanzaDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaDefaultQtyEnabled() As Boolean
            Get
                Return Me.bonanzaDefaultQtyEnabledField
            End Get
            Set
                ' Setting this flag to False does not zero the default quantity, so the stored
                ' number survives being disabled and re-enabled.
                Me.bonanzaDefaultQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBaySellerProfileID_Payment() As Long
            Get
                ' Long holds values up to 9,223,372,036,854,775,807. Copying this value into an
                ' Integer under Option Strict On needs CInt, which throws OverflowException above
                ' 2,147,483,647.
                Return Me.eBaySellerProfileID_PaymentField
            End Get
            Set
                Me.eBaySellerProfileID_PaymentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBaySellerProfileID_Returns() As Long
            Get
                Return Me.eBaySellerProfileID_ReturnsField
            End Get
            Set
                ' Each of the three profile IDs has its own field, so setting the returns ID
                ' leaves the payment and shipping IDs untouched.
                Me.eBaySellerProfileID_ReturnsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBaySellerProfileID_Shipping() As Long
            Get
                Return Me.eBaySellerProfileID_ShippingField
            End Get
            Set
                Me.eBaySellerProfileID_ShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBuyBoxPrice() As Decimal
            Get
                ' Does not add the shipping amount. A combined figure, such as 20.00 + 4.99 =
                ' 24.99, comes only from adding the results of the two getters.
                Return Me.amazonBuyBoxPriceField
            End Get
            Set
                Me.amazonBuyBoxPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonBuyBoxPriceShipping() As Decimal
            Get
                Return Me.amazonBuyBoxPriceShippingField
            End Get
            Set
                ' Stores only the shipping part, so changing it leaves the price property's value
                ' as it was.
                Me.amazonBuyBoxPriceShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIEnabled() As Boolean
            Get
                ' Under Option Strict On, an Integer must go through CBool before assignment: 0
                ' gives False, and any other value, such as -1 or 7, gives True.
                Return Me.walmartAPIEnabledField
            End Get
            Set
                Me.walmartAPIEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIPrice() As Decimal
            Get
                ' Returns the stored price even while its UseDefault flag is True, because the
                ' getter reads only its own field.
                Return Me.walmartAPIPriceField
            End Get
            Set
                Me.walmartAPIPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIPriceUseDefault() As Boolean
            Get
                Return Me.walmartAPIPriceUseDefaultField
            End Get
            Set
                ' Toggling this flag never copies a default into the price field. The stored price
                ' is preserved across changes to the flag.
                Me.walmartAPIPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPISafetyQty() As Integer
            Get
                ' Returns the safety quantity as stored. A negative number set earlier is returned
                ' as is, because nothing clamps it to zero.
                Return Me.walmartAPISafetyQtyField
            End Get
            Set
                Me.walmartAPISafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPISafetyQtyUseDefault() As Boolean
            Get
                Return Me.walmartAPISafetyQtyUseDefaultField
            End Get
            Set
                Me.walmartAPISafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIMerchantSKU() As String
            Get
                ' Strings in .NET are immutable, so a caller holding the returned reference cannot
                ' alter the text stored here. A stored Nothing comes back as Nothing, so calling a
                ' member such as Trim on the result needs a check first.
                Return Me.walmartAPIMerchantSKUField
            End Get
            Set
                ' Stores the text verbatim, with no trimming or case folding, so " abc" and "ABC"
                ' are kept as two different values.
                Me.walmartAPIMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FingerHutSafetyQty() As Integer
            Get
                Return Me.fingerHutSafetyQtyField
            End Get
            Set
                ' Any Integer is accepted, including values larger than any stock figure the
                ' record holds. No comparison with other quantities is made.
                Me.fingerHutSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FingerHutSafetyQtyUseDefault() As Boolean
            Get
                Return Me.fingerHutSafetyQtyUseDefaultField
            End Get
            Set
                ' Writes only the flag. The safety quantity above keeps its stored value whichever
                ' way this is set.
                Me.fingerHutSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBayCrossBorderVisibility() As String
            Get
                ' Accepts any text, and Nothing, with no check against a fixed set of choices.
                ' Whatever was assigned is returned.
                Return Me.eBayCrossBorderVisibilityField
            End Get
            Set
                Me.eBayCrossBorderVisibilityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfBatteriesIncluded() As Integer
            Get
                Return Me.numberOfBatteriesIncludedField
            End Get
            Set
                ' Stores the count as given. A negative number is not rejected here.
                Me.numberOfBatteriesIncludedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralEnabled() As Boolean
            Get
                ' Returns the flag alone. The SKU, price and quantity settings in this group are
                ' separate fields and are not affected by it.
                Return Me.dropShipCentralEnabledField
            End Get
            Set
                Me.dropShipCentralEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralMerchantSKU() As String
            Get
                Return Me.dropShipCentralMerchantSKUField
            End Get
            Set
                ' Keeps the SKU text exactly as assigned. Uniqueness across products is not
                ' checked by this setter.
                Me.dropShipCentralMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralSafetyQty() As Integer
            Get
                Return Me.dropShipCentralSafetyQtyField
            End Get
            Set
                ' Stores the safety quantity independently of its UseDefault flag, which has its
                ' own setter further down.
                Me.dropShipCentralSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralSafetyQtyUseDefault() As Boolean
            Get
                Return Me.dropShipCentralSafetyQtyUseDefaultField
            End Get
            Set
                Me.dropShipCentralSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralPrice() As Decimal
            Get
                ' Returns the stored price unchanged. Decimal arithmetic on it stays exact, so
                ' 0.10 + 0.20 gives exactly 0.30.
                Return Me.dropShipCentralPriceField
            End Get
            Set
                Me.dropShipCentralPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralPriceUseDefault() As Boolean
            Get
                Return Me.dropShipCentralPriceUseDefaultField
            End Get
            Set
                ' Changing the flag leaves the stored price in place, so both properties must be
                ' read to know which value a caller intends to use.
                Me.dropShipCentralPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralDefaultQty() As Integer
            Get
                ' Returns the default quantity whether or not the EnableDefaultQty flag is set.
                Return Me.dropShipCentralDefaultQtyField
            End Get
            Set
                Me.dropShipCentralDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralDefaultQtyUseDefault() As Boolean
            Get
                Return Me.dropShipCentralDefaultQtyUseDefaultField
            End Get
            Set
                Me.dropShipCentralDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralEnableDefaultQty() As Boolean
            Get
                ' This flag is named EnableDefaultQty, while the other groups use
                ' DefaultQtyEnabled. Its setter, like theirs, writes only this one field.
                Return Me.dropShipCentralEnableDefaultQtyField
            End Get
            Set
                Me.dropShipCentralEnableDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropshipCentralMaxQtyEnabled() As Boolean
            Get
                ' Visual Basic identifiers are case-insensitive, so Dropship and DropShip in these
                ' names do not create separate members. Each property here still reads its own
                ' distinct field.
                Return Me.dropshipCentralMaxQtyEnabledField
            End Get
            Set
                Me.dropshipCentralMaxQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropshipCentralMaxQty() As Integer
            Get
                ' The maximum quantity is stored with no check against the default or safety
                ' quantities. A maximum of 0 with the Enabled flag True is kept as given.
                Return Me.dropshipCentralMaxQtyField
            End Get
            Set
                Me.dropshipCentralMaxQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropshipCentralMaxQtyUseDefault() As Boolean
            Get
                Return Me.dropshipCentralMaxQtyUseDefaultField
            End Get
            Set
                ' Writes only the UseDefault flag, so the maximum quantity and its Enabled flag
                ' keep their stored values.
                Me.dropshipCentralMaxQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DropShipCentralASIN() As String
            Get
                ' Returns the identifier text as stored. No format or length check is applied on
                ' the way in or out.
                Return Me.dropShipCentralASINField
            End Get
            Set
                Me.dropShipCentralASINField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastSoldOn() As Date
            Get
                ' Date carries a time of day, and the setter does not strip it. Two values on the
                ' same calendar day with times of 09:00 and 17:00 compare as unequal with =.
                Return Me.lastSoldOnField
            End Get
            Set
                Me.lastSoldOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallMerchantSKU() As String
            Get
                Return Me.priceFallMerchantSKUField
            End Get
            Set
                ' Stores the SKU as given. Nothing ties it to the quantity fields of the same
                ' group declared later in the class.
                Me.priceFallMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnableSellingBelowCostEnabledBy() As Integer
            Get
                ' Setting this value does not stamp the matching EnabledOn date. Both properties
                ' must be assigned for them to describe the same change.
                Return Me.enableSellingBelowCostEnabledByField
            End Get
            Set
                Me.enableSellingBelowCostEnabledByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnableSellingBelowCostEnabledOn() As Date
            Get
                Return Me.enableSellingBelowCostEnabledOnField
            End Get
            Set
                ' Stores the Date as given, including its Kind and time of day. Nothing here
                ' converts it to another time zone.
                Me.enableSellingBelowCostEnabledOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsHasWarranty() As Boolean
            Get
                Return Me.searsHasWarrantyField
            End Get
            Set
                ' A plain flag. It is not derived from or linked to the lead-time values that
                ' follow.
                Me.searsHasWarrantyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsLeadTime() As Integer
            Get
                Return Me.searsLeadTimeField
            End Get
            Set
                ' Accepts any Integer, so a negative lead time is stored. The UseDefault flag is
                ' kept in a separate field.
                Me.searsLeadTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsLeadTimeUseDefault() As Boolean
            Get
                Return Me.searsLeadTimeUseDefaultField
            End Get
            Set
                Me.searsLeadTimeUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HayneedleMerchantSKU() As String
            Get
                Return Me.hayneedleMerchantSKUField
            End Get
            Set
                ' Stores the SKU text verbatim. An assigned Nothing is kept and later returned as
                ' Nothing.
                Me.hayneedleMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIFulfillmentLatencyDays() As Integer
            Get
                Return Me.walmartAPIFulfillmentLatencyDaysField
            End Get
            Set
                ' No floor at zero: a value such as -1 is stored and returned unchanged.
                Me.walmartAPIFulfillmentLatencyDaysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIFulfillmentLatencyDaysUseDefault() As Boolean
            Get
                Return Me.walmartAPIFulfillmentLatencyDaysUseDefaultField
            End Get
            Set
                Me.walmartAPIFulfillmentLatencyDaysUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIDefaultQtyEnabled() As Boolean
            Get
                ' Returns only the Enabled flag. The default quantity is not zeroed when this is
                ' False.
                Return Me.walmartAPIDefaultQtyEnabledField
            End Get
            Set
                Me.walmartAPIDefaultQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIDefaultQty() As Integer
            Get
                Return Me.walmartAPIDefaultQtyField
            End Get
            Set
                ' Writes the default quantity alone. Both companion flags keep their own values.
                Me.walmartAPIDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIDefaultQtyUseDefault() As Boolean
            Get
                Return Me.walmartAPIDefaultQtyUseDefaultField
            End Get
            Set
                Me.walmartAPIDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyMerchantSKU() As String
            Get
                Return Me.etsyMerchantSKUField
            End Get
            Set
                ' Stores the SKU as given, with no relation enforced to any other SKU property on
                ' the record.
                Me.etsyMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyCategoryID() As Long
            Get
                ' This category ID is a Long, while the category ID of a later group is a String.
                ' Under Option Strict On, moving a value between them needs an explicit conversion
                ' such as CStr or CLng.
                Return Me.etsyCategoryIDField
            End Get
            Set
                Me.etsyCategoryIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyWhenMade() As String
            Get
                Return Me.etsyWhenMadeField
            End Get
            Set
                ' Kept as text and never parsed as a Date, so any wording assigned is returned
                ' exactly.
                Me.etsyWhenMadeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyPrice() As Decimal
            Get
                Return Me.etsyPriceField
            End Get
            Set
                ' Stores the price with no rounding, so 12.345 stays 12.345 until a caller rounds
                ' it.
                Me.etsyPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyPriceUseDefault() As Boolean
            Get
                Return Me.etsyPriceUseDefaultField
            End Get
            Set
                ' Writes only the flag. The price stored above is unaffected.
                Me.etsyPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsySafetyQty() As Integer
            Get
                Return Me.etsySafetyQtyField
            End Get
            Set
                ' Accepts any Integer. Its UseDefault flag sits in a separate field with its own
                ' setter.
                Me.etsySafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsySafetyQtyUseDefault() As Boolean
            Get
                Return Me.etsySafetyQtyUseDefaultField
            End Get
            Set
                Me.etsySafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShopifyFulfillmentService() As String
            Get
                ' Returns the stored text. No lookup against known services happens here.
                Return Me.shopifyFulfillmentServiceField
            End Get
            Set
                Me.shopifyFulfillmentServiceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WebsiteDefaultVisibility() As String
            Get
                Return Me.websiteDefaultVisibilityField
            End Get
            Set
                ' Stores any string, including Nothing. The value is not validated against a list
                ' of choices.
                Me.websiteDefaultVisibilityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays7() As Integer
            Get
                ' Each sales window is a separate field. Nothing enforces that the Days7 count
                ' does not exceed the Days15 count, so values of 12 and 9 are both accepted.
                Return Me.qtySoldInstockDays7Field
            End Get
            Set
                Me.qtySoldInstockDays7Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays15() As Integer
            Get
                Return Me.qtySoldInstockDays15Field
            End Get
            Set
                ' Writing one window never recalculates the others. The windows are only as
                ' consistent as the caller that fills them.
                Me.qtySoldInstockDays15Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays30() As Integer
            Get
                Return Me.qtySoldInstockDays30Field
            End Get
            Set
                Me.qtySoldInstockDays30Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays45() As Integer
            Get
                Return Me.qtySoldInstockDays45Field
            End Get
            Set
                Me.qtySoldInstockDays45Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays60() As Integer
            Get
                Return Me.qtySoldInstockDays60Field
            End Get
            Set
                Me.qtySoldInstockDays60Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays180() As Integer
            Get
                ' Declaration order, with 180 and 365 before 90 and 120, has no effect on these
                ' accessors. Each is reached by its own name.
                Return Me.qtySoldInstockDays180Field
            End Get
            Set
                Me.qtySoldInstockDays180Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays365() As Integer
            Get
                Return Me.qtySoldInstockDays365Field
            End Get
            Set
                Me.qtySoldInstockDays365Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays90() As Integer
            Get
                Return Me.qtySoldInstockDays90Field
            End Get
            Set
                Me.qtySoldInstockDays90Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays120() As Integer
            Get
                Return Me.qtySoldInstockDays120Field
            End Get
            Set
                Me.qtySoldInstockDays120Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDaysYTD() As Integer
            Get
                ' The year-to-date count is a plain stored Integer. It is not derived from the
                ' fixed-day windows.
                Return Me.qtySoldInstockDaysYTDField
            End Get
            Set
                Me.qtySoldInstockDaysYTDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA7() As Integer
            Get
                ' These counts use fields separate from the non-FBA windows, so setting
                ' QtySoldInstockDays7 leaves QtySoldInStockDaysFBA7 unchanged.
                Return Me.qtySoldInStockDaysFBA7Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA7Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA15() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA15Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA15Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA30() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA30Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA30Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA45() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA45Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA45Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA60() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA60Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA60Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA90() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA90Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA90Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA120() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA120Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA120Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA180() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA180Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA180Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBAYTD() As Integer
            Get
                ' Like the other windows, the year-to-date count is stored exactly as assigned,
                ' with no upper bound tied to the 365 window.
                Return Me.qtySoldInStockDaysFBAYTDField
            End Get
            Set
                Me.qtySoldInStockDaysFBAYTDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA365() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA365Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA365Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInstockDays3() As Integer
            Get
                ' Stored independently of the InStockDate3 value. Nothing here links a count to
                ' its date.
                Return Me.qtySoldInstockDays3Field
            End Get
            Set
                Me.qtySoldInstockDays3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldInStockDaysFBA3() As Integer
            Get
                Return Me.qtySoldInStockDaysFBA3Field
            End Get
            Set
                Me.qtySoldInStockDaysFBA3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoWebsiteIdsList() As String
            Get
                ' The list is held as one string and never split here. A value such as "1,2,3"
                ' comes back as that single string, and the caller must split it.
                Return Me.magentoWebsiteIdsListField
            End Get
            Set
                Me.magentoWebsiteIdsListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate3() As Date
            Get
                ' Returns the stored Date with its time of day intact. It is not computed from the
                ' Days3 count or any other field.
                Return Me.inStockDate3Field
            End Get
            Set
                Me.inStockDate3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate7() As Date
            Get
                Return Me.inStockDate7Field
            End Get
            Set
                Me.inStockDate7Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate15() As Date
            Get
                Return Me.inStockDate15Field
            End Get
            Set
                Me.inStockDate15Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate30() As Date
            Get
                ' Each in-stock date has its own field, so assigning the 30 window leaves the 15
                ' and 45 windows as they were.
                Return Me.inStockDate30Field
            End Get
            Set
                Me.inStockDate30Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate45() As Date
            Get
                Return Me.inStockDate45Field
            End Get
            Set
                Me.inStockDate45Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate60() As Date
            Get
                Return Me.inStockDate60Field
            End Get
            Set
                Me.inStockDate60Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate90() As Date
            Get
                Return Me.inStockDate90Field
            End Get
            Set
                Me.inStockDate90Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDate120() As Date
            Get
                Return Me.inStockDate120Field
            End Get
            Set
                Me.inStockDate120Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InStockDateYTD() As Date
            Get
                ' The year-to-date date is stored like the others, with no check that it falls
                ' before or after any other window's date.
                Return Me.inStockDateYTDField
            End Get
            Set
                Me.inStockDateYTDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbEnabled() As Boolean
            Get
                ' A plain flag. It does not clear the listing ID or any other field in its group
                ' when set to False.
                Return Me.reverbEnabledField
            End Get
            Set
                Me.reverbEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbListingID() As Long
            Get
                ' A Long listing ID stored as is. A value of 0 gets no special treatment from this
                ' accessor.
                Return Me.reverbListingIDField
            End Get
            Set
                Me.reverbListingIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbMerchantSKU() As String
            Get
                Return Me.reverbMerchantSKUField
            End Get
            Set
                Me.reverbMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbPrice() As Decimal
            Get
                ' Returns the stored price even when the paired UseDefault flag is True.
                Return Me.reverbPriceField
            End Get
            Set
                Me.reverbPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbPriceUseDefault() As Boolean
            Get
                Return Me.reverbPriceUseDefaultField
            End Get
            Set
                ' Changing the flag keeps the price stored above, so both must be read together.
                Me.reverbPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbMake() As String
            Get
                Return Me.reverbMakeField
            End Get
            Set
                Me.reverbMakeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbModel() As String
            Get
                Return Me.reverbModelField
            End Get
            Set
                Me.reverbModelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbCategoryID() As String
            Get
                ' This category ID is a String, so numeric text and non-numeric text are both
                ' accepted without parsing.
                Return Me.reverbCategoryIDField
            End Get
            Set
                Me.reverbCategoryIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbCondition() As ReverbProductCondition
            Get
                ' Returns the stored condition value as assigned. No mapping or validation happens
                ' in this accessor.
                Return Me.reverbConditionField
            End Get
            Set
                Me.reverbConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbFinish() As String
            Get
                Return Me.reverbFinishField
            End Get
            Set
                Me.reverbFinishField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbTitle() As String
            Get
                Return Me.reverbTitleField
            End Get
            Set
                Me.reverbTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbYear() As String
            Get
                ' Kept as text, not as a number, so the setter accepts a value with no numeric
                ' meaning and returns it unchanged.
                Return Me.reverbYearField
            End Get
            Set
                Me.reverbYearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbHandmade() As Boolean
            Get
                Return Me.reverbHandmadeField
            End Get
            Set
                ' Stores the flag alone. No other field in the group depends on it here.
                Me.reverbHandmadeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbLocationCountryCode() As String
            Get
                Return Me.reverbLocationCountryCodeField
            End Get
            Set
                ' No length or format check: a three-letter code is kept as readily as a
                ' two-letter one.
                Me.reverbLocationCountryCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbLocationRegion() As String
            Get
                Return Me.reverbLocationRegionField
            End Get
            Set
                Me.reverbLocationRegionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbLocationLocality() As String
            Get
                Return Me.reverbLocationLocalityField
            End Get
            Set
                Me.reverbLocationLocalityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbLocationUseDefault() As Boolean
            Get
                ' One flag sits beside three location strings. Setting it leaves the country code,
                ' region and locality untouched.
                Return Me.reverbLocationUseDefaultField
            End Get
            Set
                Me.reverbLocationUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbShippingProfileID() As String
            Get
                Return Me.reverbShippingProfileIDField
            End Get
            Set
                ' The profile ID is a String here, unlike the numeric template IDs elsewhere in
                ' the class, so no numeric conversion happens.
                Me.reverbShippingProfileIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbSafetyQuantity() As Integer
            Get
                Return Me.reverbSafetyQuantityField
            End Get
            Set
                ' Accepts any Integer. It is not compared with the maximum quantity stored further
                ' down.
                Me.reverbSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.reverbSafetyQuantityUseDefaultField
            End Get
            Set
                Me.reverbSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbMaxQty() As Integer
            Get
                Return Me.reverbMaxQtyField
            End Get
            Set
                ' The maximum is stored with no check against the safety quantity. A maximum below
                ' the safety quantity is kept as given.
                Me.reverbMaxQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbMaxQtyEnabled() As Boolean
            Get
                Return Me.reverbMaxQtyEnabledField
            End Get
            Set
                Me.reverbMaxQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReverbMaxQtyUseDefault() As Boolean
            Get
                Return Me.reverbMaxQtyUseDefaultField
            End Get
            Set
                ' Writes only the UseDefault flag, leaving both the maximum and its Enabled flag
                ' as they were.
                Me.reverbMaxQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ATGStoresMerchantSKU() As String
            Get
                Return Me.aTGStoresMerchantSKUField
            End Get
            Set
                ' Stores the SKU text verbatim. Nothing is accepted and returned unchanged.
                Me.aTGStoresMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryMaxQtyForWebSiteEnabled() As Boolean
            Get
                Return Me.inventoryMaxQtyForWebSiteEnabledField
            End Get
            Set
                Me.inventoryMaxQtyForWebSiteEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryMaxQtyForWebSite() As Integer
            Get
                ' Returns the stored maximum even when its Enabled flag is False, because the
                ' getter reads no other field.
                Return Me.inventoryMaxQtyForWebSiteField
            End Get
            Set
                Me.inventoryMaxQtyForWebSiteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryMaxQtyForWebSiteUseDefault() As Boolean
            Get
                Return Me.inventoryMaxQtyForWebSiteUseDefaultField
            End Get
            Set
                ' Setting this flag does not reset the maximum, which keeps whatever number was
                ' last assigned.
                Me.inventoryMaxQtyForWebSiteUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_Title() As String
            Get
                Return Me.bDC_TitleField
            End Get
            Set
                ' Returns the title text as stored, with no length limit applied here.
                Me.bDC_TitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BDC_MAPType() As BDC_MAPTypeType
            Get
                Return Me.bDC_MAPTypeField
            End Get
            Set
                ' Stores the assigned value directly in its typed field, with no conversion.
                Me.bDC_MAPTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property JETShippingTemplateID() As Integer
            Get
                Return Me.jETShippingTemplateIDField
            End Get
            Set
                ' An Integer template ID. Under Option Strict On, a Long ID must pass through
                ' CInt, which throws OverflowException above 2,147,483,647.
                Me.jETShippingTemplateIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIParentCategory() As String
            Get
                Return Me.walmartAPIParentCategoryField
            End Get
            Set
                ' The parent, child and product-type strings are stored independently. A child
                ' value is accepted even while the parent is Nothing.
                Me.walmartAPIParentCategoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIChildCategory() As String
            Get
                Return Me.walmartAPIChildCategoryField
            End Get
            Set
                Me.walmartAPIChildCategoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIProductType() As String
            Get
                Return Me.walmartAPIProductTypeField
            End Get
            Set
                ' Stored verbatim, with no check that it belongs to the parent or child category
                ' held above.
                Me.walmartAPIProductTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DisconnectFromInventoryWebSite() As Boolean
            Get
                Return Me.disconnectFromInventoryWebSiteField
            End Get
            Set
                ' Writes only this flag. No quantity field is altered when it changes.
                Me.disconnectFromInventoryWebSiteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPITaxCode() As String
            Get
                Return Me.walmartAPITaxCodeField
            End Get
            Set
                ' Kept as text, so a code with leading zeros keeps them, which a numeric type
                ' would drop.
                Me.walmartAPITaxCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPITaxCodeUseDefault() As Boolean
            Get
                Return Me.walmartAPITaxCodeUseDefaultField
            End Get
            Set
                ' Toggling the flag leaves the stored tax code in place.
                Me.walmartAPITaxCodeUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DisconnectFromShadowPersistency() As Boolean
            Get
                Return Me.disconnectFromShadowPersistencyField
            End Get
            Set
                ' A plain flag stored and returned with no side effect on other fields.
                Me.disconnectFromShadowPersistencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TargetDefaultQtyEnabled() As Boolean
            Get
                Return Me.targetDefaultQtyEnabledField
            End Get
            Set
                ' Setting this to False does not clear the default quantity below.
                Me.targetDefaultQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TargetDefaultQtyUseDefault() As Boolean
            Get
                Return Me.targetDefaultQtyUseDefaultField
            End Get
            Set
                Me.targetDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TargetDefaultQty() As Integer
            Get
                Return Me.targetDefaultQtyField
            End Get
            Set
                ' Any Integer is stored, including 0 and negatives.
                Me.targetDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ATGStoresDefaultQtyEnabled() As Boolean
            Get
                Return Me.aTGStoresDefaultQtyEnabledField
            End Get
            Set
                ' The Enabled flag and the quantity are separate fields, so one can change without
                ' the other.
                Me.aTGStoresDefaultQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ATGStoresDefaultQtyUseDefault() As Boolean
            Get
                Return Me.aTGStoresDefaultQtyUseDefaultField
            End Get
            Set
                Me.aTGStoresDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ATGStoresDefaultQty() As Integer
            Get
                Return Me.aTGStoresDefaultQtyField
            End Get
            Set
                ' Writes the quantity alone. Both flags keep their own values.
                Me.aTGStoresDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BestBuyDSPrice() As Decimal
            Get
                Return Me.bestBuyDSPriceField
            End Get
            Set
                ' Returns the exact Decimal stored. No rounding to two places happens here.
                Me.bestBuyDSPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BestBuyDSPriceUseDefault() As Boolean
            Get
                Return Me.bestBuyDSPriceUseDefaultField
            End Get
            Set
                ' Writes only the flag. The price above keeps its stored value.
                Me.bestBuyDSPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BestBuyDSSafetyQuantity() As Integer
            Get
                Return Me.bestBuyDSSafetyQuantityField
            End Get
            Set
                ' Stored with no lower bound, so a negative safety quantity is accepted.
                Me.bestBuyDSSafetyQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BestBuyDSSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.bestBuyDSSafetyQuantityUseDefaultField
            End Get
            Set
                Me.bestBuyDSSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIProductTitle() As String
            Get
                Return Me.walmartAPIProductTitleField
            End Get
            Set
                ' No length limit is applied here, so a title of any length assigned by a caller
                ' is stored whole.
                Me.walmartAPIProductTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIDescription() As String
            Get
                Return Me.walmartAPIDescriptionField
            End Get
            Set
                ' The description text is kept exactly, including any markup or line breaks it
                ' contains.
                Me.walmartAPIDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TangaSafetyQty() As Integer
            Get
                Return Me.tangaSafetyQtyField
            End Get
            Set
                ' The safety quantity is independent of both default-quantity settings that
                ' follow.
                Me.tangaSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TangaSafetyQtyUseDefault() As Boolean
            Get
                Return Me.tangaSafetyQtyUseDefaultField
            End Get
            Set
                Me.tangaSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TangaDefaultQty() As Integer
            Get
                Return Me.tangaDefaultQtyField
            End Get
            Set
                Me.tangaDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TangaDefaultQtyEnabled() As Boolean
            Get
                Return Me.tangaDefaultQtyEnabledField
            End Get
            Set
                ' Setting this flag to False leaves the default quantity in place.
                Me.tangaDefaultQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TangaDefaultQtyUseDefault() As Boolean
            Get
                Return Me.tangaDefaultQtyUseDefaultField
            End Get
            Set
                Me.tangaDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallDefaultQty() As Integer
            Get
                Return Me.priceFallDefaultQtyField
            End Get
            Set
                ' Any Integer is stored. It has no link to the quantity settings of other groups.
                Me.priceFallDefaultQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallDefaultQtyEnabled() As Boolean
            Get
                Return Me.priceFallDefaultQtyEnabledField
            End Get
            Set
                Me.priceFallDefaultQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallDefaultQtyUseDefault() As Boolean
            Get
                Return Me.priceFallDefaultQtyUseDefaultField
            End Get
            Set
                ' Writes only the flag. The default quantity and its Enabled flag are untouched.
                Me.priceFallDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIPriceDiscountType() As WalmartAPIPriceDiscountTypeType
            Get
                Return Me.walmartAPIPriceDiscountTypeField
            End Get
            Set
                ' Stores the discount type as assigned. It is separate from the display type
                ' below, so the two can be set independently.
                Me.walmartAPIPriceDiscountTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIPriceDiscountDisplayType() As WalmartAPIPriceDiscountDisplayTypeType
            Get
                Return Me.walmartAPIPriceDiscountDisplayTypeField
            End Get
            Set
                Me.walmartAPIPriceDiscountDisplayTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIUnitsPerConsumerUnit() As Integer
            Get
                ' A zero is stored without complaint. Integer division by it then fails: 12 \ 0
                ' raises DivideByZeroException, while 12 \ 4 gives 3, and 12 / 0 gives Double
                ' infinity.
                Return Me.walmartAPIUnitsPerConsumerUnitField
            End Get
            Set
                Me.walmartAPIUnitsPerConsumerUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIProductIdentifierType() As WalmartProductIdentifierType
            Get
                Return Me.walmartAPIProductIdentifierTypeField
            End Get
            Set
                ' Stores the identifier type on its own. The identifier text is not checked
                ' against it here.
                Me.walmartAPIProductIdentifierTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyWhoMadeIt() As EtsyWhoMadeItType
            Get
                Return Me.etsyWhoMadeItField
            End Get
            Set
                ' Stores the typed value as assigned, with no coupling to the when-made text.
                Me.etsyWhoMadeItField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EtsyActiveListingID() As Long
            Get
                Return Me.etsyActiveListingIDField
            End Get
            Set
                ' A Long ID stored as is. A value of 0 is not treated specially by this accessor.
                Me.etsyActiveListingIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AggregatePhysicalQty() As Integer
            Get
                ' This total is stored, not computed. Nothing here subtracts safety quantities or
                ' applies maximums to it.
                Return Me.aggregatePhysicalQtyField
            End Get
            Set
                Me.aggregatePhysicalQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIShippingTemplateID() As Integer
            Get
                ' An Integer template ID, stored with no lookup to confirm it exists.
                Return Me.walmartAPIShippingTemplateIDField
            End Get
            Set
                Me.walmartAPIShippingTemplateIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property YahooMerchantSKU() As String
            Get
                Return Me.yahooMerchantSKUField
            End Get
            Set
                ' Stores the SKU verbatim, with no trimming or uniqueness check.
                Me.yahooMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GrossCost() As Decimal
            Get
                ' Decimal reads and writes are not atomic in .NET, and this accessor takes no
                ' lock, so concurrent writers to one instance need outside synchronization.
                Return Me.grossCostField
            End Get
            Set
                Me.grossCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DisconnectFromInventoryWalmartMarketplace() As Boolean
            Get
                Return Me.disconnectFromInventoryWalmartMarketplaceField
            End Get
            Set
                ' A flag stored alone. It does not change any inventory quantity held in this
                ' class.
                Me.disconnectFromInventoryWalmartMarketplaceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPILaunchDate() As Date
            Get
                Return Me.walmartAPILaunchDateField
            End Get
            Set
                ' No ordering check with the discontinue date, so a launch date later than it is
                ' accepted.
                Me.walmartAPILaunchDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIDiscontinueDate() As Date
            Get
                Return Me.walmartAPIDiscontinueDateField
            End Get
            Set
                ' The Date is stored with its time of day and Kind unchanged.
                Me.walmartAPIDiscontinueDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIBuyBoxPrice() As Decimal
            Get
                Return Me.walmartAPIBuyBoxPriceField
            End Get
            Set
                ' The price excludes the shipping value. Their sum, such as 15.00 + 3.50 = 18.50,
                ' is formed only by adding the two getters.
                Me.walmartAPIBuyBoxPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIBuyBoxPriceShipping() As Decimal
            Get
                Return Me.walmartAPIBuyBoxPriceShippingField
            End Get
            Set
                ' Writes only the shipping part, leaving the price above unchanged.
                Me.walmartAPIBuyBoxPriceShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HasProposition65Warning() As Boolean
            Get
                Return Me.hasProposition65WarningField
            End Get
            Set
                ' Setting the flag to False does not clear the message, which keeps its stored
                ' text.
                Me.hasProposition65WarningField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Proposition65WarningMessage() As String
            Get
                Return Me.proposition65WarningMessageField
            End Get
            Set
                ' The message text is stored independently of the flag and is returned whether or
                ' not the flag is True.
                Me.proposition65WarningMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIPricingEffectiveDateFrom() As Date
            Get
                Return Me.walmartAPIPricingEffectiveDateFromField
            End Get
            Set
                ' The From and To dates have separate setters, so From may be stored later than
                ' To. Only a caller can reject that.
                Me.walmartAPIPricingEffectiveDateFromField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIPricingEffectiveDateTo() As Date
            Get
                Return Me.walmartAPIPricingEffectiveDateToField
            End Get
            Set
                ' Stored with its time of day intact. A To value at midnight and one at 23:59 on
                ' the same day are different values.
                Me.walmartAPIPricingEffectiveDateToField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallDisabledOn() As Date
            Get
                Return Me.priceFallDisabledOnField
            End Get
            Set
                ' Stored as given. Setting it does not change the SKU or quantity settings of the
                ' same group.
                Me.priceFallDisabledOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoApplyMAP() As MagentoApplyMAPType
            Get
                Return Me.magentoApplyMAPField
            End Get
            Set
                ' Stores the typed value directly, independent of the display-actual-price setting
                ' that follows.
                Me.magentoApplyMAPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoDisplayActualPrice() As MagentoDisplayActualPriceType
            Get
                Return Me.magentoDisplayActualPriceField
            End Get
            Set
                ' Writes only this field, leaving the apply setting above untouched.
                Me.magentoDisplayActualPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIStopLossPricePercent() As Decimal
            Get
                Return Me.walmartAPIStopLossPricePercentField
            End Get
            Set
                ' The percent is neither scaled nor bounded, so 15 and 0.15 are kept as two
                ' different values, and a value above 100 is accepted.
                Me.walmartAPIStopLossPricePercentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WalmartAPIEnableAutoRepricing() As Boolean
            Get
                Return Me.walmartAPIEnableAutoRepricingField
            End Get
            Set
                ' A plain flag. It does not read or change the stop-loss percent or any price
                ' field.
                Me.walmartAPIEnableAutoRepricingField = value
            End Set
        End Property
    End Class
    
End Namespace
