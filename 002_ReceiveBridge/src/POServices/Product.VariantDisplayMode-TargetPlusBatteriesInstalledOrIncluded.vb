' Holds one product's catalog, inventory, pricing, compliance and per-channel listing settings as
' read/write properties. Each getter returns its own private backing field, and each setter
' overwrites that field with the incoming value. No setter validates, converts, clamps or raises a
' notification. No property reads or writes any field but its own, so the order in which
' properties are set never matters and a value set is read back exactly as given. The
' reference-typed properties (strings and arrays) accept Nothing and hand back the same object
' that was stored.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class Product
        
        ''' <summary>
        ''' Returns and stores the enum value without checking it. A Visual Basic enum variable can
        ''' hold any value of its underlying type, so a value cast from an integer that matches no
        ''' named member is kept and returned as is. Code that reads this must handle unnamed values
        ''' itself.
        ''' </summary>
        Public Property VariantDisplayMode() As VariantDisplayMode
            Get
                Return Me.variantDisplayModeField
            End Get
            Set
                Me.variantDisplayModeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores any Integer, including zero and negatives, with no lower bound. It is not derived
        ''' from or kept in step with PhysicalInventoryQty, TotalQtyNonFBA or
        ''' AggregatePhysicalNonSellableQty; each of those is an independent field. Setting this to
        ''' 5 leaves the others untouched.
        ''' </summary>
        Public Property InventoryAvailableQty() As Integer
            Get
                Return Me.inventoryAvailableQtyField
            End Get
            Set
                Me.inventoryAvailableQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of InventoryAvailableQty; nothing here compares the two. For
        ''' example, a threshold of 10 with an available quantity of 3 stores both values, and no
        ''' status is recomputed. Any derived low-stock state has to be worked out by the caller.
        ''' </summary>
        Public Property InventoryLowStockNotice() As Integer
            Get
                Return Me.inventoryLowStockNoticeField
            End Get
            Set
                Me.inventoryLowStockNoticeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the status exactly as assigned. It is not recalculated when the quantity
        ''' properties change, so it can disagree with InventoryAvailableQty unless the caller
        ''' updates both together.
        ''' </summary>
        Public Property InventoryStatus() As ProductInventoryStatus
            Get
                Return Me.inventoryStatusField
            End Get
            Set
                Me.inventoryStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same enum type as InventoryStatus but has its own backing field, so assigning
        ''' one never changes the other.
        ''' </summary>
        Public Property InventoryNotAvailableStatus() As ProductInventoryStatus
            Get
                Return Me.inventoryNotAvailableStatusField
            End Get
            Set
                Me.inventoryNotAvailableStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts Nothing, an empty string or any length of text unchanged; no trimming or length
        ''' limit is applied.
        ''' </summary>
        Public Property InventoryNotAvailableMessage() As String
            Get
                Return Me.inventoryNotAvailableMessageField
            End Get
            Set
                Me.inventoryNotAvailableMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain flag with no tie to any price property here. Turning it on does not create or
        ''' require any tier data on this object.
        ''' </summary>
        Public Property UseVolumePricing() As Boolean
            Get
                Return Me.useVolumePricingField
            End Get
            Set
                Me.useVolumePricingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy. Changing an element through the
        ''' returned reference therefore changes what later reads of this property see. Assigning
        ''' Nothing is allowed, so readers should check for Nothing as well as for a zero-length
        ''' array before iterating.
        ''' </summary>
        Public Property Properties() As ProductProperty()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Properties, the array is shared by reference. Replacing the whole array needs a
        ''' set, but editing an element only needs a get. No de-duplication or ordering is applied
        ''' to the elements.
        ''' </summary>
        Public Property Choices() As ProductChoice()
            Get
                Return Me.choicesField
            End Get
            Set
                Me.choicesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned by reference with no copy. Two Product objects given the same array share its
        ''' elements, so a change made through one is seen through the other.
        ''' </summary>
        Public Property InventoryKeys() As ProductInventoryKey()
            Get
                Return Me.inventoryKeysField
            End Get
            Set
                Me.inventoryKeysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored verbatim. Nothing here checks or limits its relation to LongDescription; either
        ''' may be Nothing while the other holds text.
        ''' </summary>
        Public Property ShortDescription() As String
            Get
                Return Me.shortDescriptionField
            End Get
            Set
                Me.shortDescriptionField = value
            End Set
        End Property
        
        Public Property LongDescription() As String
            Get
                Return Me.longDescriptionField
            End Get
            Set
                Me.longDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer identifier stored without a lookup. Zero or a negative number is accepted
        ''' just like any other value.
        ''' </summary>
        Public Property ManufacturerID() As Integer
            Get
                Return Me.manufacturerIDField
            End Get
            Set
                Me.manufacturerIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of ManufacturerID; the two may hold the same or different numbers.
        ''' </summary>
        Public Property VendorID() As Integer
            Get
                Return Me.vendorIDField
            End Get
            Set
                Me.vendorIDField = value
            End Set
        End Property
        
        Public Property GiftWrapAllowed() As Boolean
            Get
                Return Me.giftWrapAllowedField
            End Get
            Set
                Me.giftWrapAllowedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps base-ten amounts exact, so a fee of 0.10 added three times gives exactly
        ''' 0.30, which Double would not. Negative fees are not rejected.
        ''' </summary>
        Public Property ExtraShipFee() As Decimal
            Get
                Return Me.extraShipFeeField
            End Get
            Set
                Me.extraShipFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Another array exposed by reference. Reordering or replacing its elements through the
        ''' getter's result changes this product's images without calling the setter.
        ''' </summary>
        Public Property Images() As ProductImage()
            Get
                Return Me.imagesField
            End Get
            Set
                Me.imagesField = value
            End Set
        End Property
        
        Public Property WebEnabled() As Boolean
            Get
                Return Me.webEnabledField
            End Get
            Set
                Me.webEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal amount stored independently of every other price field here; setting it does
        ''' not alter any channel price.
        ''' </summary>
        Public Property PriceinBundle() As Decimal
            Get
                Return Me.priceinBundleField
            End Get
            Set
                Me.priceinBundleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date is a value type, so this property never returns Nothing. An unset field reads back
        ''' as the type's default value. The date is kept separate from WalmartDiscontinued, so the
        ''' flag and the date can disagree.
        ''' </summary>
        Public Property WalmartDiscontinuedOn() As Date
            Get
                Return Me.walmartDiscontinuedOnField
            End Get
            Set
                Me.walmartDiscontinuedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this flag does not stamp WalmartDiscontinuedOn. Callers that want both must
        ''' assign both.
        ''' </summary>
        Public Property WalmartDiscontinued() As Boolean
            Get
                Return Me.walmartDiscontinuedField
            End Get
            Set
                Me.walmartDiscontinuedField = value
            End Set
        End Property
        
        Public Property WalmartMerchantSKU() As String
            Get
                Return Me.walmartMerchantSKUField
            End Get
            Set
                Me.walmartMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This use-default flag and WalmartSafetyQty are separate fields. Setting the quantity to
        ''' 4 does not clear the flag, and setting the flag does not reset the quantity. Which one
        ''' wins is decided by code that reads both, not here.
        ''' </summary>
        Public Property WalmartSafetyQtyUseDefault() As Boolean
            Get
                Return Me.walmartSafetyQtyUseDefaultField
            End Get
            Set
                Me.walmartSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is stored, including negatives. It is not compared with the inventory
        ''' quantities on this object.
        ''' </summary>
        Public Property WalmartSafetyQty() As Integer
            Get
                Return Me.walmartSafetyQtyField
            End Get
            Set
                Me.walmartSafetyQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of WalmartPrice. For example, storing a price of 19.99 while this flag stays
        ''' True keeps both values as given.
        ''' </summary>
        Public Property WalmartPriceUseDefault() As Boolean
            Get
                Return Me.walmartPriceUseDefaultField
            End Get
            Set
                Me.walmartPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal price with no range check; zero and negative values are kept.
        ''' </summary>
        Public Property WalmartPrice() As Decimal
            Get
                Return Me.walmartPriceField
            End Get
            Set
                Me.walmartPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enabling the channel does not check that the SKU, price or other channel fields are
        ''' filled in.
        ''' </summary>
        Public Property WalmartEnabled() As Boolean
            Get
                Return Me.walmartEnabledField
            End Get
            Set
                Me.walmartEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text stored unchanged. No digit count, check digit or format is verified.
        ''' </summary>
        Public Property WalmartDirectUPC() As String
            Get
                Return Me.walmartDirectUPCField
            End Get
            Set
                Me.walmartDirectUPCField = value
            End Set
        End Property
        
        Public Property WalmartDirectUPCUseDefault() As Boolean
            Get
                Return Me.walmartDirectUPCUseDefaultField
            End Get
            Set
                Me.walmartDirectUPCUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Part of a trio with WalmartDefaultQtyEnabled and WalmartDefaultQtyUseDefault. Each of
        ''' the three has its own field, and no setter updates the others.
        ''' </summary>
        Public Property WalmartDefaultQty() As Integer
            Get
                Return Me.walmartDefaultQtyField
            End Get
            Set
                Me.walmartDefaultQtyField = value
            End Set
        End Property
        
        Public Property WalmartDefaultQtyEnabled() As Boolean
            Get
                Return Me.walmartDefaultQtyEnabledField
            End Get
            Set
                Me.walmartDefaultQtyEnabledField = value
            End Set
        End Property
        
        Public Property WalmartDefaultQtyUseDefault() As Boolean
            Get
                Return Me.walmartDefaultQtyUseDefaultField
            End Get
            Set
                Me.walmartDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The maximum is not compared with any other quantity. A value of 0 or less than
        ''' WalmartDefaultQty is stored as given.
        ''' </summary>
        Public Property WalmartDSVMaxQty() As Integer
            Get
                Return Me.walmartDSVMaxQtyField
            End Get
            Set
                Me.walmartDSVMaxQtyField = value
            End Set
        End Property
        
        Public Property WalmartDSVMaxQtyUseDefault() As Boolean
            Get
                Return Me.walmartDSVMaxQtyUseDefaultField
            End Get
            Set
                Me.walmartDSVMaxQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Non-nullable Date like the other discontinued dates. It is stored separately from
        ''' TargetDiscontinued and is not set when that flag changes.
        ''' </summary>
        Public Property TargetDiscontinuedOn() As Date
            Get
                Return Me.targetDiscontinuedOnField
            End Get
            Set
                Me.targetDiscontinuedOnField = value
            End Set
        End Property
        
        Public Property TargetDiscontinued() As Boolean
            Get
                Return Me.targetDiscontinuedField
            End Get
            Set
                Me.targetDiscontinuedField = value
            End Set
        End Property
        
        Public Property TargetMerchantSKU() As String
            Get
                Return Me.targetMerchantSKUField
            End Get
            Set
                Me.targetMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of TargetSafetyQty, following the same pairing as the other
        ''' use-default flags.
        ''' </summary>
        Public Property TargetSafetyQtyUseDefault() As Boolean
            Get
                Return Me.targetSafetyQtyUseDefaultField
            End Get
            Set
                Me.targetSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property TargetSafetyQty() As Integer
            Get
                Return Me.targetSafetyQtyField
            End Get
            Set
                Me.targetSafetyQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting TargetPrice later does not change this flag, and changing this flag does not
        ''' reset TargetPrice.
        ''' </summary>
        Public Property TargetPriceUseDefault() As Boolean
            Get
                Return Me.targetPriceUseDefaultField
            End Get
            Set
                Me.targetPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property TargetPrice() As Decimal
            Get
                Return Me.targetPriceField
            End Get
            Set
                Me.targetPriceField = value
            End Set
        End Property
        
        Public Property TargetEnabled() As Boolean
            Get
                Return Me.targetEnabledField
            End Get
            Set
                Me.targetEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No format or uniqueness check is applied; duplicates across products are not detected
        ''' here.
        ''' </summary>
        Public Property BestBuyDSMerchantSKU() As String
            Get
                Return Me.bestBuyDSMerchantSKUField
            End Get
            Set
                Me.bestBuyDSMerchantSKUField = value
            End Set
        End Property
        
        Public Property BestBuyDSEnabled() As Boolean
            Get
                Return Me.bestBuyDSEnabledField
            End Get
            Set
                Me.bestBuyDSEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no format check; Nothing and an empty string are both accepted.
        ''' </summary>
        Public Property AmazonProductID() As String
            Get
                Return Me.amazonProductIDField
            End Get
            Set
                Me.amazonProductIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted; no ordering or range, such as rank 1 being highest, is enforced
        ''' here.
        ''' </summary>
        Public Property JETSalesRank() As Integer
            Get
                Return Me.jETSalesRankField
            End Get
            Set
                Me.jETSalesRankField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored apart from AverageShippingCostDate, so updating the cost does not refresh the
        ''' date; callers must set both to keep them consistent.
        ''' </summary>
        Public Property AverageShippingCost() As Decimal
            Get
                Return Me.averageShippingCostField
            End Get
            Set
                Me.averageShippingCostField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A non-nullable Date that stays at its current value when AverageShippingCost changes.
        ''' </summary>
        Public Property AverageShippingCostDate() As Date
            Get
                Return Me.averageShippingCostDateField
            End Get
            Set
                Me.averageShippingCostDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The enum type is taken from this property's declaration; as with other enum properties,
        ''' an unnamed underlying value is kept unchanged.
        ''' </summary>
        Public Property JETProductType() As JETShoeProductType
            Get
                Return Me.jETProductTypeField
            End Get
            Set
                Me.jETProductTypeField = value
            End Set
        End Property
        
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of InventoryAvailableQty. For example, a physical count of 12 and an
        ''' available quantity of 9 are both stored with no check that they agree.
        ''' </summary>
        Public Property PhysicalInventoryQty() As Integer
            Get
                Return Me.physicalInventoryQtyField
            End Get
            Set
                Me.physicalInventoryQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date only. It is not linked to any quantity property here, so changing a quantity leaves
        ''' this timestamp as it was.
        ''' </summary>
        Public Property QtySoldLastCalculatedOn() As Date
            Get
                Return Me.qtySoldLastCalculatedOnField
            End Get
            Set
                Me.qtySoldLastCalculatedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from QtySoldLastCalculatedOn; the two timestamps may differ.
        ''' </summary>
        Public Property QtySoldFBALastCalculatedOn() As Date
            Get
                Return Me.qtySoldFBALastCalculatedOnField
            End Get
            Set
                Me.qtySoldFBALastCalculatedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No arithmetic links this to PhysicalInventoryQty; a non-sellable count larger than the
        ''' physical count is still stored.
        ''' </summary>
        Public Property AggregatePhysicalNonSellableQty() As Integer
            Get
                Return Me.aggregatePhysicalNonSellableQtyField
            End Get
            Set
                Me.aggregatePhysicalNonSellableQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored, not computed. It does not total the other quantity fields and is not updated
        ''' when they change.
        ''' </summary>
        Public Property TotalQtyNonFBA() As Integer
            Get
                Return Me.totalQtyNonFBAField
            End Get
            Set
                Me.totalQtyNonFBAField = value
            End Set
        End Property
        
        Public Property JETEnableCustomAttributes() As Boolean
            Get
                Return Me.jETEnableCustomAttributesField
            End Get
            Set
                Me.jETEnableCustomAttributesField = value
            End Set
        End Property
        
        Public Property WishShippingTemplateID() As Integer
            Get
                Return Me.wishShippingTemplateIDField
            End Get
            Set
                Me.wishShippingTemplateIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long holds values past Integer's range of about 2.1 billion. For example, 3000000000 is
        ''' stored correctly here but would overflow if copied into an Integer.
        ''' </summary>
        Public Property EtsyActiveListingVariationID() As Long
            Get
                Return Me.etsyActiveListingVariationIDField
            End Get
            Set
                Me.etsyActiveListingVariationIDField = value
            End Set
        End Property
        
        Public Property ReverbPublish() As Boolean
            Get
                Return Me.reverbPublishField
            End Get
            Set
                Me.reverbPublishField = value
            End Set
        End Property
        
        Public Property ReverbAcceptOffers() As Boolean
            Get
                Return Me.reverbAcceptOffersField
            End Get
            Set
                Me.reverbAcceptOffersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enabled flag, quantity and use-default flag form three independent fields; this setter
        ''' affects only the enabled state.
        ''' </summary>
        Public Property GrouponMarketplaceMaxQtyEnabled() As Boolean
            Get
                Return Me.grouponMarketplaceMaxQtyEnabledField
            End Get
            Set
                Me.grouponMarketplaceMaxQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer, including zero, is accepted as the cap.
        ''' </summary>
        Public Property GrouponMarketplaceMaxQty() As Integer
            Get
                Return Me.grouponMarketplaceMaxQtyField
            End Get
            Set
                Me.grouponMarketplaceMaxQtyField = value
            End Set
        End Property
        
        Public Property GrouponMarketplaceMaxQtyUseDefault() As Boolean
            Get
                Return Me.grouponMarketplaceMaxQtyUseDefaultField
            End Get
            Set
                Me.grouponMarketplaceMaxQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of GrouponMarketplaceMaxQty; a safety quantity above the maximum is not
        ''' rejected.
        ''' </summary>
        Public Property GrouponMarketplaceSafetyQuantity() As Integer
            Get
                Return Me.grouponMarketplaceSafetyQuantityField
            End Get
            Set
                Me.grouponMarketplaceSafetyQuantityField = value
            End Set
        End Property
        
        Public Property GrouponMarketplaceSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.grouponMarketplaceSafetyQuantityUseDefaultField
            End Get
            Set
                Me.grouponMarketplaceSafetyQuantityUseDefaultField = value
            End Set
        End Property
        
        Public Property NewEggBizEnableVolumeDiscount() As Boolean
            Get
                Return Me.newEggBizEnableVolumeDiscountField
            End Get
            Set
                Me.newEggBizEnableVolumeDiscountField = value
            End Set
        End Property
        
        Public Property JETUseParentCategoryID() As Boolean
            Get
                Return Me.jETUseParentCategoryIDField
            End Get
            Set
                Me.jETUseParentCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted, including zero and negatives. Code that divides by this value
        ''' must guard against zero itself.
        ''' </summary>
        Public Property LotSize() As Integer
            Get
                Return Me.lotSizeField
            End Get
            Set
                Me.lotSizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each of the disconnect flags here has its own field. Setting one channel's flag leaves
        ''' the other channels' flags unchanged.
        ''' </summary>
        Public Property DisconnectFromInventoryJet() As Boolean
            Get
                Return Me.disconnectFromInventoryJetField
            End Get
            Set
                Me.disconnectFromInventoryJetField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryGroupOnGoods() As Boolean
            Get
                Return Me.disconnectFromInventoryGroupOnGoodsField
            End Get
            Set
                Me.disconnectFromInventoryGroupOnGoodsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text stored unchanged, with no check against any list of codes.
        ''' </summary>
        Public Property TaxJarProductTaxCode() As String
            Get
                Return Me.taxJarProductTaxCodeField
            End Get
            Set
                Me.taxJarProductTaxCodeField = value
            End Set
        End Property
        
        Public Property ReverbDescriptionTemplateId() As String
            Get
                Return Me.reverbDescriptionTemplateIdField
            End Get
            Set
                Me.reverbDescriptionTemplateIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is stored alone; no matching lead-time value is held among these properties.
        ''' </summary>
        Public Property PricefallLeadTimeUseDefault() As Boolean
            Get
                Return Me.pricefallLeadTimeUseDefaultField
            End Get
            Set
                Me.pricefallLeadTimeUseDefaultField = value
            End Set
        End Property
        
        Public Property HouzzDefaultQtyEnabled() As Boolean
            Get
                Return Me.houzzDefaultQtyEnabledField
            End Get
            Set
                Me.houzzDefaultQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with HouzzDefaultQtyEnabled and HouzzDefaultQtyUseDefault, and each is updated
        ''' only through its own setter.
        ''' </summary>
        Public Property HouzzDefaultQty() As Integer
            Get
                Return Me.houzzDefaultQtyField
            End Get
            Set
                Me.houzzDefaultQtyField = value
            End Set
        End Property
        
        Public Property HouzzDefaultQtyUseDefault() As Boolean
            Get
                Return Me.houzzDefaultQtyUseDefaultField
            End Get
            Set
                Me.houzzDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property JETSafetyWarning() As String
            Get
                Return Me.jETSafetyWarningField
            End Get
            Set
                Me.jETSafetyWarningField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as free text. Nothing here requires it to match one of the three sort column
        ''' names.
        ''' </summary>
        Public Property MatrixNSimplePrimaryDimension() As String
            Get
                Return Me.matrixNSimplePrimaryDimensionField
            End Get
            Set
                Me.matrixNSimplePrimaryDimensionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three sort column names are separate fields. Duplicate or empty names are accepted,
        ''' and their order is only what callers assign.
        ''' </summary>
        Public Property MatrixNSimpleSortColumn1Name() As String
            Get
                Return Me.matrixNSimpleSortColumn1NameField
            End Get
            Set
                Me.matrixNSimpleSortColumn1NameField = value
            End Set
        End Property
        
        Public Property MatrixNSimpleSortColumn2Name() As String
            Get
                Return Me.matrixNSimpleSortColumn2NameField
            End Get
            Set
                Me.matrixNSimpleSortColumn2NameField = value
            End Set
        End Property
        
        Public Property MatrixNSimpleSortColumn3Name() As String
            Get
                Return Me.matrixNSimpleSortColumn3NameField
            End Get
            Set
                Me.matrixNSimpleSortColumn3NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Turning this on does not check that the title, SKU, price or other fields in the same
        ''' group are set.
        ''' </summary>
        Public Property GoogleExpressEnabled() As Boolean
            Get
                Return Me.googleExpressEnabledField
            End Get
            Set
                Me.googleExpressEnabledField = value
            End Set
        End Property
        
        Public Property GoogleExpressTitle() As String
            Get
                Return Me.googleExpressTitleField
            End Get
            Set
                Me.googleExpressTitleField = value
            End Set
        End Property
        
        Public Property GoogleExpressMerchantSKU() As String
            Get
                Return Me.googleExpressMerchantSKUField
            End Get
            Set
                Me.googleExpressMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from GoogleExpressSalePrice. Nothing here requires the sale price to be lower;
        ''' a regular price of 10 and a sale price of 12 are both kept.
        ''' </summary>
        Public Property GoogleExpressPrice() As Decimal
            Get
                Return Me.googleExpressPriceField
            End Get
            Set
                Me.googleExpressPriceField = value
            End Set
        End Property
        
        Public Property GoogleExpressPriceUseDefault() As Boolean
            Get
                Return Me.googleExpressPriceUseDefaultField
            End Get
            Set
                Me.googleExpressPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored apart from its use-default flag; which value applies is left to the reader of
        ''' both.
        ''' </summary>
        Public Property GoogleExpressSafetyQty() As Integer
            Get
                Return Me.googleExpressSafetyQtyField
            End Get
            Set
                Me.googleExpressSafetyQtyField = value
            End Set
        End Property
        
        Public Property GoogleExpressSafetyQtyUseDefault() As Boolean
            Get
                Return Me.googleExpressSafetyQtyUseDefaultField
            End Get
            Set
                Me.googleExpressSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text, stored unchanged; Nothing is allowed.
        ''' </summary>
        Public Property GoogleExpressActiveListingID() As String
            Get
                Return Me.googleExpressActiveListingIDField
            End Get
            Set
                Me.googleExpressActiveListingIDField = value
            End Set
        End Property
        
        Public Property GoogleExpressDescription() As String
            Get
                Return Me.googleExpressDescriptionField
            End Get
            Set
                Me.googleExpressDescriptionField = value
            End Set
        End Property
        
        Public Property GoogleExpressTaxonomyPath() As String
            Get
                Return Me.googleExpressTaxonomyPathField
            End Get
            Set
                Me.googleExpressTaxonomyPathField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryWalmart() As Boolean
            Get
                Return Me.disconnectFromInventoryWalmartField
            End Get
            Set
                Me.disconnectFromInventoryWalmartField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not compared with GoogleExpressPrice, and not limited to the window in
        ''' GoogleExpressSalePriceStartDate and GoogleExpressSalePriceEndDate.
        ''' </summary>
        Public Property GoogleExpressSalePrice() As Decimal
            Get
                Return Me.googleExpressSalePriceField
            End Get
            Set
                Me.googleExpressSalePriceField = value
            End Set
        End Property
        
        Public Property GoogleExpressLink() As String
            Get
                Return Me.googleExpressLinkField
            End Get
            Set
                Me.googleExpressLinkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not checked against GoogleExpressMinHandlingTime. A maximum of 2 with a minimum of 5 is
        ''' stored as given.
        ''' </summary>
        Public Property GoogleExpressMaxHandlingTime() As Integer
            Get
                Return Me.googleExpressMaxHandlingTimeField
            End Get
            Set
                Me.googleExpressMaxHandlingTimeField = value
            End Set
        End Property
        
        Public Property GoogleExpressMaxHandlingTimeUseDefault() As Boolean
            Get
                Return Me.googleExpressMaxHandlingTimeUseDefaultField
            End Get
            Set
                Me.googleExpressMaxHandlingTimeUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of the maximum handling time and of its own use-default flag.
        ''' </summary>
        Public Property GoogleExpressMinHandlingTime() As Integer
            Get
                Return Me.googleExpressMinHandlingTimeField
            End Get
            Set
                Me.googleExpressMinHandlingTimeField = value
            End Set
        End Property
        
        Public Property GoogleExpressMinHandlingTimeUseDefault() As Boolean
            Get
                Return Me.googleExpressMinHandlingTimeUseDefaultField
            End Get
            Set
                Me.googleExpressMinHandlingTimeUseDefaultField = value
            End Set
        End Property
        
        Public Property GoogleExpressShippingTemplateID() As String
            Get
                Return Me.googleExpressShippingTemplateIDField
            End Get
            Set
                Me.googleExpressShippingTemplateIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each destination has an enabled flag and an intention string held in separate fields.
        ''' Enabling a destination does not fill in its intention, and setting an intention does not
        ''' enable it.
        ''' </summary>
        Public Property GoogleExpressDestinationShoppingEnabled() As Boolean
            Get
                Return Me.googleExpressDestinationShoppingEnabledField
            End Get
            Set
                Me.googleExpressDestinationShoppingEnabledField = value
            End Set
        End Property
        
        Public Property GoogleExpressDestinationShoppingIntention() As String
            Get
                Return Me.googleExpressDestinationShoppingIntentionField
            End Get
            Set
                Me.googleExpressDestinationShoppingIntentionField = value
            End Set
        End Property
        
        Public Property GoogleExpressDestinationShoppingActionsEnabled() As Boolean
            Get
                Return Me.googleExpressDestinationShoppingActionsEnabledField
            End Get
            Set
                Me.googleExpressDestinationShoppingActionsEnabledField = value
            End Set
        End Property
        
        Public Property GoogleExpressDestinationShoppingActionsIntention() As String
            Get
                Return Me.googleExpressDestinationShoppingActionsIntentionField
            End Get
            Set
                Me.googleExpressDestinationShoppingActionsIntentionField = value
            End Set
        End Property
        
        Public Property GoogleExpressDestinationDisplayAdsEnabled() As Boolean
            Get
                Return Me.googleExpressDestinationDisplayAdsEnabledField
            End Get
            Set
                Me.googleExpressDestinationDisplayAdsEnabledField = value
            End Set
        End Property
        
        Public Property GoogleExpressDestinationDisplayAdsIntention() As String
            Get
                Return Me.googleExpressDestinationDisplayAdsIntentionField
            End Get
            Set
                Me.googleExpressDestinationDisplayAdsIntentionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer code stored without checking that it is among any known set of warning types.
        ''' </summary>
        Public Property NewEggDotComProp65WarningType() As Integer
            Get
                Return Me.newEggDotComProp65WarningTypeField
            End Get
            Set
                Me.newEggDotComProp65WarningTypeField = value
            End Set
        End Property
        
        Public Property NewEggDotComProp65ChemicalNames() As String
            Get
                Return Me.newEggDotComProp65ChemicalNamesField
            End Get
            Set
                Me.newEggDotComProp65ChemicalNamesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal with no unit conversion or relation to the case dimensions; it is not derived
        ''' from CaseLength, CaseWidth and CaseHeight.
        ''' </summary>
        Public Property Cbm() As Decimal
            Get
                Return Me.cbmField
            End Get
            Set
                Me.cbmField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double, unlike the Decimal money fields, so a value such as 0.1 is held as a binary
        ''' approximation. No scale is imposed, so 5 and 0.05 are stored as given and the meaning
        ''' depends on the reader.
        ''' </summary>
        Public Property DutiesPercent() As Double
            Get
                Return Me.dutiesPercentField
            End Get
            Set
                Me.dutiesPercentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Double storage and lack of scaling as DutiesPercent; the two percentages are not
        ''' summed or combined here.
        ''' </summary>
        Public Property TariffsPercent() As Double
            Get
                Return Me.tariffsPercentField
            End Get
            Set
                Me.tariffsPercentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enum value kept as assigned, including values that match no named member.
        ''' </summary>
        Public Property HouzzProp65Harm() As HouzzProp65HarmType
            Get
                Return Me.houzzProp65HarmField
            End Get
            Set
                Me.houzzProp65HarmField = value
            End Set
        End Property
        
        Public Property HouzzProp65WarningType() As Prop65WarningTypeType
            Get
                Return Me.houzzProp65WarningTypeField
            End Get
            Set
                Me.houzzProp65WarningTypeField = value
            End Set
        End Property
        
        Public Property SearsProp65WarningCode() As SearsProp65WarningCodeType
            Get
                Return Me.searsProp65WarningCodeField
            End Get
            Set
                Me.searsProp65WarningCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored separately from the per-channel warning codes above; setting it does not set or
        ''' clear any of them.
        ''' </summary>
        Public Property HasProposition65WarningLabelOnPackage() As Boolean
            Get
                Return Me.hasProposition65WarningLabelOnPackageField
            End Get
            Set
                Me.hasProposition65WarningLabelOnPackageField = value
            End Set
        End Property
        
        Public Property eBayShippingDiscountProfileID() As String
            Get
                Return Me.eBayShippingDiscountProfileIDField
            End Get
            Set
                Me.eBayShippingDiscountProfileIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of eBayShippingDiscountProfileID, as with the other use-default
        ''' pairs.
        ''' </summary>
        Public Property eBayShippingDiscountProfileIDUseDefault() As Boolean
            Get
                Return Me.eBayShippingDiscountProfileIDUseDefaultField
            End Get
            Set
                Me.eBayShippingDiscountProfileIDUseDefaultField = value
            End Set
        End Property
        
        Public Property MagentoAllowUseConfigBackOrders() As Boolean
            Get
                Return Me.magentoAllowUseConfigBackOrdersField
            End Get
            Set
                Me.magentoAllowUseConfigBackOrdersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Integer number and eBayCharityID text are separate fields. Nothing checks that they
        ''' refer to the same charity.
        ''' </summary>
        Public Property ebayCharityNumber() As Integer
            Get
                Return Me.ebayCharityNumberField
            End Get
            Set
                Me.ebayCharityNumberField = value
            End Set
        End Property
        
        Public Property eBayCharityNumberUseDefault() As Boolean
            Get
                Return Me.eBayCharityNumberUseDefaultField
            End Get
            Set
                Me.eBayCharityNumberUseDefaultField = value
            End Set
        End Property
        
        Public Property eBayCharityID() As String
            Get
                Return Me.eBayCharityIDField
            End Get
            Set
                Me.eBayCharityIDField = value
            End Set
        End Property
        
        Public Property eBayCharityIDUseDefault() As Boolean
            Get
                Return Me.eBayCharityIDUseDefaultField
            End Get
            Set
                Me.eBayCharityIDUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal with no range check, so values under zero or over 100 are accepted.
        ''' </summary>
        Public Property eBayDonationPercent() As Decimal
            Get
                Return Me.eBayDonationPercentField
            End Get
            Set
                Me.eBayDonationPercentField = value
            End Set
        End Property
        
        Public Property eBayDonationPercentUseDefault() As Boolean
            Get
                Return Me.eBayDonationPercentUseDefaultField
            End Get
            Set
                Me.eBayDonationPercentUseDefaultField = value
            End Set
        End Property
        
        Public Property EtsyMaxQty() As Integer
            Get
                Return Me.etsyMaxQtyField
            End Get
            Set
                Me.etsyMaxQtyField = value
            End Set
        End Property
        
        Public Property EtsyMaxQtyUseDefault() As Boolean
            Get
                Return Me.etsyMaxQtyUseDefaultField
            End Get
            Set
                Me.etsyMaxQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The four case measurements are separate Decimal fields. No unit conversion is done and
        ''' no volume is computed from them.
        ''' </summary>
        Public Property CaseLength() As Decimal
            Get
                Return Me.caseLengthField
            End Get
            Set
                Me.caseLengthField = value
            End Set
        End Property
        
        Public Property CaseWidth() As Decimal
            Get
                Return Me.caseWidthField
            End Get
            Set
                Me.caseWidthField = value
            End Set
        End Property
        
        Public Property CaseHeight() As Decimal
            Get
                Return Me.caseHeightField
            End Get
            Set
                Me.caseHeightField = value
            End Set
        End Property
        
        Public Property CaseWeight() As Decimal
            Get
                Return Me.caseWeightField
            End Get
            Set
                Me.caseWeightField = value
            End Set
        End Property
        
        Public Property WalmartAPITwoDayShippingTemplateID() As Integer
            Get
                Return Me.walmartAPITwoDayShippingTemplateIDField
            End Get
            Set
                Me.walmartAPITwoDayShippingTemplateIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not ordered against GoogleExpressSalePriceEndDate. An end date earlier than the start
        ''' date is stored without error.
        ''' </summary>
        Public Property GoogleExpressSalePriceStartDate() As Date
            Get
                Return Me.googleExpressSalePriceStartDateField
            End Get
            Set
                Me.googleExpressSalePriceStartDateField = value
            End Set
        End Property
        
        Public Property GoogleExpressSalePriceEndDate() As Date
            Get
                Return Me.googleExpressSalePriceEndDateField
            End Get
            Set
                Me.googleExpressSalePriceEndDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Forms a trio with EtsyDefaultQtyUseDefault and EtsyDefaultQtyEnabled. Each field changes
        ''' only through its own setter.
        ''' </summary>
        Public Property EtsyDefaultQty() As Integer
            Get
                Return Me.etsyDefaultQtyField
            End Get
            Set
                Me.etsyDefaultQtyField = value
            End Set
        End Property
        
        Public Property EtsyDefaultQtyUseDefault() As Boolean
            Get
                Return Me.etsyDefaultQtyUseDefaultField
            End Get
            Set
                Me.etsyDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property EtsyDefaultQtyEnabled() As Boolean
            Get
                Return Me.etsyDefaultQtyEnabledField
            End Get
            Set
                Me.etsyDefaultQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from EtsyMaxQty and EtsyMaxQtyUseDefault, so enabling the cap does not set a
        ''' quantity for it.
        ''' </summary>
        Public Property EtsyMaxQtyEnabled() As Boolean
            Get
                Return Me.etsyMaxQtyEnabledField
            End Get
            Set
                Me.etsyMaxQtyEnabledField = value
            End Set
        End Property
        
        Public Property JETMaxQtyEnabled() As Boolean
            Get
                Return Me.jETMaxQtyEnabledField
            End Get
            Set
                Me.jETMaxQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is stored. A cap of zero is accepted and not treated specially here.
        ''' </summary>
        Public Property JETMaxQty() As Integer
            Get
                Return Me.jETMaxQtyField
            End Get
            Set
                Me.jETMaxQtyField = value
            End Set
        End Property
        
        Public Property JETMaxQtyUseDefault() As Boolean
            Get
                Return Me.jETMaxQtyUseDefaultField
            End Get
            Set
                Me.jETMaxQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryDropShipCentral() As Boolean
            Get
                Return Me.disconnectFromInventoryDropShipCentralField
            End Get
            Set
                Me.disconnectFromInventoryDropShipCentralField = value
            End Set
        End Property
        
        Public Property UnbeatableDefaultQtyEnabled() As Boolean
            Get
                Return Me.unbeatableDefaultQtyEnabledField
            End Get
            Set
                Me.unbeatableDefaultQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of UnbeatableDefaultQtyEnabled and UnbeatableDefaultQtyUseDefault.
        ''' </summary>
        Public Property UnbeatableDefaultQty() As Integer
            Get
                Return Me.unbeatableDefaultQtyField
            End Get
            Set
                Me.unbeatableDefaultQtyField = value
            End Set
        End Property
        
        Public Property UnbeatableDefaultQtyUseDefault() As Boolean
            Get
                Return Me.unbeatableDefaultQtyUseDefaultField
            End Get
            Set
                Me.unbeatableDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal cost kept separate from its use-default flag and from every price property.
        ''' </summary>
        Public Property HouzzCost() As Decimal
            Get
                Return Me.houzzCostField
            End Get
            Set
                Me.houzzCostField = value
            End Set
        End Property
        
        Public Property HouzzCostUseDefault() As Boolean
            Get
                Return Me.houzzCostUseDefaultField
            End Get
            Set
                Me.houzzCostUseDefaultField = value
            End Set
        End Property
        
        Public Property EtsyShopSectionID() As Integer
            Get
                Return Me.etsyShopSectionIDField
            End Get
            Set
                Me.etsyShopSectionIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as an Integer code, not as text; nothing here checks it against a currency list.
        ''' </summary>
        Public Property WishLocalizedCurrencyCode() As Integer
            Get
                Return Me.wishLocalizedCurrencyCodeField
            End Get
            Set
                Me.wishLocalizedCurrencyCodeField = value
            End Set
        End Property
        
        Public Property WishLocalizedCurrencyCodeUseDefault() As Boolean
            Get
                Return Me.wishLocalizedCurrencyCodeUseDefaultField
            End Get
            Set
                Me.wishLocalizedCurrencyCodeUseDefaultField = value
            End Set
        End Property
        
        Public Property AmazonProductSizeTier() As String
            Get
                Return Me.amazonProductSizeTierField
            End Get
            Set
                Me.amazonProductSizeTierField = value
            End Set
        End Property
        
        Public Property BonanzaMaxQtyEnabled() As Boolean
            Get
                Return Me.bonanzaMaxQtyEnabledField
            End Get
            Set
                Me.bonanzaMaxQtyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No lower bound; the cap and its enabled and use-default flags are three independent
        ''' fields.
        ''' </summary>
        Public Property BonanzaMaxQty() As Integer
            Get
                Return Me.bonanzaMaxQtyField
            End Get
            Set
                Me.bonanzaMaxQtyField = value
            End Set
        End Property
        
        Public Property BonanzaMaxQtyUseDefault() As Boolean
            Get
                Return Me.bonanzaMaxQtyUseDefaultField
            End Get
            Set
                Me.bonanzaMaxQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from UPCExemptTypeForAmazon. The exempt flag can be True while the type is
        ''' Nothing, or the other way round.
        ''' </summary>
        Public Property IsUPCExemptForAmazon() As Boolean
            Get
                Return Me.isUPCExemptForAmazonField
            End Get
            Set
                Me.isUPCExemptForAmazonField = value
            End Set
        End Property
        
        Public Property UPCExemptTypeForAmazon() As String
            Get
                Return Me.uPCExemptTypeForAmazonField
            End Get
            Set
                Me.uPCExemptTypeForAmazonField = value
            End Set
        End Property
        
        Public Property UpdatedbySellerintell() As Boolean
            Get
                Return Me.updatedbySellerintellField
            End Get
            Set
                Me.updatedbySellerintellField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A single string. No splitting, count limit or de-duplication of tags is done here.
        ''' </summary>
        Public Property EtsyTags() As String
            Get
                Return Me.etsyTagsField
            End Get
            Set
                Me.etsyTagsField = value
            End Set
        End Property
        
        Public Property EtsyRenew() As Boolean
            Get
                Return Me.etsyRenewField
            End Get
            Set
                Me.etsyRenewField = value
            End Set
        End Property
        
        Public Property NewEggDotComItemConditionDetail() As String
            Get
                Return Me.newEggDotComItemConditionDetailField
            End Get
            Set
                Me.newEggDotComItemConditionDetailField = value
            End Set
        End Property
        
        Public Property HouzzColor() As String
            Get
                Return Me.houzzColorField
            End Get
            Set
                Me.houzzColorField = value
            End Set
        End Property
        
        Public Property GoogleExpressSurfacesAcrossGoogleEnabled() As Boolean
            Get
                Return Me.googleExpressSurfacesAcrossGoogleEnabledField
            End Get
            Set
                Me.googleExpressSurfacesAcrossGoogleEnabledField = value
            End Set
        End Property
        
        Public Property GoogleExpressSurfacesAcrossGoogleIntention() As String
            Get
                Return Me.googleExpressSurfacesAcrossGoogleIntentionField
            End Get
            Set
                Me.googleExpressSurfacesAcrossGoogleIntentionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Non-nullable Date stored apart from GoogleExpressAutoRelistProductEnabled. Changing the
        ''' relist flag leaves this date unchanged.
        ''' </summary>
        Public Property GoogleExpressListingExpirationDate() As Date
            Get
                Return Me.googleExpressListingExpirationDateField
            End Get
            Set
                Me.googleExpressListingExpirationDateField = value
            End Set
        End Property
        
        Public Property GoogleExpressAutoRelistProductEnabled() As Boolean
            Get
                Return Me.googleExpressAutoRelistProductEnabledField
            End Get
            Set
                Me.googleExpressAutoRelistProductEnabledField = value
            End Set
        End Property
        
        Public Property GoogleExpressAgeGroup() As String
            Get
                Return Me.googleExpressAgeGroupField
            End Get
            Set
                Me.googleExpressAgeGroupField = value
            End Set
        End Property
        
        Public Property GoogleExpressGender() As String
            Get
                Return Me.googleExpressGenderField
            End Get
            Set
                Me.googleExpressGenderField = value
            End Set
        End Property
        
        Public Property GoogleExpressColor() As String
            Get
                Return Me.googleExpressColorField
            End Get
            Set
                Me.googleExpressColorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Part of a trio with GoogleExpressDefaultQtyUseDefault and GoogleExpressEnableDefaultQty,
        ''' each set only through its own setter.
        ''' </summary>
        Public Property GoogleExpressDefaultQty() As Integer
            Get
                Return Me.googleExpressDefaultQtyField
            End Get
            Set
                Me.googleExpressDefaultQtyField = value
            End Set
        End Property
        
        Public Property GoogleExpressDefaultQtyUseDefault() As Boolean
            Get
                Return Me.googleExpressDefaultQtyUseDefaultField
            End Get
            Set
                Me.googleExpressDefaultQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property GoogleExpressEnableDefaultQty() As Boolean
            Get
                Return Me.googleExpressEnableDefaultQtyField
            End Get
            Set
                Me.googleExpressEnableDefaultQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not compared with MaxSellingPriceForAmazon. For example, a minimum of 20 and a maximum
        ''' of 10 are both stored.
        ''' </summary>
        Public Property MinSellingPriceForAmazon() As Decimal
            Get
                Return Me.minSellingPriceForAmazonField
            End Get
            Set
                Me.minSellingPriceForAmazonField = value
            End Set
        End Property
        
        Public Property MaxSellingPriceForAmazon() As Decimal
            Get
                Return Me.maxSellingPriceForAmazonField
            End Get
            Set
                Me.maxSellingPriceForAmazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enabling the range does not check that the minimum and maximum are set or correctly
        ''' ordered.
        ''' </summary>
        Public Property EnableMinMaxSellingPriceForAmazon() As Boolean
            Get
                Return Me.enableMinMaxSellingPriceForAmazonField
            End Get
            Set
                Me.enableMinMaxSellingPriceForAmazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from WayfairCompositeWoodOption. The option text is kept even while this flag
        ''' is False.
        ''' </summary>
        Public Property WayfairEnableCompositeWood() As Boolean
            Get
                Return Me.wayfairEnableCompositeWoodField
            End Get
            Set
                Me.wayfairEnableCompositeWoodField = value
            End Set
        End Property
        
        Public Property WayfairCompositeWoodOption() As String
            Get
                Return Me.wayfairCompositeWoodOptionField
            End Get
            Set
                Me.wayfairCompositeWoodOptionField = value
            End Set
        End Property
        
        Public Property DisconnectFromInventoryBedBathAndBeyond() As Boolean
            Get
                Return Me.disconnectFromInventoryBedBathAndBeyondField
            End Get
            Set
                Me.disconnectFromInventoryBedBathAndBeyondField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enabling this does not check that the SKU, title, category or indicator fields below are
        ''' filled in.
        ''' </summary>
        Public Property TargetPlusEnabled() As Boolean
            Get
                Return Me.targetPlusEnabledField
            End Get
            Set
                Me.targetPlusEnabledField = value
            End Set
        End Property
        
        Public Property TargetPlusMerchantSKU() As String
            Get
                Return Me.targetPlusMerchantSKUField
            End Get
            Set
                Me.targetPlusMerchantSKUField = value
            End Set
        End Property
        
        Public Property TargetPlusSpecificTitle() As String
            Get
                Return Me.targetPlusSpecificTitleField
            End Get
            Set
                Me.targetPlusSpecificTitleField = value
            End Set
        End Property
        
        Public Property TargetPlusDescription() As String
            Get
                Return Me.targetPlusDescriptionField
            End Get
            Set
                Me.targetPlusDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer category identifier stored without lookup; zero is accepted.
        ''' </summary>
        Public Property TargetPlusCategory() As Integer
            Get
                Return Me.targetPlusCategoryField
            End Get
            Set
                Me.targetPlusCategoryField = value
            End Set
        End Property
        
        Public Property TargetPlusTaxCode() As String
            Get
                Return Me.targetPlusTaxCodeField
            End Get
            Set
                Me.targetPlusTaxCodeField = value
            End Set
        End Property
        
        Public Property TargetPlusImportDesignation() As String
            Get
                Return Me.targetPlusImportDesignationField
            End Get
            Set
                Me.targetPlusImportDesignationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The indicator properties are free-text strings, not Booleans. No fixed set of allowed
        ''' values is enforced, so any text, empty or Nothing, is kept.
        ''' </summary>
        Public Property TargetPlusHazardousIndicator() As String
            Get
                Return Me.targetPlusHazardousIndicatorField
            End Get
            Set
                Me.targetPlusHazardousIndicatorField = value
            End Set
        End Property
        
        Public Property TargetPlusElectronicIndicator() As String
            Get
                Return Me.targetPlusElectronicIndicatorField
            End Get
            Set
                Me.targetPlusElectronicIndicatorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other indicator fields, this takes any string unchanged, including Nothing.
        ''' </summary>
        Public Property TargetPlusBatteriesInstalledOrIncluded() As String
            Get
                Return Me.targetPlusBatteriesInstalledOrIncludedField
            End Get
            Set
                Me.targetPlusBatteriesInstalledOrIncludedField = value
            End Set
        End Property
        
    End Class
    
End Namespace
