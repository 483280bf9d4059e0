' Exposes a long run of read/write properties on Product, each a direct pass-through to one field:
' the getter returns that field and the setter assigns value without checks, conversion or side
' effects. No accessor touches any field but its own, so the properties share no state and need no
' order of calls, and values set in any order read back unchanged. Many properties come in groups
' with a common stem, such as a quantity with matching Enabled and UseDefault flags. The code here
' still keeps every member of a group independent and never consults one flag when another value
' is read. The two array-typed properties hand out and keep the array reference itself.
Namespace POServices

    Partial Public Class Product

        ''' <summary>
        ''' TargetPlusIncludeProp65 is typed String rather than Boolean, so any text passes through
        ''' unchanged, including Nothing. Code that reads it must interpret the text itself, because
        ''' the setter neither trims it nor maps it to a yes/no value.
        ''' </summary>
        Public Property TargetPlusIncludeProp65() As String
            Get
                Return Me.targetPlusIncludeProp65Field
            End Get
            Set
                Me.targetPlusIncludeProp65Field = value
            End Set
        End Property

        ''' <summary>
        ''' GoogleExpressCondition through GoogleExpressSizes are four free-text strings. Nothing
        ''' here requires that a size system, size type and sizes be filled together, so any subset
        ''' can be set while the others keep whatever they held before.
        ''' </summary>
        Public Property GoogleExpressCondition() As String
            Get
                Return Me.googleExpressConditionField
            End Get
            Set
                Me.googleExpressConditionField = value
            End Set
        End Property

        Public Property GoogleExpressSizeSystem() As String
            Get
                Return Me.googleExpressSizeSystemField
            End Get
            Set
                Me.googleExpressSizeSystemField = value
            End Set
        End Property

        Public Property GoogleExpressSizeType() As String
            Get
                Return Me.googleExpressSizeTypeField
            End Get
            Set
                Me.googleExpressSizeTypeField = value
            End Set
        End Property

        Public Property GoogleExpressSizes() As String
            Get
                Return Me.googleExpressSizesField
            End Get
            Set
                Me.googleExpressSizesField = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Boolean flag; reading it returns only the stored flag, and no other value is
        ''' combined with it inside these accessors.
        ''' </summary>
        Public Property AmazonInventoryMaxQtyUseDefault() As Boolean
            Get
                Return Me.amazonInventoryMaxQtyUseDefaultField
            End Get
            Set
                Me.amazonInventoryMaxQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Being a Decimal, a price such as 19.99 is held exactly rather than as a binary
        ''' approximation. Zero or negative amounts are stored as given because there is no range
        ''' check.
        ''' </summary>
        Public Property TargetPlusPrice() As Decimal
            Get
                Return Me.targetPlusPriceField
            End Get
            Set
                Me.targetPlusPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' This flag lives in its own field beside TargetPlusPrice. Setting it to True leaves the
        ''' price untouched, and TargetPlusPrice still returns the last amount assigned, so any
        ''' choice between the two is made by callers.
        ''' </summary>
        Public Property TargetPlusPriceUseDefault() As Boolean
            Get
                Return Me.targetPlusPriceUseDefaultField
            End Get
            Set
                Me.targetPlusPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The listing identifier is kept as text, so identifiers with leading zeros or letters
        ''' survive unchanged, and two of them compare as strings, not as numbers.
        ''' </summary>
        Public Property TargetPlusListingID() As String
            Get
                Return Me.targetPlusListingIDField
            End Get
            Set
                Me.targetPlusListingIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The TargetPlus default-quantity trio is this enable flag, TargetPlusDefaultQty and
        ''' TargetPlusDefaultQtyUseDefault, held as three separate fields. For example, enable False
        ''' with quantity 25 is an accepted combination, and reading the quantity still yields 25.
        ''' </summary>
        Public Property TargetPlusEnableDefaultQty() As Boolean
            Get
                Return Me.targetPlusEnableDefaultQtyField
            End Get
            Set
                Me.targetPlusEnableDefaultQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' Integer range is -2,147,483,648 to 2,147,483,647. A negative count is accepted as
        ''' readily as a positive one.
        ''' </summary>
        Public Property TargetPlusDefaultQty() As Integer
            Get
                Return Me.targetPlusDefaultQtyField
            End Get
            Set
                Me.targetPlusDefaultQtyField = value
            End Set
        End Property

        Public Property TargetPlusDefaultQtyUseDefault() As Boolean
            Get
                Return Me.targetPlusDefaultQtyUseDefaultField
            End Get
            Set
                Me.targetPlusDefaultQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The safety quantity and its UseDefault flag follow the same independent pattern. Nothing
        ''' in these accessors subtracts the safety quantity from any stock figure.
        ''' </summary>
        Public Property TargetPlusSafetyQty() As Integer
            Get
                Return Me.targetPlusSafetyQtyField
            End Get
            Set
                Me.targetPlusSafetyQtyField = value
            End Set
        End Property

        Public Property TargetPlusSafetyQtyUseDefault() As Boolean
            Get
                Return Me.targetPlusSafetyQtyUseDefaultField
            End Get
            Set
                Me.targetPlusSafetyQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Status is a plain string, so its values are not limited to a fixed set, and a misspelt
        ''' status is stored as readily as a correct one.
        ''' </summary>
        Public Property TargetPlusListingStatus() As String
            Get
                Return Me.targetPlusListingStatusField
            End Get
            Set
                Me.targetPlusListingStatusField = value
            End Set
        End Property

        ''' <summary>
        ''' VendorCentralASIN and VendorCentralExternalProductID are two unrelated strings. No
        ''' format or length rule is applied to either.
        ''' </summary>
        Public Property VendorCentralASIN() As String
            Get
                Return Me.vendorCentralASINField
            End Get
            Set
                Me.vendorCentralASINField = value
            End Set
        End Property

        Public Property VendorCentralExternalProductID() As String
            Get
                Return Me.vendorCentralExternalProductIDField
            End Get
            Set
                Me.vendorCentralExternalProductIDField = value
            End Set
        End Property

        ''' <summary>
        ''' GoogleExpressProductType and the four GoogleExpressCustomLabel properties are separate
        ''' strings. The digits 0 to 3 in the label names are part of each identifier, not an index
        ''' into a collection, so code must name each label to reach it.
        ''' </summary>
        Public Property GoogleExpressProductType() As String
            Get
                Return Me.googleExpressProductTypeField
            End Get
            Set
                Me.googleExpressProductTypeField = value
            End Set
        End Property

        Public Property GoogleExpressCustomLabel0() As String
            Get
                Return Me.googleExpressCustomLabel0Field
            End Get
            Set
                Me.googleExpressCustomLabel0Field = value
            End Set
        End Property

        Public Property GoogleExpressCustomLabel1() As String
            Get
                Return Me.googleExpressCustomLabel1Field
            End Get
            Set
                Me.googleExpressCustomLabel1Field = value
            End Set
        End Property

        Public Property GoogleExpressCustomLabel2() As String
            Get
                Return Me.googleExpressCustomLabel2Field
            End Get
            Set
                Me.googleExpressCustomLabel2Field = value
            End Set
        End Property

        Public Property GoogleExpressCustomLabel3() As String
            Get
                Return Me.googleExpressCustomLabel3Field
            End Get
            Set
                Me.googleExpressCustomLabel3Field = value
            End Set
        End Property

        ''' <summary>
        ''' The OverStock max-quantity group is a cap, a UseDefault flag and an Enabled flag.
        ''' Turning Enabled off does not clear the cap: set the cap to 10, Enabled to False, then
        ''' Enabled to True again, and the cap still reads back 10.
        ''' </summary>
        Public Property OverStockMaxQty() As Integer
            Get
                Return Me.overStockMaxQtyField
            End Get
            Set
                Me.overStockMaxQtyField = value
            End Set
        End Property

        Public Property OverStockMaxQtyUseDefault() As Boolean
            Get
                Return Me.overStockMaxQtyUseDefaultField
            End Get
            Set
                Me.overStockMaxQtyUseDefaultField = value
            End Set
        End Property

        Public Property OverStockMaxQtyEnabled() As Boolean
            Get
                Return Me.overStockMaxQtyEnabledField
            End Get
            Set
                Me.overStockMaxQtyEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' All variation options sit in one String. Any structure inside that text, such as
        ''' separators or ordering, is neither parsed nor checked here.
        ''' </summary>
        Public Property BigCommerceVariationOptions() As String
            Get
                Return Me.bigCommerceVariationOptionsField
            End Get
            Set
                Me.bigCommerceVariationOptionsField = value
            End Set
        End Property

        ''' <summary>
        ''' TargetPlusTCIN is a text identifier, so its characters are kept exactly as assigned.
        ''' </summary>
        Public Property TargetPlusTCIN() As String
            Get
                Return Me.targetPlusTCINField
            End Get
            Set
                Me.targetPlusTCINField = value
            End Set
        End Property

        ''' <summary>
        ''' The sale price is a separate Decimal from TargetPlusPrice. Nothing keeps it below the
        ''' regular price, so a sale price of 30 with a regular price of 20 is stored as given.
        ''' </summary>
        Public Property TargetPlusSalePrice() As Decimal
            Get
                Return Me.targetPlusSalePriceField
            End Get
            Set
                Me.targetPlusSalePriceField = value
            End Set
        End Property

        ''' <summary>
        ''' As a Boolean this flag has no third state, so a caller cannot use it to tell "not
        ''' decided" apart from False.
        ''' </summary>
        Public Property EtsyIsSupply() As Boolean
            Get
                Return Me.etsyIsSupplyField
            End Get
            Set
                Me.etsyIsSupplyField = value
            End Set
        End Property

        ''' <summary>
        ''' DisconnectFromInventoryWayfair is one of several per-marketplace disconnect flags
        ''' (Houzz, Etsy and Reverb follow later). Each has its own field, so setting one leaves the
        ''' others as they were.
        ''' </summary>
        Public Property DisconnectFromInventoryWayfair() As Boolean
            Get
                Return Me.disconnectFromInventoryWayfairField
            End Get
            Set
                Me.disconnectFromInventoryWayfairField = value
            End Set
        End Property

        ''' <summary>
        ''' The Houzz max-quantity group is declared in the order Enabled, UseDefault, Qty, unlike
        ''' the OverStock group. Declaration order has no effect on behaviour, since each accessor
        ''' reads and writes only its own field.
        ''' </summary>
        Public Property HouzzMaxQtyEnabled() As Boolean
            Get
                Return Me.houzzMaxQtyEnabledField
            End Get
            Set
                Me.houzzMaxQtyEnabledField = value
            End Set
        End Property

        Public Property HouzzMaxQtyUseDefault() As Boolean
            Get
                Return Me.houzzMaxQtyUseDefaultField
            End Get
            Set
                Me.houzzMaxQtyUseDefaultField = value
            End Set
        End Property

        Public Property HouzzMaxQty() As Integer
            Get
                Return Me.houzzMaxQtyField
            End Get
            Set
                Me.houzzMaxQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' As a 64-bit Long, this identifier fits values above the Integer limit, such as
        ''' 3,000,000,000. Assigning from an Integer widens without loss, but copying such a value
        ''' into an Integer variable overflows.
        ''' </summary>
        Public Property AmazonRecommendedBrowseNodeID() As Long
            Get
                Return Me.amazonRecommendedBrowseNodeIDField
            End Get
            Set
                Me.amazonRecommendedBrowseNodeIDField = value
            End Set
        End Property

        Public Property DisconnectFromInventoryHouzz() As Boolean
            Get
                Return Me.disconnectFromInventoryHouzzField
            End Get
            Set
                Me.disconnectFromInventoryHouzzField = value
            End Set
        End Property

        ''' <summary>
        ''' The UseDefault flag and CountryOfOrigin are stored apart. Setting the flag does not
        ''' change what CountryOfOrigin returns.
        ''' </summary>
        Public Property MassGenieCountryOfOriginUseDefault() As Boolean
            Get
                Return Me.massGenieCountryOfOriginUseDefaultField
            End Get
            Set
                Me.massGenieCountryOfOriginUseDefaultField = value
            End Set
        End Property

        Public Property CountryOfOrigin() As String
            Get
                Return Me.countryOfOriginField
            End Get
            Set
                Me.countryOfOriginField = value
            End Set
        End Property

        ''' <summary>
        ''' The promotions exclusion flag is returned exactly as last assigned, with no link to any
        ''' GoogleExpress destination or label field.
        ''' </summary>
        Public Property GoogleExpressExcludeFromPromotions() As Boolean
            Get
                Return Me.googleExpressExcludeFromPromotionsField
            End Get
            Set
                Me.googleExpressExcludeFromPromotionsField = value
            End Set
        End Property

        ''' <summary>
        ''' A latency of zero or a negative number of days is kept as assigned.
        ''' WalmartFulfillmentLatencyDaysUseDefault below is a separate field and does not replace
        ''' this number when read.
        ''' </summary>
        Public Property WalmartFulfillmentLatencyDays() As Integer
            Get
                Return Me.walmartFulfillmentLatencyDaysField
            End Get
            Set
                Me.walmartFulfillmentLatencyDaysField = value
            End Set
        End Property

        Public Property WalmartFulfillmentLatencyDaysUseDefault() As Boolean
            Get
                Return Me.walmartFulfillmentLatencyDaysUseDefaultField
            End Get
            Set
                Me.walmartFulfillmentLatencyDaysUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' NewEggDotComEnableShippingRestriction and NewEggBizEnableShippingRestriction are
        ''' distinct fields, so enabling one never enables the other.
        ''' </summary>
        Public Property NewEggDotComEnableShippingRestriction() As Boolean
            Get
                Return Me.newEggDotComEnableShippingRestrictionField
            End Get
            Set
                Me.newEggDotComEnableShippingRestrictionField = value
            End Set
        End Property

        Public Property NewEggBizEnableShippingRestriction() As Boolean
            Get
                Return Me.newEggBizEnableShippingRestrictionField
            End Get
            Set
                Me.newEggBizEnableShippingRestrictionField = value
            End Set
        End Property

        ''' <summary>
        ''' The two Reverb sub-category IDs are positional strings with no ordering rule. ID2 can
        ''' hold a value while ID1 is Nothing.
        ''' </summary>
        Public Property ReverbSubCategoryID1() As String
            Get
                Return Me.reverbSubCategoryID1Field
            End Get
            Set
                Me.reverbSubCategoryID1Field = value
            End Set
        End Property

        Public Property ReverbSubCategoryID2() As String
            Get
                Return Me.reverbSubCategoryID2Field
            End Get
            Set
                Me.reverbSubCategoryID2Field = value
            End Set
        End Property

        ''' <summary>
        ''' The Reverb default-quantity trio is declared as Qty, UseDefault, Enable. As with the
        ''' TargetPlus trio, disabling it keeps the stored quantity.
        ''' </summary>
        Public Property ReverbDefaultQty() As Integer
            Get
                Return Me.reverbDefaultQtyField
            End Get
            Set
                Me.reverbDefaultQtyField = value
            End Set
        End Property

        Public Property ReverbDefaultQtyUseDefault() As Boolean
            Get
                Return Me.reverbDefaultQtyUseDefaultField
            End Get
            Set
                Me.reverbDefaultQtyUseDefaultField = value
            End Set
        End Property

        Public Property ReverbEnableDefaultQty() As Boolean
            Get
                Return Me.reverbEnableDefaultQtyField
            End Get
            Set
                Me.reverbEnableDefaultQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this flag changes only this field. No identifier value is cleared or altered as
        ''' a result.
        ''' </summary>
        Public Property ReverbUPCDoesNotApply() As Boolean
            Get
                Return Me.reverbUPCDoesNotApplyField
            End Get
            Set
                Me.reverbUPCDoesNotApplyField = value
            End Set
        End Property

        ''' <summary>
        ''' The shipping template ID is a bare Integer, and zero is stored like any other number, so
        ''' this accessor enforces no "no template" value.
        ''' </summary>
        Public Property ReverbShippingTemplateID() As Integer
            Get
                Return Me.reverbShippingTemplateIDField
            End Get
            Set
                Me.reverbShippingTemplateIDField = value
            End Set
        End Property

        ''' <summary>
        ''' ReverbLeadTime and ReverbLeadTimeUseDefault are separate. A lead time of 0 with the flag
        ''' True reads back as 0 from this property.
        ''' </summary>
        Public Property ReverbLeadTime() As Integer
            Get
                Return Me.reverbLeadTimeField
            End Get
            Set
                Me.reverbLeadTimeField = value
            End Set
        End Property

        Public Property ReverbLeadTimeUseDefault() As Boolean
            Get
                Return Me.reverbLeadTimeUseDefaultField
            End Get
            Set
                Me.reverbLeadTimeUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so assigning Nothing stores Date's default value rather than an
        ''' empty marker. Callers testing for "no date" must compare against that default. Any
        ''' time-of-day part is kept, not truncated.
        ''' </summary>
        Public Property ReverbLeadShipDate() As Date
            Get
                Return Me.reverbLeadShipDateField
            End Get
            Set
                Me.reverbLeadShipDateField = value
            End Set
        End Property

        ''' <summary>
        ''' This date is kept with whatever time part it carries. No price field is updated
        ''' alongside it by these accessors.
        ''' </summary>
        Public Property AmazonBuyBoxPriceDate() As Date
            Get
                Return Me.amazonBuyBoxPriceDateField
            End Get
            Set
                Me.amazonBuyBoxPriceDateField = value
            End Set
        End Property

        ''' <summary>
        ''' This price is text, separate from every Decimal price on the class, so it is never
        ''' parsed. A value such as "from 9.99" is stored verbatim.
        ''' </summary>
        Public Property WebsitePriceText() As String
            Get
                Return Me.websitePriceTextField
            End Get
            Set
                Me.websitePriceTextField = value
            End Set
        End Property

        ''' <summary>
        ''' The Wayfair max-quantity trio is three separate fields. The cap survives while Enabled
        ''' is False.
        ''' </summary>
        Public Property WayfairMaxQtyEnabled() As Boolean
            Get
                Return Me.wayfairMaxQtyEnabledField
            End Get
            Set
                Me.wayfairMaxQtyEnabledField = value
            End Set
        End Property

        Public Property WayfairMaxQty() As Integer
            Get
                Return Me.wayfairMaxQtyField
            End Get
            Set
                Me.wayfairMaxQtyField = value
            End Set
        End Property

        Public Property WayfairMaxQtyUseDefault() As Boolean
            Get
                Return Me.wayfairMaxQtyUseDefaultField
            End Get
            Set
                Me.wayfairMaxQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' There is no check that WishLeadTimeMin is at most WishLeadTimeMax. Min 10 with Max 5 is
        ''' stored as-is, so consumers must guard the range themselves.
        ''' </summary>
        Public Property WishLeadTimeMin() As Integer
            Get
                Return Me.wishLeadTimeMinField
            End Get
            Set
                Me.wishLeadTimeMinField = value
            End Set
        End Property

        Public Property WishLeadTimeMax() As Integer
            Get
                Return Me.wishLeadTimeMaxField
            End Get
            Set
                Me.wishLeadTimeMaxField = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores whatever HouzzTradeTypeType value is passed. Which values are possible
        ''' is governed by that type, not by this accessor.
        ''' </summary>
        Public Property HouzzTradeType() As HouzzTradeTypeType
            Get
                Return Me.houzzTradeTypeField
            End Get
            Set
                Me.houzzTradeTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' The TopHatter max-quantity trio again keeps Enabled, UseDefault and the cap in
        ''' independent fields.
        ''' </summary>
        Public Property TopHatterMaxQtyEnabled() As Boolean
            Get
                Return Me.topHatterMaxQtyEnabledField
            End Get
            Set
                Me.topHatterMaxQtyEnabledField = value
            End Set
        End Property

        Public Property TopHatterMaxQtyUseDefault() As Boolean
            Get
                Return Me.topHatterMaxQtyUseDefaultField
            End Get
            Set
                Me.topHatterMaxQtyUseDefaultField = value
            End Set
        End Property

        Public Property TopHatterMaxQty() As Integer
            Get
                Return Me.topHatterMaxQtyField
            End Get
            Set
                Me.topHatterMaxQtyField = value
            End Set
        End Property

        ''' <summary>
        ''' The property has the same name as its type, WalmartAPIFulfilledBy, and stores any value
        ''' of that type unchanged.
        ''' </summary>
        Public Property WalmartAPIFulfilledBy() As WalmartAPIFulfilledBy
            Get
                Return Me.walmartAPIFulfilledByField
            End Get
            Set
                Me.walmartAPIFulfilledByField = value
            End Set
        End Property

        ''' <summary>
        ''' The shipping description is free text with no length limit applied here.
        ''' </summary>
        Public Property WebsiteShippingDescription() As String
            Get
                Return Me.websiteShippingDescriptionField
            End Get
            Set
                Me.websiteShippingDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' The underscores in WebsiteGoogle_Product_Category are part of the member name and must
        ''' be used exactly as written. The value is an unchecked string.
        ''' </summary>
        Public Property WebsiteGoogle_Product_Category() As String
            Get
                Return Me.websiteGoogle_Product_CategoryField
            End Get
            Set
                Me.websiteGoogle_Product_CategoryField = value
            End Set
        End Property

        ''' <summary>
        ''' WebsiteProductKeywords and SearchKeywordsForWebsite, declared further down, are separate
        ''' fields. Writing one does not update the other.
        ''' </summary>
        Public Property WebsiteProductKeywords() As String
            Get
                Return Me.websiteProductKeywordsField
            End Get
            Set
                Me.websiteProductKeywordsField = value
            End Set
        End Property

        ''' <summary>
        ''' Availability is held as text, so it is not limited to a fixed set of states here.
        ''' </summary>
        Public Property WebsiteGoogleAvailability() As String
            Get
                Return Me.websiteGoogleAvailabilityField
            End Get
            Set
                Me.websiteGoogleAvailabilityField = value
            End Set
        End Property

        ''' <summary>
        ''' The pricing profile ID is an Integer, and zero is stored like any other ID.
        ''' </summary>
        Public Property AmazonBusinessPricingProfileID() As Integer
            Get
                Return Me.amazonBusinessPricingProfileIDField
            End Get
            Set
                Me.amazonBusinessPricingProfileIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Although named like a value, this is a String. Numeric text is not converted, so
        ''' arithmetic on it needs parsing by the caller.
        ''' </summary>
        Public Property ReverbBumpValue() As String
            Get
                Return Me.reverbBumpValueField
            End Get
            Set
                Me.reverbBumpValueField = value
            End Set
        End Property

        ''' <summary>
        ''' TangaSubTitle, TangaVideoURL, TangaTags and TangaGender are unrelated strings. The video
        ''' URL is not checked for URL form.
        ''' </summary>
        Public Property TangaSubTitle() As String
            Get
                Return Me.tangaSubTitleField
            End Get
            Set
                Me.tangaSubTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' AmountSoldYTDInStockDays, PercentageOfTotalSalesYTD and AmountSoldYTD are stored, not
        ''' computed from each other. Setting AmountSoldYTD to 500 leaves the percentage as it was,
        ''' and nothing fixes whether the percentage uses a 0–1 or a 0–100 scale.
        ''' </summary>
        Public Property AmountSoldYTDInStockDays() As Decimal
            Get
                Return Me.amountSoldYTDInStockDaysField
            End Get
            Set
                Me.amountSoldYTDInStockDaysField = value
            End Set
        End Property

        Public Property PercentageOfTotalSalesYTD() As Decimal
            Get
                Return Me.percentageOfTotalSalesYTDField
            End Get
            Set
                Me.percentageOfTotalSalesYTDField = value
            End Set
        End Property

        Public Property AmountSoldYTD() As Decimal
            Get
                Return Me.amountSoldYTDField
            End Get
            Set
                Me.amountSoldYTDField = value
            End Set
        End Property

        ''' <summary>
        ''' Held as text, so several identifiers or an empty value pass through without
        ''' interpretation.
        ''' </summary>
        Public Property ASINInActiveListing() As String
            Get
                Return Me.aSINInActiveListingField
            End Get
            Set
                Me.aSINInActiveListingField = value
            End Set
        End Property

        ''' <summary>
        ''' The GroupOnGoods default-quantity trio is three independent fields. The quantity is kept
        ''' even when the enable flag is False.
        ''' </summary>
        Public Property GroupOnGoodsEnableDefaultQty() As Boolean
            Get
                Return Me.groupOnGoodsEnableDefaultQtyField
            End Get
            Set
                Me.groupOnGoodsEnableDefaultQtyField = value
            End Set
        End Property

        Public Property GroupOnGoodsDefaultQty() As Integer
            Get
                Return Me.groupOnGoodsDefaultQtyField
            End Get
            Set
                Me.groupOnGoodsDefaultQtyField = value
            End Set
        End Property

        Public Property GroupOnGoodsDefaultQtyUseDefault() As Boolean
            Get
                Return Me.groupOnGoodsDefaultQtyUseDefaultField
            End Get
            Set
                Me.groupOnGoodsDefaultQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' WishLocalizedPrice and WishLocalizedShipping are separate Decimals. A total such as
        ''' 12.50 plus 3.00 is never formed here, so callers add the two themselves.
        ''' </summary>
        Public Property WishLocalizedPrice() As Decimal
            Get
                Return Me.wishLocalizedPriceField
            End Get
            Set
                Me.wishLocalizedPriceField = value
            End Set
        End Property

        Public Property WishLocalizedShipping() As Decimal
            Get
                Return Me.wishLocalizedShippingField
            End Get
            Set
                Me.wishLocalizedShippingField = value
            End Set
        End Property

        Public Property TangaVideoURL() As String
            Get
                Return Me.tangaVideoURLField
            End Get
            Set
                Me.tangaVideoURLField = value
            End Set
        End Property

        Public Property TangaTags() As String
            Get
                Return Me.tangaTagsField
            End Get
            Set
                Me.tangaTagsField = value
            End Set
        End Property

        Public Property TangaGender() As String
            Get
                Return Me.tangaGenderField
            End Get
            Set
                Me.tangaGenderField = value
            End Set
        End Property

        ''' <summary>
        ''' The Wish localized UseDefault flags are declared apart from their amounts. Setting a
        ''' flag to True does not zero or replace the amount it sits beside.
        ''' </summary>
        Public Property WishLocalizedPriceUseDefault() As Boolean
            Get
                Return Me.wishLocalizedPriceUseDefaultField
            End Get
            Set
                Me.wishLocalizedPriceUseDefaultField = value
            End Set
        End Property

        Public Property WishLocalizedShippingUseDefault() As Boolean
            Get
                Return Me.wishLocalizedShippingUseDefaultField
            End Get
            Set
                Me.wishLocalizedShippingUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The pesticide marking properties form three sets (type, registration status,
        ''' certification number), matched only by the digit in each name. They are declared out of
        ''' numeric order, which changes nothing, and nothing keeps a set complete.
        ''' </summary>
        Public Property PesticideMarkingType1() As String
            Get
                Return Me.pesticideMarkingType1Field
            End Get
            Set
                Me.pesticideMarkingType1Field = value
            End Set
        End Property

        Public Property PesticideMarkingType3() As String
            Get
                Return Me.pesticideMarkingType3Field
            End Get
            Set
                Me.pesticideMarkingType3Field = value
            End Set
        End Property

        Public Property PesticideMarkingType2() As String
            Get
                Return Me.pesticideMarkingType2Field
            End Get
            Set
                Me.pesticideMarkingType2Field = value
            End Set
        End Property

        Public Property PesticideMarkingRegistrationStatus1() As String
            Get
                Return Me.pesticideMarkingRegistrationStatus1Field
            End Get
            Set
                Me.pesticideMarkingRegistrationStatus1Field = value
            End Set
        End Property

        Public Property PesticideMarkingRegistrationStatus2() As String
            Get
                Return Me.pesticideMarkingRegistrationStatus2Field
            End Get
            Set
                Me.pesticideMarkingRegistrationStatus2Field = value
            End Set
        End Property

        Public Property PesticideMarkingRegistrationStatus3() As String
            Get
                Return Me.pesticideMarkingRegistrationStatus3Field
            End Get
            Set
                Me.pesticideMarkingRegistrationStatus3Field = value
            End Set
        End Property

        Public Property PesticideMarkingCertificationNumber1() As String
            Get
                Return Me.pesticideMarkingCertificationNumber1Field
            End Get
            Set
                Me.pesticideMarkingCertificationNumber1Field = value
            End Set
        End Property

        Public Property PesticideMarkingCertificationNumber2() As String
            Get
                Return Me.pesticideMarkingCertificationNumber2Field
            End Get
            Set
                Me.pesticideMarkingCertificationNumber2Field = value
            End Set
        End Property

        Public Property PesticideMarkingCertificationNumber3() As String
            Get
                Return Me.pesticideMarkingCertificationNumber3Field
            End Get
            Set
                Me.pesticideMarkingCertificationNumber3Field = value
            End Set
        End Property

        ''' <summary>
        ''' Included and excluded destinations are two free strings. Nothing stops the same
        ''' destination from appearing in both.
        ''' </summary>
        Public Property GoogleExpressIncludedDestination() As String
            Get
                Return Me.googleExpressIncludedDestinationField
            End Get
            Set
                Me.googleExpressIncludedDestinationField = value
            End Set
        End Property

        Public Property GoogleExpressExcludedDestination() As String
            Get
                Return Me.googleExpressExcludedDestinationField
            End Get
            Set
                Me.googleExpressExcludedDestinationField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array reference itself, not a copy. Changing an element
        ''' through the returned array changes what this Product holds. The setter likewise keeps
        ''' the caller's array, so later edits by the caller show up here. Nothing and zero-length
        ''' arrays are both stored as given.
        ''' </summary>
        Public Property WalmartAPIPredefinedShippingTemplateID() As String()
            Get
                Return Me.walmartAPIPredefinedShippingTemplateIDField
            End Get
            Set
                Me.walmartAPIPredefinedShippingTemplateIDField = value
            End Set
        End Property

        ''' <summary>
        ''' This property follows the same sharing rule as WalmartAPIPredefinedShippingTemplateID:
        ''' reading and writing pass the array reference, so callers must copy it if they need an
        ''' independent snapshot.
        ''' </summary>
        Public Property WalmartAPIFulfillmentCenterID() As String()
            Get
                Return Me.walmartAPIFulfillmentCenterIDField
            End Get
            Set
                Me.walmartAPIFulfillmentCenterIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The brand ID is a string, so non-numeric identifiers are kept as written.
        ''' </summary>
        Public Property WishBrandID() As String
            Get
                Return Me.wishBrandIDField
            End Get
            Set
                Me.wishBrandIDField = value
            End Set
        End Property

        ''' <summary>
        ''' OnOrderQtyInContainer and EstimatedContainerArrivalDate are not linked. A quantity of 0
        ''' with an arrival date, or a quantity with no meaningful date, is accepted.
        ''' </summary>
        Public Property OnOrderQtyInContainer() As Integer
            Get
                Return Me.onOrderQtyInContainerField
            End Get
            Set
                Me.onOrderQtyInContainerField = value
            End Set
        End Property

        Public Property EstimatedContainerArrivalDate() As Date
            Get
                Return Me.estimatedContainerArrivalDateField
            End Get
            Set
                Me.estimatedContainerArrivalDateField = value
            End Set
        End Property

        ''' <summary>
        ''' All bullet points are held in one String, separate from ProductBullet6 to
        ''' ProductBullet10 further down. Writing this does not fill those.
        ''' </summary>
        Public Property NewEggDotComBulletPoints() As String
            Get
                Return Me.newEggDotComBulletPointsField
            End Get
            Set
                Me.newEggDotComBulletPointsField = value
            End Set
        End Property

        ''' <summary>
        ''' Despite the plural name, the warehouse IDs are one String, unlike the array-typed
        ''' Walmart ID properties. No splitting happens here.
        ''' </summary>
        Public Property WishWarehouseIds() As String
            Get
                Return Me.wishWarehouseIdsField
            End Get
            Set
                Me.wishWarehouseIdsField = value
            End Set
        End Property

        ''' <summary>
        ''' The aggregate quantity is stored, not summed by this accessor, so it reflects only what
        ''' was last assigned.
        ''' </summary>
        Public Property AggregatePhysicalQtyFBA() As Integer
            Get
                Return Me.aggregatePhysicalQtyFBAField
            End Get
            Set
                Me.aggregatePhysicalQtyFBAField = value
            End Set
        End Property

        ''' <summary>
        ''' The type name is spelled HouzzCalTitle20Comapliance and must be referenced exactly so.
        ''' The property stores any value of that type unchanged.
        ''' </summary>
        Public Property HouzzCalTitle20() As HouzzCalTitle20Comapliance
            Get
                Return Me.houzzCalTitle20Field
            End Get
            Set
                Me.houzzCalTitle20Field = value
            End Set
        End Property

        ''' <summary>
        ''' The commission rate is a Decimal with no fixed scale. Both 15 and 0.15 are accepted, so
        ''' producers and consumers must agree on one. The UseDefault flag that follows is a
        ''' separate field.
        ''' </summary>
        Public Property WalmartAPICommissionRate() As Decimal
            Get
                Return Me.walmartAPICommissionRateField
            End Get
            Set
                Me.walmartAPICommissionRateField = value
            End Set
        End Property

        Public Property WalmartAPICommissionRateUseDefault() As Boolean
            Get
                Return Me.walmartAPICommissionRateUseDefaultField
            End Get
            Set
                Me.walmartAPICommissionRateUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' The channel is free text, not restricted to any fixed list here.
        ''' </summary>
        Public Property GoogleExpressChannel() As String
            Get
                Return Me.googleExpressChannelField
            End Get
            Set
                Me.googleExpressChannelField = value
            End Set
        End Property

        ''' <summary>
        ''' This is a flag only. It does not alter any title value when set.
        ''' </summary>
        Public Property ReverbUseDefaultTitle() As Boolean
            Get
                Return Me.reverbUseDefaultTitleField
            End Get
            Set
                Me.reverbUseDefaultTitleField = value
            End Set
        End Property

        ''' <summary>
        ''' EtsyPropertyID and EtsyValueID are a pair of Long fields. Nothing requires both to be
        ''' set together or to refer to each other.
        ''' </summary>
        Public Property EtsyPropertyID() As Long
            Get
                Return Me.etsyPropertyIDField
            End Get
            Set
                Me.etsyPropertyIDField = value
            End Set
        End Property

        Public Property EtsyValueID() As Long
            Get
                Return Me.etsyValueIDField
            End Get
            Set
                Me.etsyValueIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The six AmazonFcc… compliance properties are independent strings. Contact fields are not
        ''' validated: an email is not checked for form, and a phone number kept as text preserves
        ''' leading zeros and a plus sign.
        ''' </summary>
        Public Property AmazonFccRadioFrequencyEmissionComplianceRegistrationStatus() As String
            Get
                Return Me.amazonFccRadioFrequencyEmissionComplianceRegistrationStatusField
            End Get
            Set
                Me.amazonFccRadioFrequencyEmissionComplianceRegistrationStatusField = value
            End Set
        End Property

        Public Property AmazonFccRadioFrequencyEmissionComplianceIdentificationNumber() As String
            Get
                Return Me.amazonFccRadioFrequencyEmissionComplianceIdentificationNumberField
            End Get
            Set
                Me.amazonFccRadioFrequencyEmissionComplianceIdentificationNumberField = value
            End Set
        End Property

        Public Property AmazonFccRadioFrequencyEmissionCompliancePointOfcontactName() As String
            Get
                Return Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactNameField
            End Get
            Set
                Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactNameField = value
            End Set
        End Property

        Public Property AmazonFccRadioFrequencyEmissionCompliancePointOfcontactAddress() As String
            Get
                Return Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactAddressField
            End Get
            Set
                Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactAddressField = value
            End Set
        End Property

        Public Property AmazonFccRadioFrequencyEmissionCompliancePointOfcontactEmail() As String
            Get
                Return Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactEmailField
            End Get
            Set
                Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactEmailField = value
            End Set
        End Property

        Public Property AmazonFccRadioFrequencyEmissionCompliancePointOfcontactPhone() As String
            Get
                Return Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactPhoneField
            End Get
            Set
                Me.amazonFccRadioFrequencyEmissionCompliancePointOfcontactPhoneField = value
            End Set
        End Property

        ''' <summary>
        ''' This timestamp is not updated when the QtySoldWFS counts change. Callers must set it
        ''' themselves for it to match the counts.
        ''' </summary>
        Public Property QtySoldWFSLastCalculatedOn() As Date
            Get
                Return Me.qtySoldWFSLastCalculatedOnField
            End Get
            Set
                Me.qtySoldWFSLastCalculatedOnField = value
            End Set
        End Property

        ''' <summary>
        ''' QtySoldWFS3 through QtySoldWFS365 and QtySoldWFSYTD are separate Integers keyed by the
        ''' number in the name. No ordering between windows is enforced: QtySoldWFS7 may be set
        ''' lower than QtySoldWFS3.
        ''' </summary>
        Public Property QtySoldWFS3() As Integer
            Get
                Return Me.qtySoldWFS3Field
            End Get
            Set
                Me.qtySoldWFS3Field = value
            End Set
        End Property

        Public Property QtySoldWFS7() As Integer
            Get
                Return Me.qtySoldWFS7Field
            End Get
            Set
                Me.qtySoldWFS7Field = value
            End Set
        End Property

        Public Property QtySoldWFS15() As Integer
            Get
                Return Me.qtySoldWFS15Field
            End Get
            Set
                Me.qtySoldWFS15Field = value
            End Set
        End Property

        Public Property QtySoldWFS30() As Integer
            Get
                Return Me.qtySoldWFS30Field
            End Get
            Set
                Me.qtySoldWFS30Field = value
            End Set
        End Property

        Public Property QtySoldWFS45() As Integer
            Get
                Return Me.qtySoldWFS45Field
            End Get
            Set
                Me.qtySoldWFS45Field = value
            End Set
        End Property

        Public Property QtySoldWFS60() As Integer
            Get
                Return Me.qtySoldWFS60Field
            End Get
            Set
                Me.qtySoldWFS60Field = value
            End Set
        End Property

        Public Property QtySoldWFS90() As Integer
            Get
                Return Me.qtySoldWFS90Field
            End Get
            Set
                Me.qtySoldWFS90Field = value
            End Set
        End Property

        Public Property QtySoldWFS120() As Integer
            Get
                Return Me.qtySoldWFS120Field
            End Get
            Set
                Me.qtySoldWFS120Field = value
            End Set
        End Property

        Public Property QtySoldWFS180() As Integer
            Get
                Return Me.qtySoldWFS180Field
            End Get
            Set
                Me.qtySoldWFS180Field = value
            End Set
        End Property

        Public Property QtySoldWFS365() As Integer
            Get
                Return Me.qtySoldWFS365Field
            End Get
            Set
                Me.qtySoldWFS365Field = value
            End Set
        End Property

        ''' <summary>
        ''' The year-to-date count stands apart from the numbered windows and is not compared with
        ''' QtySoldWFS365 or any other window.
        ''' </summary>
        Public Property QtySoldWFSYTD() As Integer
            Get
                Return Me.qtySoldWFSYTDField
            End Get
            Set
                Me.qtySoldWFSYTDField = value
            End Set
        End Property

        ''' <summary>
        ''' QtySoldInStockDaysWFS3 through QtySoldInStockDaysWFSYTD run parallel to the QtySoldWFS
        ''' series. Each pairs with the QtySoldWFS property of the same suffix by name only, since
        ''' neither property reads the other.
        ''' </summary>
        Public Property QtySoldInStockDaysWFS3() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS3Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS3Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS7() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS7Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS7Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS15() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS15Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS15Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS30() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS30Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS30Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS45() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS45Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS45Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS60() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS60Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS60Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS90() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS90Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS90Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS120() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS120Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS120Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS180() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS180Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS180Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFS365() As Integer
            Get
                Return Me.qtySoldInStockDaysWFS365Field
            End Get
            Set
                Me.qtySoldInStockDaysWFS365Field = value
            End Set
        End Property

        Public Property QtySoldInStockDaysWFSYTD() As Integer
            Get
                Return Me.qtySoldInStockDaysWFSYTDField
            End Get
            Set
                Me.qtySoldInStockDaysWFSYTDField = value
            End Set
        End Property

        ''' <summary>
        ''' The GoogleExpress max-quantity trio keeps Enabled, the cap and UseDefault independent. A
        ''' cap of 0 is stored like any other value.
        ''' </summary>
        Public Property GoogleExpressMaxQtyEnabled() As Boolean
            Get
                Return Me.googleExpressMaxQtyEnabledField
            End Get
            Set
                Me.googleExpressMaxQtyEnabledField = value
            End Set
        End Property

        Public Property GoogleExpressMaxQty() As Integer
            Get
                Return Me.googleExpressMaxQtyField
            End Get
            Set
                Me.googleExpressMaxQtyField = value
            End Set
        End Property

        Public Property GoogleExpressMaxQtyUseDefault() As Boolean
            Get
                Return Me.googleExpressMaxQtyUseDefaultField
            End Get
            Set
                Me.googleExpressMaxQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Like WalmartAPIFulfilledBy, this property has the same name as its type and stores any
        ''' value of that type as given.
        ''' </summary>
        Public Property WalmartAPIPriceDiscountOption() As WalmartAPIPriceDiscountOption
            Get
                Return Me.walmartAPIPriceDiscountOptionField
            End Get
            Set
                Me.walmartAPIPriceDiscountOptionField = value
            End Set
        End Property

        ''' <summary>
        ''' The Etsy and Reverb disconnect flags are separate fields from the Wayfair and Houzz
        ''' flags above. Setting one affects no other marketplace.
        ''' </summary>
        Public Property DisconnectFromInventoryEtsy() As Boolean
            Get
                Return Me.disconnectFromInventoryEtsyField
            End Get
            Set
                Me.disconnectFromInventoryEtsyField = value
            End Set
        End Property

        Public Property DisconnectFromInventoryReverb() As Boolean
            Get
                Return Me.disconnectFromInventoryReverbField
            End Get
            Set
                Me.disconnectFromInventoryReverbField = value
            End Set
        End Property

        ''' <summary>
        ''' BackmarketEnabled does not gate the other Backmarket properties. They can still be read
        ''' and written while it is False.
        ''' </summary>
        Public Property BackmarketEnabled() As Boolean
            Get
                Return Me.backmarketEnabledField
            End Get
            Set
                Me.backmarketEnabledField = value
            End Set
        End Property

        ''' <summary>
        ''' BackmarketProductID, BackmarketMerchantSKU, BackmarketListingID and BackmarketEAN are
        ''' strings. A code such as an EAN therefore keeps any leading zeros that a numeric type
        ''' would drop.
        ''' </summary>
        Public Property BackmarketProductID() As String
            Get
                Return Me.backmarketProductIDField
            End Get
            Set
                Me.backmarketProductIDField = value
            End Set
        End Property

        Public Property BackmarketMerchantSKU() As String
            Get
                Return Me.backmarketMerchantSKUField
            End Get
            Set
                Me.backmarketMerchantSKUField = value
            End Set
        End Property

        Public Property BackmarketTitle() As String
            Get
                Return Me.backmarketTitleField
            End Get
            Set
                Me.backmarketTitleField = value
            End Set
        End Property

        Public Property BackmarketCategory() As String
            Get
                Return Me.backmarketCategoryField
            End Get
            Set
                Me.backmarketCategoryField = value
            End Set
        End Property

        ''' <summary>
        ''' The safety quantity and its UseDefault flag are independent, and a negative safety
        ''' quantity is accepted.
        ''' </summary>
        Public Property BackmarketSafetyQty() As Integer
            Get
                Return Me.backmarketSafetyQtyField
            End Get
            Set
                Me.backmarketSafetyQtyField = value
            End Set
        End Property

        Public Property BackmarketSafetyQtyUseDefault() As Boolean
            Get
                Return Me.backmarketSafetyQtyUseDefaultField
            End Get
            Set
                Me.backmarketSafetyQtyUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' BackmarketPrice is a Decimal separate from BackMarketMinPrice further down, whose name
        ''' is capitalised differently and must be used as written. Nothing keeps the price at or
        ''' above the minimum, so a price of 8 with a minimum of 10 is stored.
        ''' </summary>
        Public Property BackmarketPrice() As Decimal
            Get
                Return Me.backmarketPriceField
            End Get
            Set
                Me.backmarketPriceField = value
            End Set
        End Property

        Public Property BackmarketPriceUseDefault() As Boolean
            Get
                Return Me.backmarketPriceUseDefaultField
            End Get
            Set
                Me.backmarketPriceUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' Condition is free text, so it is not limited to a fixed set of grades here.
        ''' </summary>
        Public Property BackmarketCondition() As String
            Get
                Return Me.backmarketConditionField
            End Get
            Set
                Me.backmarketConditionField = value
            End Set
        End Property

        ''' <summary>
        ''' The warranty length is a bare Integer with no unit attached in this class.
        ''' </summary>
        Public Property BackmarketWarrantyLength() As Integer
            Get
                Return Me.backmarketWarrantyLengthField
            End Get
            Set
                Me.backmarketWarrantyLengthField = value
            End Set
        End Property

        ''' <summary>
        ''' In the Backmarket max-quantity trio, the cap survives when Enabled is switched off.
        ''' </summary>
        Public Property BackmarketMaxQtyEnabled() As Boolean
            Get
                Return Me.backmarketMaxQtyEnabledField
            End Get
            Set
                Me.backmarketMaxQtyEnabledField = value
            End Set
        End Property

        Public Property BackmarketMaxQty() As Integer
            Get
                Return Me.backmarketMaxQtyField
            End Get
            Set
                Me.backmarketMaxQtyField = value
            End Set
        End Property

        Public Property BackmarketMaxQtyUseDefault() As Boolean
            Get
                Return Me.backmarketMaxQtyUseDefaultField
            End Get
            Set
                Me.backmarketMaxQtyUseDefaultField = value
            End Set
        End Property

        Public Property BackmarketListingID() As String
            Get
                Return Me.backmarketListingIDField
            End Get
            Set
                Me.backmarketListingIDField = value
            End Set
        End Property

        Public Property BackmarketEAN() As String
            Get
                Return Me.backmarketEANField
            End Get
            Set
                Me.backmarketEANField = value
            End Set
        End Property

        ''' <summary>
        ''' A free-text note; no length or content rule applies.
        ''' </summary>
        Public Property InternalFBAPrepNote() As String
            Get
                Return Me.internalFBAPrepNoteField
            End Get
            Set
                Me.internalFBAPrepNoteField = value
            End Set
        End Property

        ''' <summary>
        ''' The lowercase e in the eBayVATPercent names is part of the identifier. The percentage is
        ''' a Decimal with no fixed scale, and eBayVATPercentUseDefault does not replace it when
        ''' read.
        ''' </summary>
        Public Property eBayVATPercent() As Decimal
            Get
                Return Me.eBayVATPercentField
            End Get
            Set
                Me.eBayVATPercentField = value
            End Set
        End Property

        Public Property eBayVATPercentUseDefault() As Boolean
            Get
                Return Me.eBayVATPercentUseDefaultField
            End Get
            Set
                Me.eBayVATPercentUseDefaultField = value
            End Set
        End Property

        ''' <summary>
        ''' IsDigitalProduct and IsMeltableProduct are independent, so both True is an accepted
        ''' combination.
        ''' </summary>
        Public Property IsDigitalProduct() As Boolean
            Get
                Return Me.isDigitalProductField
            End Get
            Set
                Me.isDigitalProductField = value
            End Set
        End Property

        Public Property IsMeltableProduct() As Boolean
            Get
                Return Me.isMeltableProductField
            End Get
            Set
                Me.isMeltableProductField = value
            End Set
        End Property

        ''' <summary>
        ''' ProductBullet6 to ProductBullet10 are separate strings with no gap rule. ProductBullet8
        ''' can hold text while ProductBullet7 is Nothing.
        ''' </summary>
        Public Property ProductBullet6() As String
            Get
                Return Me.productBullet6Field
            End Get
            Set
                Me.productBullet6Field = value
            End Set
        End Property

        Public Property ProductBullet7() As String
            Get
                Return Me.productBullet7Field
            End Get
            Set
                Me.productBullet7Field = value
            End Set
        End Property

        Public Property ProductBullet8() As String
            Get
                Return Me.productBullet8Field
            End Get
            Set
                Me.productBullet8Field = value
            End Set
        End Property

        Public Property ProductBullet9() As String
            Get
                Return Me.productBullet9Field
            End Get
            Set
                Me.productBullet9Field = value
            End Set
        End Property

        Public Property ProductBullet10() As String
            Get
                Return Me.productBullet10Field
            End Get
            Set
                Me.productBullet10Field = value
            End Set
        End Property

        ''' <summary>
        ''' The auto-repricing flag and BackMarketMinPrice are stored apart. Turning repricing off
        ''' keeps the minimum price.
        ''' </summary>
        Public Property BackMarketEnableAutoRepricing() As Boolean
            Get
                Return Me.backMarketEnableAutoRepricingField
            End Get
            Set
                Me.backMarketEnableAutoRepricingField = value
            End Set
        End Property

        Public Property BackMarketMinPrice() As Decimal
            Get
                Return Me.backMarketMinPriceField
            End Get
            Set
                Me.backMarketMinPriceField = value
            End Set
        End Property

        ''' <summary>
        ''' The category ID is a 64-bit Long, so IDs beyond the Integer limit are kept without loss.
        ''' </summary>
        Public Property LightSpeedPOSCategoryID() As Long
            Get
                Return Me.lightSpeedPOSCategoryIDField
            End Get
            Set
                Me.lightSpeedPOSCategoryIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The search keywords are one string, separate from WebsiteProductKeywords.
        ''' </summary>
        Public Property SearchKeywordsForWebsite() As String
            Get
                Return Me.searchKeywordsForWebsiteField
            End Get
            Set
                Me.searchKeywordsForWebsiteField = value
            End Set
        End Property

        ''' <summary>
        ''' WalmartAPIEnableRepricerStrategy, WalmartAPIRepricerStrategyID and
        ''' WalmartAPIRepricerStrategyMinPrice are three independent fields. Disabling the strategy
        ''' leaves the ID and minimum price as they were.
        ''' </summary>
        Public Property WalmartAPIEnableRepricerStrategy() As Boolean
            Get
                Return Me.walmartAPIEnableRepricerStrategyField
            End Get
            Set
                Me.walmartAPIEnableRepricerStrategyField = value
            End Set
        End Property

        ''' <summary>
        ''' The strategy ID is a Long, and 0 is stored like any other ID, so no "no strategy" value
        ''' is enforced here.
        ''' </summary>
        Public Property WalmartAPIRepricerStrategyID() As Long
            Get
                Return Me.walmartAPIRepricerStrategyIDField
            End Get
            Set
                Me.walmartAPIRepricerStrategyIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The minimum price is an exact Decimal. Zero or negative minimums are accepted, and no
        ''' comparison with any other price is made by this accessor.
        ''' </summary>
        Public Property WalmartAPIRepricerStrategyMinPrice() As Decimal
            Get
                Return Me.walmartAPIRepricerStrategyMinPriceField
            End Get
            Set
                Me.walmartAPIRepricerStrategyMinPriceField = value
            End Set
        End Property
    End Class
End Namespace
