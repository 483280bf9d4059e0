' Stores a large set of product attributes as plain read/write properties on the Product partial
' class, covering quantities, flags, prices, measurements, descriptive text, sales counters and
' dates. Each getter returns its own backing field, and each setter writes the incoming value
' straight into that field, with no validation, conversion or cross-property logic. Because no
' setter touches more than one field, companion properties such as the ...UseDefault and
' ...Enabled flags are stored independently of the values beside them. Any agreement between such
' values has to be kept by the code that reads and writes them.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class Product
        Inherits Object
        
        '''<remarks/>
        Public Property NewEggBizFixedInventoryQty() As Integer
            Get
                ' Returns whatever Integer was last stored, with no adjustment for the Enabled or
                ' UseDefault flags that sit beside this property.
                Return Me.newEggBizFixedInventoryQtyField
            End Get
            Set
                ' Stores the incoming value with no range check, so negatives or Integer.MaxValue
                ' are kept as given; NewEggBizFixedInventoryQtyEnabled and
                ' NewEggBizFixedInventoryQtyUseDefault are not touched by this assignment.
                Me.newEggBizFixedInventoryQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizFixedInventoryQtyEnabled() As Boolean
            Get
                ' Reads only its own field; the getter never looks at the quantity, so True here
                ' says nothing about whether NewEggBizFixedInventoryQty holds a meaningful number.
                Return Me.newEggBizFixedInventoryQtyEnabledField
            End Get
            Set
                ' Flipping this flag does not reset or recompute the stored quantity; a later
                ' reader sees whatever quantity was last assigned, even if the flag was False at
                ' that time.
                Me.newEggBizFixedInventoryQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizFixedInventoryQtyUseDefault() As Boolean
            Get
                ' Held in its own field, so this flag and NewEggBizFixedInventoryQtyEnabled can
                ' both be True at once; nothing here decides which one takes precedence.
                Return Me.newEggBizFixedInventoryQtyUseDefaultField
            End Get
            Set
                Me.newEggBizFixedInventoryQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizShippingOption() As String
            Get
                ' Returns the stored reference as-is, so Nothing and an empty string stay
                ' distinct, and code that calls string methods on the result needs a null check
                ' first.
                Return Me.newEggBizShippingOptionField
            End Get
            Set
                ' No trimming, case change or length limit is applied; the reference passed in is
                ' kept, which is harmless because .NET strings are immutable.
                Me.newEggBizShippingOptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DisconnectFromInventoryNewEggBiz() As Boolean
            Get
                ' The getter consults no inventory figure, so this flag is purely stored state and
                ' has to be interpreted by whoever reads it.
                Return Me.disconnectFromInventoryNewEggBizField
            End Get
            Set
                Me.disconnectFromInventoryNewEggBizField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizCategoryID() As Integer
            Get
                ' Integer ID returned exactly as stored; no lookup confirms that a category with
                ' this number exists.
                Return Me.newEggBizCategoryIDField
            End Get
            Set
                Me.newEggBizCategoryIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizMerchantSKU() As String
            Get
                Return Me.newEggBizMerchantSKUField
            End Get
            Set
                ' Assigning Nothing clears the value; no uniqueness check against other products
                ' or against NewEggDotComMerchantSKU is made, so duplicate SKUs are accepted.
                Me.newEggBizMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizItemNumber() As String
            Get
                Return Me.newEggBizItemNumberField
            End Get
            Set
                ' Stored separately from NewEggDotComItemNumber; setting one never copies into the
                ' other, so the two can hold different item numbers for the same product.
                Me.newEggBizItemNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizCheckoutMAP() As Boolean
            Get
                Return Me.newEggBizCheckoutMAPField
            End Get
            Set
                ' Independent of NewEggDotComCheckoutMAP; each has its own field and neither
                ' setter mirrors the other.
                Me.newEggBizCheckoutMAPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizItemCondition() As NewEggDotComItemCondition
            Get
                ' Returns the stored enum value with no check that it matches a declared member of
                ' NewEggDotComItemCondition.
                Return Me.newEggBizItemConditionField
            End Get
            Set
                ' VB lets any Integer be cast to an enum, so a value with no named member is
                ' stored without complaint; readers should not assume the result is a declared
                ' member.
                Me.newEggBizItemConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggBizDescription() As String
            Get
                Return Me.newEggBizDescriptionField
            End Get
            Set
                ' Text is kept verbatim, including any markup or line breaks it contains; nothing
                ' here escapes, shortens or otherwise rewrites it.
                Me.newEggBizDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallKeywords() As String
            Get
                ' Keywords are held as one String, not a list; any separator convention inside it
                ' is left to the code that builds and parses it.
                Return Me.priceFallKeywordsField
            End Get
            Set
                Me.priceFallKeywordsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallFixedPrice() As Decimal
            Get
                ' Decimal keeps the exact decimal digits given, so 19.99 reads back as 19.99 with
                ' no binary rounding; its scale is kept too, so 19.90 prints as 19.90 while still
                ' comparing equal to 19.9.
                Return Me.priceFallFixedPriceField
            End Get
            Set
                ' Zero and negative prices are accepted; no comparison against cost or any other
                ' price property is made when storing.
                Me.priceFallFixedPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallCatchItDuration() As Integer
            Get
                ' The integer carries no unit in code; whatever unit the caller means is not
                ' checked, and any value, including zero or a negative one, is returned as stored.
                Return Me.priceFallCatchItDurationField
            End Get
            Set
                Me.priceFallCatchItDurationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallListingDuration() As Integer
            Get
                Return Me.priceFallListingDurationField
            End Get
            Set
                ' Stored independently of PriceFallCatchItDuration; no rule such as one duration
                ' not exceeding the other is applied.
                Me.priceFallListingDurationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallColor() As String
            Get
                Return Me.priceFallColorField
            End Get
            Set
                Me.priceFallColorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallMaterial() As String
            Get
                Return Me.priceFallMaterialField
            End Get
            Set
                Me.priceFallMaterialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallPattern() As String
            Get
                Return Me.priceFallPatternField
            End Get
            Set
                Me.priceFallPatternField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallGender() As String
            Get
                ' Free text rather than an enum, so any spelling is accepted; matching against a
                ' fixed set of values, if needed, has to happen where the value is consumed.
                Return Me.priceFallGenderField
            End Get
            Set
                Me.priceFallGenderField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallSize() As String
            Get
                Return Me.priceFallSizeField
            End Get
            Set
                Me.priceFallSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallAgeGroup() As String
            Get
                Return Me.priceFallAgeGroupField
            End Get
            Set
                Me.priceFallAgeGroupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallShippingCost() As Decimal
            Get
                ' No total is formed here: PriceFallShippingCost and PriceFallHandlingFee live in
                ' separate fields, so a combined charge such as 4.50 + 1.25 = 5.75 must be added
                ' by the reader.
                Return Me.priceFallShippingCostField
            End Get
            Set
                Me.priceFallShippingCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallHandlingFee() As Decimal
            Get
                Return Me.priceFallHandlingFeeField
            End Get
            Set
                ' Stored as given, including zero or a negative amount; setting it does not alter
                ' PriceFallShippingCost.
                Me.priceFallHandlingFeeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallReturnPolicy() As String
            Get
                Return Me.priceFallReturnPolicyField
            End Get
            Set
                Me.priceFallReturnPolicyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallWarrantyLength() As Integer
            Get
                ' An Integer with no unit attached, returned exactly as last assigned with no
                ' range applied.
                Return Me.priceFallWarrantyLengthField
            End Get
            Set
                Me.priceFallWarrantyLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallLeadTime() As Integer
            Get
                Return Me.priceFallLeadTimeField
            End Get
            Set
                Me.priceFallLeadTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallShippingType() As String
            Get
                Return Me.priceFallShippingTypeField
            End Get
            Set
                ' Free-form String; no check ties it to PriceFallShippingCost, so a shipping type
                ' and a cost that disagree can both be stored.
                Me.priceFallShippingTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallMaxQty() As Integer
            Get
                ' Returns the last stored cap; the getter does not look at PriceFallMaxQtyEnabled,
                ' so the number comes back even when that flag is False.
                Return Me.priceFallMaxQtyField
            End Get
            Set
                Me.priceFallMaxQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallMaxQtyEnabled() As Boolean
            Get
                Return Me.priceFallMaxQtyEnabledField
            End Get
            Set
                ' Setting this flag does not clear or change PriceFallMaxQty; switching it back
                ' later leaves the same stored number in place.
                Me.priceFallMaxQtyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallMaxQtyUseDefault() As Boolean
            Get
                Return Me.priceFallMaxQtyUseDefaultField
            End Get
            Set
                ' This flag, PriceFallMaxQtyEnabled and PriceFallMaxQty are three independent
                ' fields, so any combination, such as UseDefault True with Enabled True and a cap
                ' of 5, can be stored together.
                Me.priceFallMaxQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaDescriptionUseDefault() As Boolean
            Get
                Return Me.bonanzaDescriptionUseDefaultField
            End Get
            Set
                ' Independent of BonanzaDescription; turning this on leaves the stored description
                ' text in place rather than blanking it.
                Me.bonanzaDescriptionUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoAttributeSetID() As Integer
            Get
                Return Me.magentoAttributeSetIDField
            End Get
            Set
                ' Holds only the ID as an Integer; the attribute set itself is not looked up or
                ' validated here.
                Me.magentoAttributeSetIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PriceFallCategory() As String
            Get
                Return Me.priceFallCategoryField
            End Get
            Set
                ' Category is kept as a String, unlike BonanzaCategory and NewEggBizCategoryID,
                ' which are Integers, so non-numeric category codes fit here but not there.
                Me.priceFallCategoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaDescription() As String
            Get
                Return Me.bonanzaDescriptionField
            End Get
            Set
                ' Replacing the text does not touch BonanzaDescriptionUseDefault or
                ' BonanzaDescriptionTemplate; each is written only by its own setter.
                Me.bonanzaDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoProductDescriptionShort() As String
            Get
                Return Me.magentoProductDescriptionShortField
            End Get
            Set
                ' The short description is not derived from or cut out of
                ' MagentoProductDescriptionLong; the two fields are written separately and can
                ' disagree.
                Me.magentoProductDescriptionShortField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MagentoProductDescriptionLong() As String
            Get
                Return Me.magentoProductDescriptionLongField
            End Get
            Set
                Me.magentoProductDescriptionLongField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SearsShippingTemplate() As String
            Get
                ' Returns the template name as stored; no lookup of the template happens in the
                ' getter.
                Return Me.searsShippingTemplateField
            End Get
            Set
                Me.searsShippingTemplateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlusSafetyQtyUseDefault() As Boolean
            Get
                Return Me.oneStopPlusSafetyQtyUseDefaultField
            End Get
            Set
                ' Stored independently of OneStopPlusSafetyQty, so the quantity keeps its last
                ' value whether this flag is True or False.
                Me.oneStopPlusSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlusSafetyQty() As Integer
            Get
                Return Me.oneStopPlusSafetyQtyField
            End Get
            Set
                ' Negative values are accepted as-is; a safety quantity of -2 would be stored and
                ' returned unchanged.
                Me.oneStopPlusSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SonsiSafetyQtyUseDefault() As Boolean
            Get
                Return Me.sonsiSafetyQtyUseDefaultField
            End Get
            Set
                ' Like the other safety-quantity flags, this only records a Boolean; it does not
                ' switch what SonsiSafetyQty returns.
                Me.sonsiSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SonsiSafetyQty() As Integer
            Get
                Return Me.sonsiSafetyQtyField
            End Get
            Set
                ' Plain Integer store with no relation enforced to SonsiEnabled or
                ' SonsiSafetyQtyUseDefault.
                Me.sonsiSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireToBeReturned() As String
            Get
                ' Typed as String rather than Boolean, so values such as "Yes", "true" or an empty
                ' string are all accepted, and interpreting them is left to the reader.
                Return Me.requireToBeReturnedField
            End Get
            Set
                Me.requireToBeReturnedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBayEnableOutOfStockListing() As Boolean
            Get
                Return Me.eBayEnableOutOfStockListingField
            End Get
            Set
                ' No other eBay-related property changes when this one is set; the setter writes a
                ' single field.
                Me.eBayEnableOutOfStockListingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComItemNumber() As String
            Get
                Return Me.newEggDotComItemNumberField
            End Get
            Set
                ' Independent of NewEggBizItemNumber; the getter and setter use only
                ' newEggDotComItemNumberField.
                Me.newEggDotComItemNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComCheckoutMAP() As Boolean
            Get
                Return Me.newEggDotComCheckoutMAPField
            End Get
            Set
                Me.newEggDotComCheckoutMAPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggdotComItemCondition() As NewEggDotComItemCondition
            Get
                ' Uses the same enum type as NewEggBizItemCondition but its own field, so the two
                ' conditions can differ for one product.
                Return Me.newEggdotComItemConditionField
            End Get
            Set
                ' Any value of the enum type, named or not, is stored without validation.
                Me.newEggdotComItemConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_ClothingType() As String
            Get
                Return Me.oneStopPlus_ClothingTypeField
            End Get
            Set
                ' Free text; no list of allowed clothing types is checked here.
                Me.oneStopPlus_ClothingTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_RCItemNumber() As String
            Get
                Return Me.oneStopPlus_RCItemNumberField
            End Get
            Set
                Me.oneStopPlus_RCItemNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_ItemNumber() As String
            Get
                Return Me.oneStopPlus_ItemNumberField
            End Get
            Set
                ' Stored separately from OneStopPlus_RCItemNumber; neither setter fills in the
                ' other.
                Me.oneStopPlus_ItemNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_AllowDiscount() As Boolean
            Get
                Return Me.oneStopPlus_AllowDiscountField
            End Get
            Set
                ' Only a Boolean is stored; the sale and was prices below are not adjusted when
                ' this is switched on or off.
                Me.oneStopPlus_AllowDiscountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_SaleMinPrice() As Decimal
            Get
                ' Returns the stored minimum without comparing it to OneStopPlus_SaleMaxPrice.
                Return Me.oneStopPlus_SaleMinPriceField
            End Get
            Set
                ' No ordering is enforced between minimum and maximum: setting a minimum of 30
                ' after a maximum of 20 leaves both stored as given.
                Me.oneStopPlus_SaleMinPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_SaleMaxPrice() As Decimal
            Get
                Return Me.oneStopPlus_SaleMaxPriceField
            End Get
            Set
                ' Accepts any Decimal, including one below OneStopPlus_SaleMinPrice; the range is
                ' never normalised by swapping.
                Me.oneStopPlus_SaleMaxPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_WasMinPrice() As Decimal
            Get
                Return Me.oneStopPlus_WasMinPriceField
            End Get
            Set
                ' Independent of the sale prices; no rule such as the was price being at least the
                ' sale price is applied.
                Me.oneStopPlus_WasMinPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_WasMaxPrice() As Decimal
            Get
                Return Me.oneStopPlus_WasMaxPriceField
            End Get
            Set
                ' Stored as given; the pair OneStopPlus_WasMinPrice and OneStopPlus_WasMaxPrice is
                ' not checked for order.
                Me.oneStopPlus_WasMaxPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_ColorName() As String
            Get
                Return Me.oneStopPlus_ColorNameField
            End Get
            Set
                Me.oneStopPlus_ColorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_ColorCode() As String
            Get
                Return Me.oneStopPlus_ColorCodeField
            End Get
            Set
                ' Code and name are held in separate fields, so changing OneStopPlus_ColorCode
                ' does not update OneStopPlus_ColorName, or the reverse.
                Me.oneStopPlus_ColorCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_ColorRank() As Integer
            Get
                Return Me.oneStopPlus_ColorRankField
            End Get
            Set
                ' Ranks are plain Integers; duplicates, gaps and negatives are all accepted, and
                ' no sorting happens when one is set.
                Me.oneStopPlus_ColorRankField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_SizeName() As String
            Get
                Return Me.oneStopPlus_SizeNameField
            End Get
            Set
                Me.oneStopPlus_SizeNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_SizeCode() As String
            Get
                Return Me.oneStopPlus_SizeCodeField
            End Get
            Set
                ' Kept apart from OneStopPlus_SizeName in the same way as the colour code and name
                ' pair.
                Me.oneStopPlus_SizeCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_SizeRank() As Integer
            Get
                Return Me.oneStopPlus_SizeRankField
            End Get
            Set
                ' No uniqueness or range is enforced; two products can share a rank value.
                Me.oneStopPlus_SizeRankField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlus_TaxClassification() As String
            Get
                Return Me.oneStopPlus_TaxClassificationField
            End Get
            Set
                Me.oneStopPlus_TaxClassificationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KohlsMerchantSKU() As String
            Get
                Return Me.kohlsMerchantSKUField
            End Get
            Set
                ' Distinct from WayfairMerchantSKU, NewEggBizMerchantSKU and the other SKU
                ' properties; each has its own field and none is copied into another.
                Me.kohlsMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WayfairDiscontinuedOn() As Date
            Get
                ' Returns the stored Date as-is; its meaning is not tied to WayfairDiscontinued,
                ' which has its own field.
                Return Me.wayfairDiscontinuedOnField
            End Get
            Set
                ' Stores the Date including its Kind, with no conversion between local time and
                ' UTC; WayfairDiscontinued is not set to True as a side effect.
                Me.wayfairDiscontinuedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WayfairDiscontinued() As Boolean
            Get
                Return Me.wayfairDiscontinuedField
            End Get
            Set
                ' Flag only; it is not derived from whether WayfairDiscontinuedOn has been
                ' assigned.
                Me.wayfairDiscontinuedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmazonRootProductType() As String
            Get
                Return Me.amazonRootProductTypeField
            End Get
            Set
                Me.amazonRootProductTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemType() As String
            Get
                Return Me.itemTypeField
            End Get
            Set
                ' ItemType is free text; nothing here maps it to AmazonRootProductType or to any
                ' enum.
                Me.itemTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WebsiteMerchantSKU() As String
            Get
                Return Me.websiteMerchantSKUField
            End Get
            Set
                Me.websiteMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderItemShipType() As String
            Get
                Return Me.orderItemShipTypeField
            End Get
            Set
                ' Any string is accepted; no fixed set of ship types is enforced.
                Me.orderItemShipTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_Weight() As Decimal
            Get
                ' Weight is a bare number whose unit lives only in SK_WeightUOM, so 2.5 paired
                ' with "lb" or with "kg" differs by the unit string alone.
                Return Me.sK_WeightField
            End Get
            Set
                ' No conversion is done when the number or its unit changes; replacing
                ' SK_WeightUOM without rescaling SK_Weight changes what the stored number means.
                Me.sK_WeightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_WeightUOM() As String
            Get
                Return Me.sK_WeightUOMField
            End Get
            Set
                ' Unit is free text; no allowed list is checked, and Nothing is kept as Nothing.
                Me.sK_WeightUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_Height() As Decimal
            Get
                Return Me.sK_HeightField
            End Get
            Set
                ' Like the other SK_ dimensions, the value is stored without a unit; SK_HeightUOM
                ' carries that separately.
                Me.sK_HeightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_HeightUOM() As String
            Get
                Return Me.sK_HeightUOMField
            End Get
            Set
                Me.sK_HeightUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_Diameter() As Decimal
            Get
                Return Me.sK_DiameterField
            End Get
            Set
                ' Zero and negative diameters are accepted unchanged.
                Me.sK_DiameterField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_DiameterUOM() As String
            Get
                Return Me.sK_DiameterUOMField
            End Get
            Set
                Me.sK_DiameterUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_Width() As Decimal
            Get
                Return Me.sK_WidthField
            End Get
            Set
                ' Not combined with SK_Length or SK_Height here; any area or volume has to be
                ' computed by the reader from the separate fields.
                Me.sK_WidthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_WidthUOM() As String
            Get
                Return Me.sK_WidthUOMField
            End Get
            Set
                Me.sK_WidthUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_Length() As Decimal
            Get
                Return Me.sK_LengthField
            End Get
            Set
                ' A box of 10 by 4 by 2 gives a volume of 80 only once a reader multiplies
                ' SK_Length, SK_Width and SK_Height, and only if the three UOM strings agree.
                Me.sK_LengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_LengthUOM() As String
            Get
                Return Me.sK_LengthUOMField
            End Get
            Set
                Me.sK_LengthUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_RingSize() As String
            Get
                Return Me.sK_RingSizeField
            End Get
            Set
                ' Ring size is a String, so values such as "7.5" or "M" are equally acceptable; no
                ' numeric parse happens.
                Me.sK_RingSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_ChainType() As String
            Get
                Return Me.sK_ChainTypeField
            End Get
            Set
                Me.sK_ChainTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_ClaspType() As String
            Get
                Return Me.sK_ClaspTypeField
            End Get
            Set
                Me.sK_ClaspTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_BackFinding() As String
            Get
                Return Me.sK_BackFindingField
            End Get
            Set
                Me.sK_BackFindingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_MetalType() As String
            Get
                Return Me.sK_MetalTypeField
            End Get
            Set
                Me.sK_MetalTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_SizePerPearl() As String
            Get
                Return Me.sK_SizePerPearlField
            End Get
            Set
                Me.sK_SizePerPearlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_TotalDimensionWeight() As Decimal
            Get
                Return Me.sK_TotalDimensionWeightField
            End Get
            Set
                ' Stored directly, not computed from SK_Length, SK_Width, SK_Height or SK_Weight,
                ' so it can disagree with them.
                Me.sK_TotalDimensionWeightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_TotalDimensionWeightUOM() As String
            Get
                Return Me.sK_TotalDimensionWeightUOMField
            End Get
            Set
                Me.sK_TotalDimensionWeightUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_BraceletSize() As Decimal
            Get
                Return Me.sK_BraceletSizeField
            End Get
            Set
                ' Decimal value whose unit sits in SK_BraceletSizeUOM; the two are set
                ' independently.
                Me.sK_BraceletSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_BraceletSizeUOM() As String
            Get
                Return Me.sK_BraceletSizeUOMField
            End Get
            Set
                Me.sK_BraceletSizeUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_ChainLength() As Decimal
            Get
                Return Me.sK_ChainLengthField
            End Get
            Set
                ' Chain length and SK_NeckLength are separate fields, each with its own unit
                ' string.
                Me.sK_ChainLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_ChainLengthUOM() As String
            Get
                Return Me.sK_ChainLengthUOMField
            End Get
            Set
                Me.sK_ChainLengthUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_NeckLength() As Decimal
            Get
                Return Me.sK_NeckLengthField
            End Get
            Set
                Me.sK_NeckLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_NeckLengthUOM() As String
            Get
                Return Me.sK_NeckLengthUOMField
            End Get
            Set
                Me.sK_NeckLengthUOMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_MetalStamp() As String
            Get
                Return Me.sK_MetalStampField
            End Get
            Set
                Me.sK_MetalStampField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_ProductType() As String
            Get
                Return Me.sK_ProductTypeField
            End Get
            Set
                Me.sK_ProductTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SK_VariationTheme() As String
            Get
                Return Me.sK_VariationThemeField
            End Get
            Set
                ' Free text; no check is made that it matches the SK_ attributes that are actually
                ' filled in.
                Me.sK_VariationThemeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_CategoryHighLevel() As String
            Get
                Return Me.sonsi_CategoryHighLevelField
            End Get
            Set
                ' High and low category levels are stored separately; nothing checks that the low
                ' level belongs under the high level.
                Me.sonsi_CategoryHighLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_CategoryLowLevel() As String
            Get
                Return Me.sonsi_CategoryLowLevelField
            End Get
            Set
                Me.sonsi_CategoryLowLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_ProductSize() As String
            Get
                Return Me.sonsi_ProductSizeField
            End Get
            Set
                Me.sonsi_ProductSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_ProductColor() As String
            Get
                Return Me.sonsi_ProductColorField
            End Get
            Set
                Me.sonsi_ProductColorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Price() As Decimal
            Get
                ' Returns the stored price; the getter does not look at Sonsi_PriceUseDefault, so
                ' a price comes back even when that flag is True.
                Return Me.sonsi_PriceField
            End Get
            Set
                ' Stored without regard to Sonsi_PriceUseDefault; that flag's setter likewise
                ' leaves this price in place.
                Me.sonsi_PriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_PriceUseDefault() As Boolean
            Get
                Return Me.sonsi_PriceUseDefaultField
            End Get
            Set
                Me.sonsi_PriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_ItemCopy() As String
            Get
                Return Me.sonsi_ItemCopyField
            End Get
            Set
                Me.sonsi_ItemCopyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Feature1() As String
            Get
                Return Me.sonsi_Feature1Field
            End Get
            Set
                ' The five features are separate fields rather than a collection, so an empty
                ' Sonsi_Feature2 does not shift Sonsi_Feature3 down.
                Me.sonsi_Feature1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Feature2() As String
            Get
                Return Me.sonsi_Feature2Field
            End Get
            Set
                Me.sonsi_Feature2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Feature3() As String
            Get
                Return Me.sonsi_Feature3Field
            End Get
            Set
                Me.sonsi_Feature3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Feature4() As String
            Get
                Return Me.sonsi_Feature4Field
            End Get
            Set
                Me.sonsi_Feature4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Feature5() As String
            Get
                Return Me.sonsi_Feature5Field
            End Get
            Set
                Me.sonsi_Feature5Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_ColorFamily() As String
            Get
                Return Me.sonsi_ColorFamilyField
            End Get
            Set
                ' Colour family and Sonsi_ProductColor are independent strings; neither is derived
                ' from the other.
                Me.sonsi_ColorFamilyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_SizeFamily() As String
            Get
                Return Me.sonsi_SizeFamilyField
            End Get
            Set
                Me.sonsi_SizeFamilyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Material() As String
            Get
                Return Me.sonsi_MaterialField
            End Get
            Set
                Me.sonsi_MaterialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Silhouette() As String
            Get
                Return Me.sonsi_SilhouetteField
            End Get
            Set
                Me.sonsi_SilhouetteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_FabricType() As String
            Get
                Return Me.sonsi_FabricTypeField
            End Get
            Set
                Me.sonsi_FabricTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Collar() As String
            Get
                Return Me.sonsi_CollarField
            End Get
            Set
                Me.sonsi_CollarField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Neckline() As String
            Get
                Return Me.sonsi_NecklineField
            End Get
            Set
                ' Free-text attribute like the other Sonsi_ fields; no allowed-values check is
                ' made.
                Me.sonsi_NecklineField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_SleeveLength() As String
            Get
                Return Me.sonsi_SleeveLengthField
            End Get
            Set
                Me.sonsi_SleeveLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Length() As String
            Get
                Return Me.sonsi_LengthField
            End Get
            Set
                Me.sonsi_LengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Pattern() As String
            Get
                Return Me.sonsi_PatternField
            End Get
            Set
                Me.sonsi_PatternField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Occasion() As String
            Get
                Return Me.sonsi_OccasionField
            End Get
            Set
                Me.sonsi_OccasionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_WaistType() As String
            Get
                Return Me.sonsi_WaistTypeField
            End Get
            Set
                Me.sonsi_WaistTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_LegStyle() As String
            Get
                Return Me.sonsi_LegStyleField
            End Get
            Set
                Me.sonsi_LegStyleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_SitsAtWaist() As String
            Get
                Return Me.sonsi_SitsAtWaistField
            End Get
            Set
                Me.sonsi_SitsAtWaistField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_FitThroughHip() As String
            Get
                Return Me.sonsi_FitThroughHipField
            End Get
            Set
                Me.sonsi_FitThroughHipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_JewelryStone1() As String
            Get
                Return Me.sonsi_JewelryStone1Field
            End Get
            Set
                Me.sonsi_JewelryStone1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_JewelryMetalType1() As String
            Get
                Return Me.sonsi_JewelryMetalType1Field
            End Get
            Set
                Me.sonsi_JewelryMetalType1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_CupType() As String
            Get
                Return Me.sonsi_CupTypeField
            End Get
            Set
                Me.sonsi_CupTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Seaming() As String
            Get
                Return Me.sonsi_SeamingField
            End Get
            Set
                Me.sonsi_SeamingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Sonsi_Underwire() As String
            Get
                Return Me.sonsi_UnderwireField
            End Get
            Set
                Me.sonsi_UnderwireField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KohlsSafetyQty() As Integer
            Get
                ' Returned regardless of KohlsSafetyQtyUseDefault or KohlsEnabled; the getter
                ' reads only its own field.
                Return Me.kohlsSafetyQtyField
            End Get
            Set
                Me.kohlsSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KohlsSafetyQtyUseDefault() As Boolean
            Get
                Return Me.kohlsSafetyQtyUseDefaultField
            End Get
            Set
                ' Changing this flag leaves KohlsSafetyQty exactly as it was.
                Me.kohlsSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SmartBargainsSafetyQty() As Integer
            Get
                Return Me.smartBargainsSafetyQtyField
            End Get
            Set
                ' Plain Integer store; SmartBargainsEnabled and SmartBargainsSafetyQtyUseDefault
                ' are not consulted.
                Me.smartBargainsSafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SmartBargainsSafetyQtyUseDefault() As Boolean
            Get
                Return Me.smartBargainsSafetyQtyUseDefaultField
            End Get
            Set
                Me.smartBargainsSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingCostSurchargeForAlaskaHawaii() As Decimal
            Get
                Return Me.shippingCostSurchargeForAlaskaHawaiiField
            End Get
            Set
                ' The surcharge is stored on its own and is not added to any shipping cost here,
                ' so a base of 8.00 and a surcharge of 5.00 give 13.00 only where a reader sums
                ' them.
                Me.shippingCostSurchargeForAlaskaHawaiiField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WebsiteProductDescriptionTemplate() As String
            Get
                Return Me.websiteProductDescriptionTemplateField
            End Get
            Set
                ' Template text is kept verbatim; no placeholders are filled in by this property.
                Me.websiteProductDescriptionTemplateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SalePriceEndDate() As Date
            Get
                ' Returns the stored Date; no check against SalePriceStartDate is made when
                ' reading.
                Return Me.salePriceEndDateField
            End Get
            Set
                Me.salePriceEndDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SalePriceStartDate() As Date
            Get
                Return Me.salePriceStartDateField
            End Get
            Set
                ' No ordering is enforced: a start date later than SalePriceEndDate is stored
                ' without error.
                Me.salePriceStartDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaDescriptionTemplate() As String
            Get
                Return Me.bonanzaDescriptionTemplateField
            End Get
            Set
                ' Separate from BonanzaDescription and BonanzaDescriptionUseDefault; setting a
                ' template fills in neither.
                Me.bonanzaDescriptionTemplateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductBullet() As String
            Get
                Return Me.productBulletField
            End Get
            Set
                ' Five bullets are five fields; clearing ProductBullet does not move
                ' ProductBullet2 up into its place.
                Me.productBulletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductBullet2() As String
            Get
                Return Me.productBullet2Field
            End Get
            Set
                Me.productBullet2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductBullet3() As String
            Get
                Return Me.productBullet3Field
            End Get
            Set
                Me.productBullet3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductBullet4() As String
            Get
                Return Me.productBullet4Field
            End Get
            Set
                Me.productBullet4Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductBullet5() As String
            Get
                Return Me.productBullet5Field
            End Get
            Set
                Me.productBullet5Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SonsiEnabled() As Boolean
            Get
                Return Me.sonsiEnabledField
            End Get
            Set
                ' Flag only; turning it off leaves every Sonsi_ value and SonsiSafetyQty stored.
                Me.sonsiEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold15() As Integer
            Get
                ' A stored count; nothing here recomputes it from order data, so it is only as
                ' current as the last assignment.
                Return Me.qtySold15Field
            End Get
            Set
                Me.qtySold15Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold45() As Integer
            Get
                Return Me.qtySold45Field
            End Get
            Set
                ' No ordering among the QtySold counters is enforced, so QtySold45 may be set
                ' lower than QtySold15 or QtySold30.
                Me.qtySold45Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold30() As Integer
            Get
                Return Me.qtySold30Field
            End Get
            Set
                Me.qtySold30Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold60() As Integer
            Get
                Return Me.qtySold60Field
            End Get
            Set
                Me.qtySold60Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold90() As Integer
            Get
                Return Me.qtySold90Field
            End Get
            Set
                ' Negative counts are accepted unchanged, since the setter does no range check.
                Me.qtySold90Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold120() As Integer
            Get
                Return Me.qtySold120Field
            End Get
            Set
                Me.qtySold120Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySoldYTD() As Integer
            Get
                Return Me.qtySoldYTDField
            End Get
            Set
                ' Stored like the day-numbered counters; nothing here resets it.
                Me.qtySoldYTDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold365() As Integer
            Get
                Return Me.qtySold365Field
            End Get
            Set
                ' Independent of QtySold180 and the others; assigning one counter never updates
                ' another.
                Me.qtySold365Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtySold180() As Integer
            Get
                Return Me.qtySold180Field
            End Get
            Set
                Me.qtySold180Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MeijerEnabled() As Boolean
            Get
                Return Me.meijerEnabledField
            End Get
            Set
                ' Each channel flag here is its own Boolean; setting MeijerEnabled does not affect
                ' OneStopPlusEnabled, StaplesEnabled or any other.
                Me.meijerEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OneStopPlusEnabled() As Boolean
            Get
                Return Me.oneStopPlusEnabledField
            End Get
            Set
                Me.oneStopPlusEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StaplesEnabled() As Boolean
            Get
                Return Me.staplesEnabledField
            End Get
            Set
                Me.staplesEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSASchedule() As String
            Get
                Return Me.gSAScheduleField
            End Get
            Set
                ' Schedule, contract number and SIN are independent strings; no combination of
                ' them is validated.
                Me.gSAScheduleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSAContractNumber() As String
            Get
                Return Me.gSAContractNumberField
            End Get
            Set
                Me.gSAContractNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSADateFrom() As Date
            Get
                ' Returns the stored Date without comparing it to GSADateTo.
                Return Me.gSADateFromField
            End Get
            Set
                Me.gSADateFromField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSADateTo() As Date
            Get
                Return Me.gSADateToField
            End Get
            Set
                ' An end date earlier than GSADateFrom is stored without error.
                Me.gSADateToField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSASINNumber() As String
            Get
                Return Me.gSASINNumberField
            End Get
            Set
                Me.gSASINNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GSAPrice() As Decimal
            Get
                Return Me.gSAPriceField
            End Get
            Set
                ' Decimal store with no link to the other price properties; it is not compared
                ' with cost or any list price.
                Me.gSAPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KohlsEnabled() As Boolean
            Get
                Return Me.kohlsEnabledField
            End Get
            Set
                Me.kohlsEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaShippingTemplateID() As String
            Get
                ' Kept as a String ID, whereas uBidShippingTemplateID is an Integer, so the two
                ' template IDs take different forms.
                Return Me.bonanzaShippingTemplateIDField
            End Get
            Set
                Me.bonanzaShippingTemplateIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaTitle() As String
            Get
                Return Me.bonanzaTitleField
            End Get
            Set
                Me.bonanzaTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaCategory() As Integer
            Get
                ' Integer category, unlike PriceFallCategory, which is a String.
                Return Me.bonanzaCategoryField
            End Get
            Set
                Me.bonanzaCategoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaBuyItNowPrice() As Decimal
            Get
                Return Me.bonanzaBuyItNowPriceField
            End Get
            Set
                ' Stored without checking BonanzaBuyItNowPriceUseDefault; that flag's setter also
                ' leaves this price alone.
                Me.bonanzaBuyItNowPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaBuyItNowPriceUseDefault() As Boolean
            Get
                Return Me.bonanzaBuyItNowPriceUseDefaultField
            End Get
            Set
                Me.bonanzaBuyItNowPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaInstantOfferPrice() As Decimal
            Get
                Return Me.bonanzaInstantOfferPriceField
            End Get
            Set
                ' No rule ties this to BonanzaBuyItNowPrice; an instant offer price above the
                ' buy-it-now price would be stored as given.
                Me.bonanzaInstantOfferPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaInstantOfferPriceNegotiable() As Boolean
            Get
                Return Me.bonanzaInstantOfferPriceNegotiableField
            End Get
            Set
                ' Only records a Boolean; it does not change BonanzaInstantOfferPrice.
                Me.bonanzaInstantOfferPriceNegotiableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BonanzaFixedPriceItemID() As Integer
            Get
                Return Me.bonanzaFixedPriceItemIDField
            End Get
            Set
                ' Integer ID with no lookup of the item it names.
                Me.bonanzaFixedPriceItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BestBuyEnabled() As Boolean
            Get
                Return Me.bestBuyEnabledField
            End Get
            Set
                Me.bestBuyEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AggregateNonSellableQty() As Integer
            Get
                Return Me.aggregateNonSellableQtyField
            End Get
            Set
                ' A stored aggregate, not a live sum; it stays at its last assigned value until a
                ' caller sets it again.
                Me.aggregateNonSellableQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WebsiteProductIDVariantID() As String
            Get
                Return Me.websiteProductIDVariantIDField
            End Get
            Set
                ' Independent of WebsiteProductID; no parsing or splitting of a combined ID
                ' happens here.
                Me.websiteProductIDVariantIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WebsiteProductID() As String
            Get
                Return Me.websiteProductIDField
            End Get
            Set
                Me.websiteProductIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AggregatePhysicalSellableQtyIncludingPhysical() As Integer
            Get
                Return Me.aggregatePhysicalSellableQtyIncludingPhysicalField
            End Get
            Set
                ' Stored on its own and not related to AggregateNonSellableQty by any arithmetic
                ' here; for example 12 and 3 are kept as 12 and 3, not summed or subtracted.
                Me.aggregatePhysicalSellableQtyIncludingPhysicalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryLowStockNotifiedOn() As Date
            Get
                Return Me.inventoryLowStockNotifiedOnField
            End Get
            Set
                ' Setting this date does not set InventoryLowStockNotified to True; the two are
                ' written separately.
                Me.inventoryLowStockNotifiedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InventoryLowStockNotified() As Boolean
            Get
                Return Me.inventoryLowStockNotifiedField
            End Get
            Set
                ' Flag only; the notified date is neither stamped nor cleared when this changes.
                Me.inventoryLowStockNotifiedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBaySafetyQtyUseDefault() As Boolean
            Get
                Return Me.eBaySafetyQtyUseDefaultField
            End Get
            Set
                ' Independent of eBaySafetyQty, following the same stored-only pattern as the
                ' other UseDefault flags.
                Me.eBaySafetyQtyUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBaySafetyQty() As Integer
            Get
                Return Me.eBaySafetyQtyField
            End Get
            Set
                Me.eBaySafetyQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComMerchantSKU() As String
            Get
                Return Me.newEggDotComMerchantSKUField
            End Get
            Set
                ' Distinct from NewEggBizMerchantSKU; both can be set, and no uniqueness is
                ' enforced between them.
                Me.newEggDotComMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CostPerCase() As Decimal
            Get
                ' Decimal cost per case; no per-unit cost is derived here, so splitting 24.00
                ' across a case of 12 into 2.00 each is left to the reader.
                Return Me.costPerCaseField
            End Get
            Set
                Me.costPerCaseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductIDAlternate() As String
            Get
                Return Me.productIDAlternateField
            End Get
            Set
                ' Free-text alternate ID; it is not checked against any primary product ID.
                Me.productIDAlternateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WayfairMerchantSKU() As String
            Get
                Return Me.wayfairMerchantSKUField
            End Get
            Set
                Me.wayfairMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaypalEmailAddress() As String
            Get
                Return Me.paypalEmailAddressField
            End Get
            Set
                ' Stored as given with no format check; an empty string or Nothing is kept as
                ' such.
                Me.paypalEmailAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Publisher() As Integer
            Get
                Return Me.publisherField
            End Get
            Set
                ' An Integer whose meaning is not resolved here; no lookup is made.
                Me.publisherField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireDeliveryConfirmation() As Boolean
            Get
                Return Me.requireDeliveryConfirmationField
            End Get
            Set
                ' Independent of RequireDeliverySignature; setting one does not set or clear the
                ' other.
                Me.requireDeliveryConfirmationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireDeliverySignature() As Boolean
            Get
                Return Me.requireDeliverySignatureField
            End Get
            Set
                Me.requireDeliverySignatureField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBayUseShippingRateTable() As Boolean
            Get
                Return Me.eBayUseShippingRateTableField
            End Get
            Set
                ' Flag only; it does not reference or load any rate table.
                Me.eBayUseShippingRateTableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AggregateLastDate() As Date
            Get
                Return Me.aggregateLastDateField
            End Get
            Set
                ' Returns the stored Date; assigning any aggregate quantity here does not refresh
                ' it.
                Me.aggregateLastDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ScheduleOneBayTime() As Date
            Get
                Return Me.scheduleOneBayTimeField
            End Get
            Set
                ' Stored with its Kind unchanged; no scheduling happens here, and
                ' ScheduleOneBayEnabled is not touched.
                Me.scheduleOneBayTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ScheduleOneBayEnabled() As Boolean
            Get
                Return Me.scheduleOneBayEnabledField
            End Get
            Set
                Me.scheduleOneBayEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImmediatePaymentRequiredUseDefault() As Boolean
            Get
                Return Me.immediatePaymentRequiredUseDefaultField
            End Get
            Set
                ' Stored independently of ImmediatePaymentRequired, so the two flags can hold any
                ' combination.
                Me.immediatePaymentRequiredUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImmediatePaymentRequired() As Boolean
            Get
                Return Me.immediatePaymentRequiredField
            End Get
            Set
                Me.immediatePaymentRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SmartBargainsEnabled() As Boolean
            Get
                Return Me.smartBargainsEnabledField
            End Get
            Set
                Me.smartBargainsEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HazMatPreviewRequired() As Boolean
            Get
                Return Me.hazMatPreviewRequiredField
            End Get
            Set
                ' Plain Boolean; no other property is checked or changed when it is set.
                Me.hazMatPreviewRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnableZeroCostForProduct() As Boolean
            Get
                Return Me.enableZeroCostForProductField
            End Get
            Set
                ' Only a flag; no cost property is set to zero when it becomes True.
                Me.enableZeroCostForProductField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DefaultFixedPriceListingDuration() As ListingDuration
            Get
                ' Returns the stored ListingDuration value with no check that it is a declared
                ' member.
                Return Me.defaultFixedPriceListingDurationField
            End Get
            Set
                ' As with any VB enum, an undeclared numeric value cast to ListingDuration is
                ' accepted and stored.
                Me.defaultFixedPriceListingDurationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BinMaxCap() As Integer
            Get
                Return Me.binMaxCapField
            End Get
            Set
                ' Integer cap; negative values are accepted, and no quantity property is compared
                ' against it.
                Me.binMaxCapField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property uBidShippingTemplateID() As Integer
            Get
                ' Integer template ID, unlike BonanzaShippingTemplateID, which is a String.
                Return Me.uBidShippingTemplateIDField
            End Get
            Set
                ' Stored unchecked; no template lookup or range test is done, so any Integer,
                ' including 0 or a negative number, is kept.
                Me.uBidShippingTemplateIDField = value
            End Set
        End Property
    End Class
    
End Namespace
