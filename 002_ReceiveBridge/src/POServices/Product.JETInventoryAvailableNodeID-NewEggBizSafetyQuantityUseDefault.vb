Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class Product
        Inherits Object
        
        ''' <summary>
        ''' No setter here validates, trims or converts anything. Each one stores exactly the value
        ''' it is given, including Nothing for strings.
        ''' </summary>
        Public Property JETInventoryAvailableNodeID() As String
            Get
                ' The getter returns the stored reference with no fallback, so
                ' JETInventoryAvailableNodeID reads Nothing until it is assigned. Calling .Length
                ' on that result throws NullReferenceException, while VB's Len() returns 0 for it.
                Return Me.jETInventoryAvailableNodeIDField
            End Get
            Set
                ' Strings are immutable, so keeping the caller's reference here cannot be
                ' disturbed later. A caller that reassigns its own variable afterwards leaves this
                ' field holding the old text until this setter runs again.
                Me.jETInventoryAvailableNodeIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Under VB rules a Boolean converts to -1, not 1. CInt(JETEnabled) gives -1 for True and 0
        ''' for False, so code that writes this flag into a numeric column or sums such flags must
        ''' convert explicitly to get 1.
        ''' </summary>
        Public Property JETEnabled() As Boolean
            Get
                Return Me.jETEnabledField
            End Get
            Set
                Me.jETEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps whatever casing it is given. Under VB's default Option Compare Binary,
        ''' "sku1" and "SKU1" are unequal, so a caller matching SKUs with = is case-sensitive unless
        ''' it normalizes them itself.
        ''' </summary>
        Public Property JETMerchantSKU() As String
            Get
                Return Me.jETMerchantSKUField
            End Get
            Set
                Me.jETMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Long, the only 64-bit member here. It holds category IDs above 2,147,483,647,
        ''' which would overflow if this property were narrowed to Integer.
        ''' </summary>
        Public Property JETCategoryID() As Long
            Get
                ' Reading JETCategoryID into an Integer is a narrowing conversion. A stored
                ' 3,000,000,000 throws OverflowException under default overflow checking, and
                ' Option Strict On refuses the implicit assignment at compile time.
                Return Me.jETCategoryIDField
            End Get
            Set
                ' The setter takes any Long with no range check, so 0 and negative values such as
                ' -1 are stored and read back exactly as given.
                Me.jETCategoryIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' JETProductTaxCode is a separate String from TaxClassWebSite further down. Neither setter
        ''' copies into the other, so a product can carry two different tax codes at once.
        ''' </summary>
        Public Property JETProductTaxCode() As String
            Get
                Return Me.jETProductTaxCodeField
            End Get
            Set
                Me.jETProductTaxCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps the scale it was given. 19.90D and 19.9D compare equal, yet ToString
        ''' renders "19.90" and "19.9", and the getter returns whichever scale was stored.
        ''' </summary>
        Public Property JETPrice() As Decimal
            Get
                Return Me.jETPriceField
            End Get
            Set
                Me.jETPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The price and its UseDefault flag are separate fields. Setting JETPrice does not touch
        ''' this flag, and setting this flag does not touch JETPrice, so a caller changing one has
        ''' to set the other itself.
        ''' </summary>
        Public Property JETPriceUseDefault() As Boolean
            Get
                ' Reading both members gives back exactly what was stored, for example JETPrice
                ' 49.99 with this flag True. Any choice between the explicit price and a default
                ' is made by the code that reads them, not by this getter.
                Return Me.jETPriceUseDefaultField
            End Get
            Set
                Me.jETPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer with no lower bound applied here, so a negative safety quantity is
        ''' stored and sent as given.
        ''' </summary>
        Public Property JETSafetyQty() As Integer
            Get
                ' The Integer range is -2,147,483,648 to 2,147,483,647. Computing JETSafetyQty + 1
                ' when the field holds the maximum throws OverflowException under default checking
                ' rather than wrapping to a negative number.
                Return Me.jETSafetyQtyField
            End Get
            Set
                Me.jETSafetyQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is independent of JETSafetyQty in the same way JETPriceUseDefault is
        ''' independent of JETPrice.
        ''' </summary>
        Public Property JETSafetyQtyUseDefault() As Boolean
            Get
                Return Me.jETSafetyQtyUseDefaultField
            End Get
            Set
                Me.jETSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal arithmetic on these prices is exact in base ten. 10.00 minus 9.99 gives 0.01,
        ''' whereas the same subtraction in Double yields a value slightly off 0.01. Nothing in this
        ''' class rounds the stored amount.
        ''' </summary>
        Public Property SearsVendorPrice() As Decimal
            Get
                Return Me.searsVendorPriceField
            End Get
            Set
                Me.searsVendorPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the same pairing as JETPriceUseDefault. Nothing in this class links this flag to
        ''' SearsVendorPrice.
        ''' </summary>
        Public Property SearsVendorPriceUseDefault() As Boolean
            Get
                Return Me.searsVendorPriceUseDefaultField
            End Get
            Set
                Me.searsVendorPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An unassigned Integer field reads 0, and this getter cannot tell that apart from an
        ''' explicit 0. Nothing in this class records whether SearsVendorSafetyQty was ever set.
        ''' </summary>
        Public Property SearsVendorSafetyQty() As Integer
            Get
                Return Me.searsVendorSafetyQtyField
            End Get
            Set
                Me.searsVendorSafetyQtyField = value
            End Set
        End Property
        
        Public Property SearsVendorSafetyQtyUseDefault() As Boolean
            Get
                Return Me.searsVendorSafetyQtyUseDefaultField
            End Get
            Set
                Me.searsVendorSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each channel's SKU lives in its own field, and each setter writes only that one field.
        ''' Assigning JETMerchantSKU never fills SearsVendorMerchantSKU, so a product listed on two
        ''' channels needs both set by the caller.
        ''' </summary>
        Public Property SearsVendorMerchantSKU() As String
            Get
                Return Me.searsVendorMerchantSKUField
            End Get
            Set
                Me.searsVendorMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this flag does not check or clear the channel's SKU, price or safety quantity.
        ''' Each of those is sent with whatever value it holds.
        ''' </summary>
        Public Property SearsVendorEnabled() As Boolean
            Get
                Return Me.searsVendorEnabledField
            End Get
            Set
                ' The setter writes one field and nothing else. Switching SearsVendorEnabled from
                ' True to False and back leaves SearsVendorMerchantSKU, SearsVendorPrice and
                ' SearsVendorSafetyQty exactly as they were before the toggle.
                Me.searsVendorEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ElevenMainMerchantSKU reads Nothing until it is assigned. Nothing here falls back to
        ''' another channel's SKU when it is Nothing.
        ''' </summary>
        Public Property ElevenMainMerchantSKU() As String
            Get
                Return Me.elevenMainMerchantSKUField
            End Get
            Set
                Me.elevenMainMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An unassigned Boolean field reads False. A Product whose ElevenMainEnabled was never set
        ''' therefore reports the channel as disabled, with no separate unknown state.
        ''' </summary>
        Public Property ElevenMainEnabled() As Boolean
            Get
                Return Me.elevenMainEnabledField
            End Get
            Set
                Me.elevenMainEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is declared before ElevenMainPrice but is otherwise the same independent
        ''' pairing as the other UseDefault flags.
        ''' </summary>
        Public Property ElevenMainPriceUseDefault() As Boolean
            Get
                Return Me.elevenMainPriceUseDefaultField
            End Get
            Set
                Me.elevenMainPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter performs no sign check, so -5.00 assigned to ElevenMainPrice is stored and
        ''' returned as -5.00.
        ''' </summary>
        Public Property ElevenMainPrice() As Decimal
            Get
                Return Me.elevenMainPriceField
            End Get
            Set
                Me.elevenMainPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ElevenMainSafetyQty and ElevenMainSafetyQtyUseDefault are read and written separately. A
        ''' reader that honours the flag must read both, because neither getter consults the other.
        ''' </summary>
        Public Property ElevenMainSafetyQty() As Integer
            Get
                Return Me.elevenMainSafetyQtyField
            End Get
            Set
                Me.elevenMainSafetyQtyField = value
            End Set
        End Property
        
        Public Property ElevenMainSafetyQtyUseDefault() As Boolean
            Get
                Return Me.elevenMainSafetyQtyUseDefaultField
            End Get
            Set
                Me.elevenMainSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Two Product objects given the same string share one immutable instance, so neither can
        ''' change the other's QBClass. Replacing it on one object affects only that object.
        ''' </summary>
        Public Property QBClass() As String
            Get
                Return Me.qBClassField
            End Get
            Set
                Me.qBClassField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The four Material slots are separate fields, and nothing moves values between them.
        ''' Setting Material3 while Material1 and Material2 are Nothing leaves those two as Nothing,
        ''' so readers cannot assume filled slots start at Material1.
        ''' </summary>
        Public Property Material1() As String
            Get
                Return Me.material1Field
            End Get
            Set
                Me.material1Field = value
            End Set
        End Property
        
        Public Property Material2() As String
            Get
                Return Me.material2Field
            End Get
            Set
                Me.material2Field = value
            End Set
        End Property
        
        Public Property Material3() As String
            Get
                Return Me.material3Field
            End Get
            Set
                Me.material3Field = value
            End Set
        End Property
        
        Public Property Material4() As String
            Get
                Return Me.material4Field
            End Get
            Set
                Me.material4Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The nine counters cover windows from 3 to 180, and each one is set on its own. Nothing
        ''' here keeps a shorter window's count at or below a longer one's, or a count within its
        ''' window. For example, 40 stored in TotalInStockDays30 is sent as 40.
        ''' </summary>
        Public Property TotalInStockDays3() As Integer
            Get
                Return Me.totalInStockDays3Field
            End Get
            Set
                ' Negative counts are accepted too: -2 assigned to TotalInStockDays3 is stored and
                ' returned as -2.
                Me.totalInStockDays3Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays7() As Integer
            Get
                Return Me.totalInStockDays7Field
            End Get
            Set
                Me.totalInStockDays7Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays15() As Integer
            Get
                Return Me.totalInStockDays15Field
            End Get
            Set
                Me.totalInStockDays15Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' A caller turning this count into a share of the window needs / rather than \, because
        ''' Integer division truncates. 25 \ 30 is 0, while 25 / 30 is about 0.833 as a Double.
        ''' </summary>
        Public Property TotalInStockDays30() As Integer
            Get
                Return Me.totalInStockDays30Field
            End Get
            Set
                Me.totalInStockDays30Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays45() As Integer
            Get
                Return Me.totalInStockDays45Field
            End Get
            Set
                Me.totalInStockDays45Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays60() As Integer
            Get
                Return Me.totalInStockDays60Field
            End Get
            Set
                Me.totalInStockDays60Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays90() As Integer
            Get
                Return Me.totalInStockDays90Field
            End Get
            Set
                Me.totalInStockDays90Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays120() As Integer
            Get
                Return Me.totalInStockDays120Field
            End Get
            Set
                Me.totalInStockDays120Field = value
            End Set
        End Property
        
        Public Property TotalInStockDays180() As Integer
            Get
                Return Me.totalInStockDays180Field
            End Get
            Set
                Me.totalInStockDays180Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' These counters run parallel to the TotalInStockDays set above, with the same windows.
        ''' The two sets are stored independently, and neither is derived from the other.
        ''' </summary>
        Public Property TotalInStockDaysFBA3() As Integer
            Get
                Return Me.totalInStockDaysFBA3Field
            End Get
            Set
                ' The FBA and non-FBA counters for one window are not summed anywhere here.
                ' TotalInStockDaysFBA3 set to 2 and TotalInStockDays3 set to 3 read back as 2 and
                ' 3, and any combined figure is the caller's to compute.
                Me.totalInStockDaysFBA3Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA7() As Integer
            Get
                Return Me.totalInStockDaysFBA7Field
            End Get
            Set
                Me.totalInStockDaysFBA7Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA15() As Integer
            Get
                Return Me.totalInStockDaysFBA15Field
            End Get
            Set
                Me.totalInStockDaysFBA15Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA30() As Integer
            Get
                Return Me.totalInStockDaysFBA30Field
            End Get
            Set
                Me.totalInStockDaysFBA30Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA45() As Integer
            Get
                Return Me.totalInStockDaysFBA45Field
            End Get
            Set
                Me.totalInStockDaysFBA45Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA60() As Integer
            Get
                Return Me.totalInStockDaysFBA60Field
            End Get
            Set
                Me.totalInStockDaysFBA60Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA90() As Integer
            Get
                Return Me.totalInStockDaysFBA90Field
            End Get
            Set
                Me.totalInStockDaysFBA90Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA120() As Integer
            Get
                Return Me.totalInStockDaysFBA120Field
            End Get
            Set
                Me.totalInStockDaysFBA120Field = value
            End Set
        End Property
        
        Public Property TotalInStockDaysFBA180() As Integer
            Get
                Return Me.totalInStockDaysFBA180Field
            End Get
            Set
                Me.totalInStockDaysFBA180Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The UseDefault flag is declared before UnbeatablePrice and is independent of it. Setting
        ''' the price leaves this flag unchanged.
        ''' </summary>
        Public Property UnbeatablePriceUseDefault() As Boolean
            Get
                Return Me.unbeatablePriceUseDefaultField
            End Get
            Set
                Me.unbeatablePriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal operations on UnbeatablePrice throw OverflowException once a result passes about
        ''' 7.9 × 10^28, rather than losing digits. Products of price and quantity therefore stay
        ''' exact within that range.
        ''' </summary>
        Public Property UnbeatablePrice() As Decimal
            Get
                Return Me.unbeatablePriceField
            End Get
            Set
                Me.unbeatablePriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enabling this channel does not check DrugStoresMerchantSKU, DrugStoresPrice or
        ''' DrugStoresSafetyQty. A channel enabled with none of them set sends Nothing, 0 and 0.
        ''' </summary>
        Public Property DrugStoresEnabled() As Boolean
            Get
                Return Me.drugStoresEnabledField
            End Get
            Set
                Me.drugStoresEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DrugStoresPrice and DrugStoresPriceUseDefault use the same separate price-and-flag
        ''' layout. The getter returns 0 for a price that was never assigned, and this class does
        ''' not mark it as missing.
        ''' </summary>
        Public Property DrugStoresPrice() As Decimal
            Get
                Return Me.drugStoresPriceField
            End Get
            Set
                Me.drugStoresPriceField = value
            End Set
        End Property
        
        Public Property DrugStoresPriceUseDefault() As Boolean
            Get
                Return Me.drugStoresPriceUseDefaultField
            End Get
            Set
                Me.drugStoresPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property DrugStoresSafetyQty() As Integer
            Get
                Return Me.drugStoresSafetyQtyField
            End Get
            Set
                Me.drugStoresSafetyQtyField = value
            End Set
        End Property
        
        Public Property DrugStoresSafetyQtyUseDefault() As Boolean
            Get
                Return Me.drugStoresSafetyQtyUseDefaultField
            End Get
            Set
                Me.drugStoresSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property DrugStoresMerchantSKU() As String
            Get
                Return Me.drugStoresMerchantSKUField
            End Get
            Set
                Me.drugStoresMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GroupOnGoodsRequire3rdPartyBilling is independent of GroupOnGoodsEnabled, which is
        ''' declared much further down. Neither setter reads the other, so billing can read True for
        ''' a channel that reads disabled.
        ''' </summary>
        Public Property GroupOnGoodsRequire3rdPartyBilling() As Boolean
            Get
                Return Me.groupOnGoodsRequire3rdPartyBillingField
            End Get
            Set
                Me.groupOnGoodsRequire3rdPartyBillingField = value
            End Set
        End Property
        
        Public Property GroupOnGoodsSafetyQty() As Integer
            Get
                Return Me.groupOnGoodsSafetyQtyField
            End Get
            Set
                Me.groupOnGoodsSafetyQtyField = value
            End Set
        End Property
        
        Public Property GroupOnGoodsSafetyQtyUseDefault() As Boolean
            Get
                Return Me.groupOnGoodsSafetyQtyUseDefaultField
            End Get
            Set
                Me.groupOnGoodsSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BestBuyPrice and BestBuyMerchantSKU are separate members far apart in the class. Setting
        ''' the price does not require or fill the SKU, which stays Nothing until it is assigned.
        ''' </summary>
        Public Property BestBuyPrice() As Decimal
            Get
                Return Me.bestBuyPriceField
            End Get
            Set
                Me.bestBuyPriceField = value
            End Set
        End Property
        
        Public Property BestBuyPriceUseDefault() As Boolean
            Get
                Return Me.bestBuyPriceUseDefaultField
            End Get
            Set
                Me.bestBuyPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the expedited and express costs, BestBuyShippingStandard has no matching Enabled
        ''' flag in this class. Its Decimal value, 0 when unassigned, is the only state it carries.
        ''' </summary>
        Public Property BestBuyShippingStandard() As Decimal
            Get
                Return Me.bestBuyShippingStandardField
            End Get
            Set
                Me.bestBuyShippingStandardField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing orders the three BestBuy shipping costs. Express at 5.00 below expedited at
        ''' 8.00, or expedited below standard, is stored as given.
        ''' </summary>
        Public Property BestBuyShippingExpedited() As Decimal
            Get
                Return Me.bestBuyShippingExpeditedField
            End Get
            Set
                Me.bestBuyShippingExpeditedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The expedited cost is still sent when this flag is False. The flag does not zero or hide
        ''' BestBuyShippingExpedited.
        ''' </summary>
        Public Property BestBuyShippingExpeditedEnabled() As Boolean
            Get
                Return Me.bestBuyShippingExpeditedEnabledField
            End Get
            Set
                Me.bestBuyShippingExpeditedEnabledField = value
            End Set
        End Property
        
        Public Property BestBuyShippingExpress() As Decimal
            Get
                Return Me.bestBuyShippingExpressField
            End Get
            Set
                Me.bestBuyShippingExpressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The express cost is still sent when this flag is False, just as with the expedited flag
        ''' above.
        ''' </summary>
        Public Property BestBuyShippingExpressEnabled() As Boolean
            Get
                Return Me.bestBuyShippingExpressEnabledField
            End Get
            Set
                Me.bestBuyShippingExpressEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OnBackOrder is an Integer rather than a Boolean, so it can hold counts. A caller testing
        ''' it with CBool gets True for any nonzero value, including negatives such as -1.
        ''' </summary>
        Public Property OnBackOrder() As Integer
            Get
                Return Me.onBackOrderField
            End Get
            Set
                Me.onBackOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BDC_Exists and BDC_ScrappedTitle are independent. With the flag False, the
        ''' BDC_ScrappedTitle getter still returns whatever title was stored.
        ''' </summary>
        Public Property BDC_Exists() As Boolean
            Get
                Return Me.bDC_ExistsField
            End Get
            Set
                Me.bDC_ExistsField = value
            End Set
        End Property
        
        Public Property BDC_ScrappedTitle() As String
            Get
                Return Me.bDC_ScrappedTitleField
            End Get
            Set
                Me.bDC_ScrappedTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShipByTruckForced is a plain stored flag. It is not computed from any shipping cost or
        ''' quantity in this class.
        ''' </summary>
        Public Property ShipByTruckForced() As Boolean
            Get
                Return Me.shipByTruckForcedField
            End Get
            Set
                Me.shipByTruckForcedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date is a value type, so a product with no last in-stock date carries Date.MinValue and
        ''' is serialized as 0001-01-01T00:00:00.
        ''' </summary>
        Public Property LastInStockDate() As Date
            Get
                Return Me.lastInStockDateField
            End Get
            Set
                ' The setter copies the whole Date, its Kind included, so a value from Date.Now
                ' stays Local and one from Date.UtcNow stays Utc. The = and < operators between
                ' two Dates compare ticks and ignore Kind.
                Me.lastInStockDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BinBaseQty, BinRefillDays and BinRefillQty are three unrelated Integers here. None is
        ''' checked against the others, and each reads 0 until it is assigned.
        ''' </summary>
        Public Property BinBaseQty() As Integer
            Get
                Return Me.binBaseQtyField
            End Get
            Set
                Me.binBaseQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BinRefillDays may be 0, so a caller dividing by it must guard against that. Integer \ 0
        ''' throws DivideByZeroException, while / converts to Double and returns Infinity for a
        ''' positive numerator.
        ''' </summary>
        Public Property BinRefillDays() As Integer
            Get
                Return Me.binRefillDaysField
            End Get
            Set
                Me.binRefillDaysField = value
            End Set
        End Property
        
        Public Property BinRefillQty() As Integer
            Get
                Return Me.binRefillQtyField
            End Get
            Set
                Me.binRefillQtyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cost and co-op fee are kept apart, and no total is stored. GroupOnGoodsCost 12.50 and
        ''' GroupOnGoodsCoOpFee 1.25 read back as those two figures, and any combined amount of
        ''' 13.75 is computed by the caller.
        ''' </summary>
        Public Property GroupOnGoodsCost() As Decimal
            Get
                Return Me.groupOnGoodsCostField
            End Get
            Set
                Me.groupOnGoodsCostField = value
            End Set
        End Property
        
        Public Property GroupOnGoodsCoOpFee() As Decimal
            Get
                Return Me.groupOnGoodsCoOpFeeField
            End Get
            Set
                Me.groupOnGoodsCoOpFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The start and end dates are stored independently. Nothing here keeps the start at or
        ''' before the end, and either one can be Date.MinValue.
        ''' </summary>
        Public Property GroupOnGoodsCoOpFee_StartDate() As Date
            Get
                Return Me.groupOnGoodsCoOpFee_StartDateField
            End Get
            Set
                Me.groupOnGoodsCoOpFee_StartDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name follows this property name exactly, so the spelling "EndtDate" must
        ''' stay as it is, or the value will no longer match the service's element.
        ''' </summary>
        Public Property GroupOnGoodsCoOpFee_EndtDate() As Date
            Get
                ' An unset end date reads Date.MinValue, which is earlier than any set start. A
                ' check such as start <= end therefore fails for a fee whose start is set and
                ' whose end never was.
                Return Me.groupOnGoodsCoOpFee_EndtDateField
            End Get
            Set
                Me.groupOnGoodsCoOpFee_EndtDateField = value
            End Set
        End Property
        
        Public Property AppEagleProfileIDAmazon() As String
            Get
                Return Me.appEagleProfileIDAmazonField
            End Get
            Set
                Me.appEagleProfileIDAmazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is independent of AppEagleProfileIDAmazon. A profile ID is still sent when the
        ''' flag is True.
        ''' </summary>
        Public Property AppEagleProfileIDUseDefaultAmazon() As Boolean
            Get
                Return Me.appEagleProfileIDUseDefaultAmazonField
            End Get
            Set
                Me.appEagleProfileIDUseDefaultAmazonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AppEagleProfileIDAmazon, AppEagleProfileIDEBay, AppEagleProfileIDBDC and
        ''' AppEagleProfileIDWalmartAPI each have their own String and flag. Nothing copies one ID
        ''' into another, so an unassigned AppEagleProfileIDEBay reads Nothing even when
        ''' AppEagleProfileIDAmazon is set.
        ''' </summary>
        Public Property AppEagleProfileIDEBay() As String
            Get
                Return Me.appEagleProfileIDEBayField
            End Get
            Set
                Me.appEagleProfileIDEBayField = value
            End Set
        End Property
        
        Public Property AppEagleProfileIDUseDefaultEBay() As Boolean
            Get
                Return Me.appEagleProfileIDUseDefaultEBayField
            End Get
            Set
                Me.appEagleProfileIDUseDefaultEBayField = value
            End Set
        End Property
        
        Public Property AppEagleProfileIDBDC() As String
            Get
                Return Me.appEagleProfileIDBDCField
            End Get
            Set
                Me.appEagleProfileIDBDCField = value
            End Set
        End Property
        
        Public Property AppEagleProfileIDUseDefaultBDC() As Boolean
            Get
                Return Me.appEagleProfileIDUseDefaultBDCField
            End Get
            Set
                Me.appEagleProfileIDUseDefaultBDCField = value
            End Set
        End Property
        
        Public Property AppEagleProfileIDWalmartAPI() As String
            Get
                Return Me.appEagleProfileIDWalmartAPIField
            End Get
            Set
                Me.appEagleProfileIDWalmartAPIField = value
            End Set
        End Property
        
        Public Property AppEagleProfileIDUseDefaultWalmartAPI() As Boolean
            Get
                Return Me.appEagleProfileIDUseDefaultWalmartAPIField
            End Get
            Set
                Me.appEagleProfileIDUseDefaultWalmartAPIField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OneStopPlus_Color_Image_URL is held as a plain String, not a Uri, so no parsing happens
        ''' and malformed text is accepted and returned unchanged. OneStopPlus_Swatch_Image_URL
        ''' further down is stored separately.
        ''' </summary>
        Public Property OneStopPlus_Color_Image_URL() As String
            Get
                Return Me.oneStopPlus_Color_Image_URLField
            End Get
            Set
                Me.oneStopPlus_Color_Image_URLField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ten Boolean properties start with Enhancement, and each writes only its own field.
        ''' Turning Enhancement_ValuePack on neither implies nor clears Enhancement_Bold,
        ''' Enhancement_Border or any of the others.
        ''' </summary>
        Public Property Enhancement_ValuePack() As Boolean
            Get
                Return Me.enhancement_ValuePackField
            End Get
            Set
                Me.enhancement_ValuePackField = value
            End Set
        End Property
        
        Public Property Enhancement_GalleryPlus() As Boolean
            Get
                Return Me.enhancement_GalleryPlusField
            End Get
            Set
                Me.enhancement_GalleryPlusField = value
            End Set
        End Property
        
        Public Property Enhancement_Bold() As Boolean
            Get
                Return Me.enhancement_BoldField
            End Get
            Set
                Me.enhancement_BoldField = value
            End Set
        End Property
        
        Public Property Enhancement_Border() As Boolean
            Get
                Return Me.enhancement_BorderField
            End Get
            Set
                Me.enhancement_BorderField = value
            End Set
        End Property
        
        Public Property Enhancement_Highlight() As Boolean
            Get
                Return Me.enhancement_HighlightField
            End Get
            Set
                Me.enhancement_HighlightField = value
            End Set
        End Property
        
        Public Property Enhancement_HomePage() As Boolean
            Get
                Return Me.enhancement_HomePageField
            End Get
            Set
                Me.enhancement_HomePageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EnhancementShipToRecipient, EnhancementExpressShipping and EnhancementGiftWrap drop the
        ''' underscore used by Enhancement_Bold and the rest. Under XmlSerializer's default mapping
        ''' an element name equals the property name, so renaming either form changes the element it
        ''' maps to.
        ''' </summary>
        Public Property EnhancementShipToRecipient() As Boolean
            Get
                Return Me.enhancementShipToRecipientField
            End Get
            Set
                Me.enhancementShipToRecipientField = value
            End Set
        End Property
        
        Public Property EnhancementExpressShipping() As Boolean
            Get
                Return Me.enhancementExpressShippingField
            End Get
            Set
                Me.enhancementExpressShippingField = value
            End Set
        End Property
        
        Public Property EnhancementGiftWrap() As Boolean
            Get
                Return Me.enhancementGiftWrapField
            End Get
            Set
                Me.enhancementGiftWrapField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag and Enhancement_FeaturedFirstDuration are set separately. A duration is sent
        ''' even when this flag is False.
        ''' </summary>
        Public Property Enhancement_FeaturedFirst() As Boolean
            Get
                Return Me.enhancement_FeaturedFirstField
            End Get
            Set
                Me.enhancement_FeaturedFirstField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer with no range applied here. It is sent as 0 unless set.
        ''' </summary>
        Public Property Enhancement_FeaturedFirstDuration() As Integer
            Get
                Return Me.enhancement_FeaturedFirstDurationField
            End Get
            Set
                Me.enhancement_FeaturedFirstDurationField = value
            End Set
        End Property
        
        Public Property MagentoMerchantSKU() As String
            Get
                Return Me.magentoMerchantSKUField
            End Get
            Set
                Me.magentoMerchantSKUField = value
            End Set
        End Property
        
        Public Property TaxClassWebSite() As String
            Get
                Return Me.taxClassWebSiteField
            End Get
            Set
                Me.taxClassWebSiteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three PriceFall shipping costs are separate from ShippingCost_2Day,
        ''' ShippingCost_1Day and ShippingCost_Expedited below. Assigning 9.00 to ShippingCost_1Day
        ''' leaves PriceFallShippingCost1Day at its own value.
        ''' </summary>
        Public Property PriceFallShippingCost2Day() As Decimal
            Get
                Return Me.priceFallShippingCost2DayField
            End Get
            Set
                Me.priceFallShippingCost2DayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No ordering holds between these costs. 5.00 for PriceFallShippingCost1Day and 7.00 for
        ''' PriceFallShippingCost2Day are both stored as given.
        ''' </summary>
        Public Property PriceFallShippingCost1Day() As Decimal
            Get
                Return Me.priceFallShippingCost1DayField
            End Get
            Set
                Me.priceFallShippingCost1DayField = value
            End Set
        End Property
        
        Public Property PriceFallShippingCostExpedited() As Decimal
            Get
                Return Me.priceFallShippingCostExpeditedField
            End Get
            Set
                Me.priceFallShippingCostExpeditedField = value
            End Set
        End Property
        
        Public Property ShippingCost_2Day() As Decimal
            Get
                Return Me.shippingCost_2DayField
            End Get
            Set
                Me.shippingCost_2DayField = value
            End Set
        End Property
        
        Public Property ShippingCost_1Day() As Decimal
            Get
                Return Me.shippingCost_1DayField
            End Get
            Set
                Me.shippingCost_1DayField = value
            End Set
        End Property
        
        Public Property ShippingCost_Expedited() As Decimal
            Get
                Return Me.shippingCost_ExpeditedField
            End Get
            Set
                Me.shippingCost_ExpeditedField = value
            End Set
        End Property
        
        Public Property EnableExtendedHolidayReturnsForEbay() As Boolean
            Get
                Return Me.enableExtendedHolidayReturnsForEbayField
            End Get
            Set
                Me.enableExtendedHolidayReturnsForEbayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The seven slots SpecialFeatures4 through SpecialFeatures10 are independent fields. A
        ''' Nothing in SpecialFeatures5 does not move SpecialFeatures6 forward, so readers must
        ''' check each slot on its own.
        ''' </summary>
        Public Property SpecialFeatures4() As String
            Get
                Return Me.specialFeatures4Field
            End Get
            Set
                Me.specialFeatures4Field = value
            End Set
        End Property
        
        Public Property SpecialFeatures5() As String
            Get
                Return Me.specialFeatures5Field
            End Get
            Set
                Me.specialFeatures5Field = value
            End Set
        End Property
        
        Public Property SpecialFeatures6() As String
            Get
                Return Me.specialFeatures6Field
            End Get
            Set
                Me.specialFeatures6Field = value
            End Set
        End Property
        
        Public Property SpecialFeatures7() As String
            Get
                Return Me.specialFeatures7Field
            End Get
            Set
                Me.specialFeatures7Field = value
            End Set
        End Property
        
        Public Property SpecialFeatures8() As String
            Get
                Return Me.specialFeatures8Field
            End Get
            Set
                Me.specialFeatures8Field = value
            End Set
        End Property
        
        Public Property SpecialFeatures9() As String
            Get
                Return Me.specialFeatures9Field
            End Get
            Set
                Me.specialFeatures9Field = value
            End Set
        End Property
        
        Public Property SpecialFeatures10() As String
            Get
                Return Me.specialFeatures10Field
            End Get
            Set
                Me.specialFeatures10Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' GroupOnGoodsEnabled is a different field from GrouponMarketplaceEnabled further down,
        ''' whose name spells Groupon differently. Setting one leaves the other unchanged.
        ''' </summary>
        Public Property GroupOnGoodsEnabled() As Boolean
            Get
                Return Me.groupOnGoodsEnabledField
            End Get
            Set
                Me.groupOnGoodsEnabledField = value
            End Set
        End Property
        
        Public Property GroupOnGoodsMerchantSKU() As String
            Get
                Return Me.groupOnGoodsMerchantSKUField
            End Get
            Set
                Me.groupOnGoodsMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GroupOnGoodsPrice is separate from GroupOnGoodsCost and GroupOnGoodsCoOpFee above, and
        ''' no margin is derived. A price of 20.00 with a cost of 12.50 leaves no stored 7.50
        ''' anywhere in this class.
        ''' </summary>
        Public Property GroupOnGoodsPrice() As Decimal
            Get
                Return Me.groupOnGoodsPriceField
            End Get
            Set
                Me.groupOnGoodsPriceField = value
            End Set
        End Property
        
        Public Property GroupOnGoodsPriceUseDefault() As Boolean
            Get
                Return Me.groupOnGoodsPriceUseDefaultField
            End Get
            Set
                Me.groupOnGoodsPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WishShippingPrice and WishPrice are stored apart and never added here. A shipping price
        ''' of 3.00 with a price of 15.00 reads back as 3.00 and 15.00, not 18.00.
        ''' </summary>
        Public Property WishShippingPrice() As Decimal
            Get
                Return Me.wishShippingPriceField
            End Get
            Set
                Me.wishShippingPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OneStopPlusDescription, OneStopPlusName and the two OneStopPlus image URLs are four
        ''' unrelated Strings, and none is built from another. A name set while the description is
        ''' left unassigned reads back with Nothing for the description.
        ''' </summary>
        Public Property OneStopPlusDescription() As String
            Get
                Return Me.oneStopPlusDescriptionField
            End Get
            Set
                Me.oneStopPlusDescriptionField = value
            End Set
        End Property
        
        Public Property ShopHQEnabled() As Boolean
            Get
                Return Me.shopHQEnabledField
            End Get
            Set
                Me.shopHQEnabledField = value
            End Set
        End Property
        
        Public Property ShopHQPrice() As Decimal
            Get
                Return Me.shopHQPriceField
            End Get
            Set
                Me.shopHQPriceField = value
            End Set
        End Property
        
        Public Property ShopHQPriceUseDefault() As Boolean
            Get
                Return Me.shopHQPriceUseDefaultField
            End Get
            Set
                Me.shopHQPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property ShopHQSafetyQty() As Integer
            Get
                Return Me.shopHQSafetyQtyField
            End Get
            Set
                Me.shopHQSafetyQtyField = value
            End Set
        End Property
        
        Public Property ShopHQSafetyQtyUseDefault() As Boolean
            Get
                Return Me.shopHQSafetyQtyUseDefaultField
            End Get
            Set
                Me.shopHQSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property ShopHQMerchantSKU() As String
            Get
                Return Me.shopHQMerchantSKUField
            End Get
            Set
                Me.shopHQMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShopHQDiscontinued is independent of ShopHQEnabled. Both can read True together, and
        ''' neither setter changes the other.
        ''' </summary>
        Public Property ShopHQDiscontinued() As Boolean
            Get
                Return Me.shopHQDiscontinuedField
            End Get
            Set
                Me.shopHQDiscontinuedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The minimum and maximum are separate Decimals, and both start at 0. Nothing here keeps
        ''' the minimum at or below the maximum, so 25 for the minimum and 10 for the maximum are
        ''' both stored as given.
        ''' </summary>
        Public Property AppEagleMinPriceForEbay() As Decimal
            Get
                Return Me.appEagleMinPriceForEbayField
            End Get
            Set
                Me.appEagleMinPriceForEbayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An unassigned maximum reads 0 beside a set minimum, for example AppEagleMinPriceForEbay
        ''' 15.00 with AppEagleMaxPriceForEbay 0. This class does not distinguish an unset ceiling
        ''' from a ceiling of zero.
        ''' </summary>
        Public Property AppEagleMaxPriceForEbay() As Decimal
            Get
                Return Me.appEagleMaxPriceForEbayField
            End Get
            Set
                Me.appEagleMaxPriceForEbayField = value
            End Set
        End Property
        
        Public Property WalmartCAPriceUseDefault() As Boolean
            Get
                Return Me.walmartCAPriceUseDefaultField
            End Get
            Set
                Me.walmartCAPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WalmartCAPrice is read and written separately from WalmartCAEnabled and
        ''' WalmartCAMerchantSKU, which are declared further down. None of the three setters touches
        ''' the others.
        ''' </summary>
        Public Property WalmartCAPrice() As Decimal
            Get
                Return Me.walmartCAPriceField
            End Get
            Set
                Me.walmartCAPriceField = value
            End Set
        End Property
        
        Public Property EtsyEnabled() As Boolean
            Get
                Return Me.etsyEnabledField
            End Get
            Set
                Me.etsyEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EtsyTitle is one of several per-channel titles, alongside WishProductTitle,
        ''' PriceFallTitle, NewEggBizTitle and NewEggdotComProductTitle. Each is its own field, and
        ''' none falls back to another when it is Nothing.
        ''' </summary>
        Public Property EtsyTitle() As String
            Get
                Return Me.etsyTitleField
            End Get
            Set
                Me.etsyTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag and ReStockDate are independent. When the flag is False, ReStockDate is still
        ''' serialized, as Date.MinValue if it was never set.
        ''' </summary>
        Public Property ReStockDateEnabled() As Boolean
            Get
                Return Me.reStockDateEnabledField
            End Get
            Set
                Me.reStockDateEnabledField = value
            End Set
        End Property
        
        Public Property ReStockDate() As Date
            Get
                ' ReStockDate is not compared with LastInStockDate or with the current time. A
                ' value earlier than LastInStockDate is accepted and returned as stored.
                Return Me.reStockDateField
            End Get
            Set
                Me.reStockDateField = value
            End Set
        End Property
        
        Public Property WalmartCAEnabled() As Boolean
            Get
                Return Me.walmartCAEnabledField
            End Get
            Set
                Me.walmartCAEnabledField = value
            End Set
        End Property
        
        Public Property WalmartCAMerchantSKU() As String
            Get
                Return Me.walmartCAMerchantSKUField
            End Get
            Set
                Me.walmartCAMerchantSKUField = value
            End Set
        End Property
        
        Public Property OneStopPlusName() As String
            Get
                Return Me.oneStopPlusNameField
            End Get
            Set
                Me.oneStopPlusNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This min/max pair behaves like the eBay pair above, with no ordering between
        ''' AppEagleMinPriceForBDC and AppEagleMaxPriceForBDC.
        ''' </summary>
        Public Property AppEagleMinPriceForBDC() As Decimal
            Get
                Return Me.appEagleMinPriceForBDCField
            End Get
            Set
                Me.appEagleMinPriceForBDCField = value
            End Set
        End Property
        
        Public Property AppEagleMaxPriceForBDC() As Decimal
            Get
                Return Me.appEagleMaxPriceForBDCField
            End Get
            Set
                Me.appEagleMaxPriceForBDCField = value
            End Set
        End Property
        
        Public Property BestBuyMerchantSKU() As String
            Get
                Return Me.bestBuyMerchantSKUField
            End Get
            Set
                Me.bestBuyMerchantSKUField = value
            End Set
        End Property
        
        Public Property OneStopPlus_Swatch_Image_URL() As String
            Get
                Return Me.oneStopPlus_Swatch_Image_URLField
            End Get
            Set
                Me.oneStopPlus_Swatch_Image_URLField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StaplesSKU and StaplesMerchantSKU are two distinct Strings. Assigning StaplesMerchantSKU
        ''' does not fill StaplesSKU, and the two may hold different values.
        ''' </summary>
        Public Property StaplesSKU() As String
            Get
                Return Me.staplesSKUField
            End Get
            Set
                Me.staplesSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' NewEggDotComItemPackageType is free text here, not an enumeration, so any string is
        ''' accepted and returned unchanged.
        ''' </summary>
        Public Property NewEggDotComItemPackageType() As String
            Get
                Return Me.newEggDotComItemPackageTypeField
            End Get
            Set
                Me.newEggDotComItemPackageTypeField = value
            End Set
        End Property
        
        Public Property StaplesMerchantSKU() As String
            Get
                Return Me.staplesMerchantSKUField
            End Get
            Set
                Me.staplesMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FingerHutEnabled, BedBathAndBeyondEnabled and GrouponMarketplaceEnabled have no price,
        ''' SKU or safety-quantity members in this class. For those channels the flag is the whole
        ''' state stored here.
        ''' </summary>
        Public Property FingerHutEnabled() As Boolean
            Get
                Return Me.fingerHutEnabledField
            End Get
            Set
                Me.fingerHutEnabledField = value
            End Set
        End Property
        
        Public Property BedBathAndBeyondEnabled() As Boolean
            Get
                Return Me.bedBathAndBeyondEnabledField
            End Get
            Set
                Me.bedBathAndBeyondEnabledField = value
            End Set
        End Property
        
        Public Property GrouponMarketplaceEnabled() As Boolean
            Get
                Return Me.grouponMarketplaceEnabledField
            End Get
            Set
                Me.grouponMarketplaceEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The SPRich members follow the per-channel layout of enabled flag, price, price flag,
        ''' safety quantity, safety flag and SKU. Each is held in its own field with no
        ''' cross-checks.
        ''' </summary>
        Public Property SPRichEnabled() As Boolean
            Get
                Return Me.sPRichEnabledField
            End Get
            Set
                Me.sPRichEnabledField = value
            End Set
        End Property
        
        Public Property SPRichPrice() As Decimal
            Get
                Return Me.sPRichPriceField
            End Get
            Set
                Me.sPRichPriceField = value
            End Set
        End Property
        
        Public Property SPRichPriceUseDefault() As Boolean
            Get
                Return Me.sPRichPriceUseDefaultField
            End Get
            Set
                Me.sPRichPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property SPRichSafetyQty() As Integer
            Get
                Return Me.sPRichSafetyQtyField
            End Get
            Set
                Me.sPRichSafetyQtyField = value
            End Set
        End Property
        
        Public Property SPRichSafetyQtyUseDefault() As Boolean
            Get
                Return Me.sPRichSafetyQtyUseDefaultField
            End Get
            Set
                Me.sPRichSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property SPRichMerchantSKU() As String
            Get
                Return Me.sPRichMerchantSKUField
            End Get
            Set
                Me.sPRichMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPRichDiscontinued and SPRichDiscontinuedOn are set separately. Marking the product
        ''' discontinued does not stamp a date, and clearing the flag does not reset the date.
        ''' </summary>
        Public Property SPRichDiscontinued() As Boolean
            Get
                Return Me.sPRichDiscontinuedField
            End Get
            Set
                Me.sPRichDiscontinuedField = value
            End Set
        End Property
        
        Public Property SPRichDiscontinuedOn() As Date
            Get
                ' SPRichDiscontinuedOn reads Date.MinValue until it is assigned.
                ' SPRichDiscontinued True paired with that minimum date is therefore a reachable
                ' state that readers need to handle.
                Return Me.sPRichDiscontinuedOnField
            End Get
            Set
                Me.sPRichDiscontinuedOnField = value
            End Set
        End Property
        
        Public Property WishProductTitle() As String
            Get
                Return Me.wishProductTitleField
            End Get
            Set
                Me.wishProductTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer, while TargetInitialRetail is a Decimal, so only whole numbers pass
        ''' through it. With implicit conversion, a Decimal assigned here rounds half to even: 19.5
        ''' becomes 20, and 18.5 becomes 18.
        ''' </summary>
        Public Property WalmartInitialRetail() As Integer
            Get
                Return Me.walmartInitialRetailField
            End Get
            Set
                ' A Decimal above 2,147,483,647 assigned here throws OverflowException during the
                ' conversion to Integer, before the setter body runs.
                Me.walmartInitialRetailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TargetInitialRetail keeps fractions: 18.5 stays 18.5 here, whereas WalmartInitialRetail
        ''' would hold 18 after conversion.
        ''' </summary>
        Public Property TargetInitialRetail() As Decimal
            Get
                Return Me.targetInitialRetailField
            End Get
            Set
                Me.targetInitialRetailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Product IDs such as this one, WalmartProductID and TargetProductID are Strings, so
        ''' leading zeros survive. "00123" is returned as "00123", where an Integer property would
        ''' have turned it into 123.
        ''' </summary>
        Public Property WishProductID() As String
            Get
                Return Me.wishProductIDField
            End Get
            Set
                Me.wishProductIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WishProductTags holds all tags as one String. This class neither splits nor joins it, so
        ''' any separators are whatever the caller supplied.
        ''' </summary>
        Public Property WishProductTags() As String
            Get
                Return Me.wishProductTagsField
            End Get
            Set
                Me.wishProductTagsField = value
            End Set
        End Property
        
        Public Property WishPrice() As Decimal
            Get
                Return Me.wishPriceField
            End Get
            Set
                Me.wishPriceField = value
            End Set
        End Property
        
        Public Property WishPriceUseDefault() As Boolean
            Get
                Return Me.wishPriceUseDefaultField
            End Get
            Set
                Me.wishPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property WishMerchantSKU() As String
            Get
                Return Me.wishMerchantSKUField
            End Get
            Set
                Me.wishMerchantSKUField = value
            End Set
        End Property
        
        Public Property WishEnabled() As Boolean
            Get
                Return Me.wishEnabledField
            End Get
            Set
                Me.wishEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SonsiSalePrice has no matching enabled flag, SKU or UseDefault flag in this class, and
        ''' it reads 0 until it is assigned.
        ''' </summary>
        Public Property SonsiSalePrice() As Decimal
            Get
                Return Me.sonsiSalePriceField
            End Get
            Set
                Me.sonsiSalePriceField = value
            End Set
        End Property
        
        Public Property WalmartProductID() As String
            Get
                Return Me.walmartProductIDField
            End Get
            Set
                Me.walmartProductIDField = value
            End Set
        End Property
        
        Public Property TargetProductID() As String
            Get
                Return Me.targetProductIDField
            End Get
            Set
                Me.targetProductIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting AppEagleEnabled to False does not clear the AppEagle profile IDs or the min and
        ''' max prices. They keep their values and are read back unchanged.
        ''' </summary>
        Public Property AppEagleEnabled() As Boolean
            Get
                Return Me.appEagleEnabledField
            End Get
            Set
                Me.appEagleEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is an Integer with no lower bound applied here. A value of 0 or less is stored and
        ''' sent as given.
        ''' </summary>
        Public Property MinimumQtyForPO() As Integer
            Get
                Return Me.minimumQtyForPOField
            End Get
            Set
                Me.minimumQtyForPOField = value
            End Set
        End Property
        
        Public Property WebsiteProductIDViewURLHandle() As String
            Get
                Return Me.websiteProductIDViewURLHandleField
            End Get
            Set
                Me.websiteProductIDViewURLHandleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' NewEggDotComMinPurchaseQty is stored apart from MinimumQtyForPO, and neither bounds the
        ''' other. A value of 10 here with 2 in MinimumQtyForPO is kept as given.
        ''' </summary>
        Public Property NewEggDotComMinPurchaseQty() As Integer
            Get
                Return Me.newEggDotComMinPurchaseQtyField
            End Get
            Set
                Me.newEggDotComMinPurchaseQtyField = value
            End Set
        End Property
        
        Public Property KMartPrice() As Decimal
            Get
                Return Me.kMartPriceField
            End Get
            Set
                Me.kMartPriceField = value
            End Set
        End Property
        
        Public Property KMartPriceUseDefault() As Boolean
            Get
                Return Me.kMartPriceUseDefaultField
            End Get
            Set
                Me.kMartPriceUseDefaultField = value
            End Set
        End Property
        
        Public Property KMartSafetyQty() As Integer
            Get
                Return Me.kMartSafetyQtyField
            End Get
            Set
                Me.kMartSafetyQtyField = value
            End Set
        End Property
        
        Public Property KMartSafetyQtyUseDefault() As Boolean
            Get
                Return Me.kMartSafetyQtyUseDefaultField
            End Get
            Set
                Me.kMartSafetyQtyUseDefaultField = value
            End Set
        End Property
        
        Public Property KMartMerchantSKU() As String
            Get
                Return Me.kMartMerchantSKUField
            End Get
            Set
                Me.kMartMerchantSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' KMartEnabled is written alone. Turning it True does not check whether KMartMerchantSKU,
        ''' KMartPrice or KMartSafetyQty hold anything beyond their defaults of Nothing, 0 and 0.
        ''' </summary>
        Public Property KMartEnabled() As Boolean
            Get
                Return Me.kMartEnabledField
            End Get
            Set
                Me.kMartEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This date is not updated when SalesVelocity is set. The two travel together only if the
        ''' caller sets both.
        ''' </summary>
        Public Property SalesVelocityDate() As Date
            Get
                Return Me.salesVelocityDateField
            End Get
            Set
                Me.salesVelocityDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The casing "NewEggdotCom" differs from NewEggDotComItemPackageType. XML element names
        ''' are case-sensitive, so this casing must stay as it is.
        ''' </summary>
        Public Property NewEggdotComProductTitle() As String
            Get
                Return Me.newEggdotComProductTitleField
            End Get
            Set
                Me.newEggdotComProductTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is independent of SerialNumberLengthScanWhileShipping. The length is sent
        ''' whatever the flag holds.
        ''' </summary>
        Public Property SerialNumberLengthScanWhileShippingUseDefault() As Boolean
            Get
                Return Me.serialNumberLengthScanWhileShippingUseDefaultField
            End Get
            Set
                Me.serialNumberLengthScanWhileShippingUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SerialNumberLengthScanWhileShipping reads 0 until it is assigned, and 0 is also accepted
        ''' when set. Readers cannot tell from this value alone whether a length was ever
        ''' configured.
        ''' </summary>
        Public Property SerialNumberLengthScanWhileShipping() As Integer
            Get
                Return Me.serialNumberLengthScanWhileShippingField
            End Get
            Set
                Me.serialNumberLengthScanWhileShippingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Despite the name, nothing is summed here. The getter returns the stored field,
        ''' unaffected by BinBaseQty or any other quantity in this class.
        ''' </summary>
        Public Property AggregatePhysicalQtyDropShipWarehouse() As Integer
            Get
                Return Me.aggregatePhysicalQtyDropShipWarehouseField
            End Get
            Set
                Me.aggregatePhysicalQtyDropShipWarehouseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' These eBaySubsidy properties start with a lowercase letter, and that casing is carried
        ''' into the element names. Changing it breaks the match with the service.
        ''' </summary>
        Public Property eBaySubsidyAmount() As Decimal
            Get
                Return Me.eBaySubsidyAmountField
            End Get
            Set
                ' eBaySubsidyAmount has no sign check, so a negative amount such as -2.50 is
                ' stored and returned as given.
                Me.eBaySubsidyAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The from and to dates are stored independently. Nothing here keeps eBaySubsidyFromDate
        ''' at or before eBaySubsidyToDate, or requires eBaySubsidyEnabled for either date to be
        ''' sent.
        ''' </summary>
        Public Property eBaySubsidyToDate() As Date
            Get
                Return Me.eBaySubsidyToDateField
            End Get
            Set
                Me.eBaySubsidyToDateField = value
            End Set
        End Property
        
        Public Property eBaySubsidyFromDate() As Date
            Get
                Return Me.eBaySubsidyFromDateField
            End Get
            Set
                Me.eBaySubsidyFromDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' eBaySubsidyEnabled is read and written on its own. False here leaves eBaySubsidyAmount
        ''' and both subsidy dates as they were.
        ''' </summary>
        Public Property eBaySubsidyEnabled() As Boolean
            Get
                Return Me.eBaySubsidyEnabledField
            End Get
            Set
                Me.eBaySubsidyEnabledField = value
            End Set
        End Property
        
        Public Property PriceFallTitle() As String
            Get
                Return Me.priceFallTitleField
            End Get
            Set
                Me.priceFallTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ReOrderDays is unrelated in code to BinRefillDays. Each is its own Integer, and neither
        ''' setter reads the other.
        ''' </summary>
        Public Property ReOrderDays() As Integer
            Get
                Return Me.reOrderDaysField
            End Get
            Set
                Me.reOrderDaysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Multiplying SalesVelocity by an Integer such as ReOrderDays promotes the result to
        ''' Decimal. 2.5 times 14 gives 35.0 exactly, with the scale of 2.5 carried over.
        ''' </summary>
        Public Property SalesVelocity() As Decimal
            Get
                Return Me.salesVelocityField
            End Get
            Set
                Me.salesVelocityField = value
            End Set
        End Property
        
        Public Property NewEggBizEnabled() As Boolean
            Get
                Return Me.newEggBizEnabledField
            End Get
            Set
                Me.newEggBizEnabledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' NewEggBizTitle and NewEggdotComProductTitle are distinct fields, so setting one title
        ''' does not supply the other.
        ''' </summary>
        Public Property NewEggBizTitle() As String
            Get
                Return Me.newEggBizTitleField
            End Get
            Set
                Me.newEggBizTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag and ExportedForNewEggBizOnDotCom are set separately. Setting the flag does not
        ''' record a date.
        ''' </summary>
        Public Property ExportedForNewEggBiz() As Boolean
            Get
                Return Me.exportedForNewEggBizField
            End Get
            Set
                Me.exportedForNewEggBizField = value
            End Set
        End Property
        
        ''' <summary>
        ''' NewEggBizPrice reads 0 until it is assigned, the same value as an explicit zero price.
        ''' This class records no separate missing state.
        ''' </summary>
        Public Property NewEggBizPrice() As Decimal
            Get
                Return Me.newEggBizPriceField
            End Get
            Set
                Me.newEggBizPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This name uses "Quantity" where the other channels use "SafetyQty". The element follows
        ''' the property name, so the spelling must stay as it is.
        ''' </summary>
        Public Property NewEggBizSafetyQuantity() As Integer
            Get
                Return Me.newEggBizSafetyQuantityField
            End Get
            Set
                Me.newEggBizSafetyQuantityField = value
            End Set
        End Property
        
        Public Property ExportedForNewEggBizOnDotCom() As Date
            Get
                ' ExportedForNewEggBizOnDotCom reads Date.MinValue until it is assigned, so
                ' ExportedForNewEggBiz True paired with that minimum date is a possible state.
                Return Me.exportedForNewEggBizOnDotComField
            End Get
            Set
                Me.exportedForNewEggBizOnDotComField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the same independent pairing as the other UseDefault flags. Setting
        ''' NewEggBizPrice leaves this flag unchanged.
        ''' </summary>
        Public Property NewEggBizPriceUseDefault() As Boolean
            Get
                Return Me.newEggBizPriceUseDefaultField
            End Get
            Set
                Me.newEggBizPriceUseDefaultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag keeps the Quantity spelling of NewEggBizSafetyQuantity, so a search for
        ''' SafetyQtyUseDefault across the channels misses it.
        ''' </summary>
        Public Property NewEggBizSafetyQuantityUseDefault() As Boolean
            Get
                Return Me.newEggBizSafetyQuantityUseDefaultField
            End Get
            Set
                Me.newEggBizSafetyQuantityUseDefaultField = value
            End Set
        End Property
    End Class
    
End Namespace
