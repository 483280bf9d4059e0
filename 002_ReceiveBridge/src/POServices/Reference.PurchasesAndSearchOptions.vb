' Holds purchase-order data as plain property bags that XmlSerializer maps to and from XML.
' Purchase is the root record: it nests two Address objects and arrays of PurchasePayment and
' PurchaseItem, while PurchasePayment, PurchaseItemKit and PurchaseNote point back to a purchase
' only through integer ID properties. PurchaseOrderSearchOptions carries filter values out, and
' FindPurchaseOrdersLiteResponse carries a three-value summary back. Every property reads or
' writes one private field with no validation, computation or cross-field check, so totals, rates,
' flags and links stay exactly as the caller or the deserialized XML left them. Instances share no
' state and need no call order, and Option Strict makes each assignment below type-checked at
' compile time.
Option Strict On
Option Explicit On

Namespace POServices
    
    ''' <summary>
    ''' XmlTypeAttribute puts the Purchase schema type in its own XML namespace, which differs from
    ''' the one Address uses, so a serialized purchase mixes two namespaces and each element must
    ''' carry the right one for XmlSerializer to match it on reading. SerializableAttribute also
    ''' admits runtime serializers that work from the private fields. DebuggerStepThroughAttribute
    ''' makes the debugger step over these one-line accessors. DesignerCategoryAttribute("code")
    ''' keeps the designer from opening the class as a visual component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class Purchase
        
        ''' <summary>
        ''' XmlSerializer reads and writes only the public properties below, not these private
        ''' fields, so renaming a field leaves the XML unchanged while renaming a property renames
        ''' its element. Runtime serializers admitted by SerializableAttribute use the field names
        ''' instead, so renaming a field breaks data stored that way. As a Boolean, a missing
        ''' element leaves False, which looks the same as an explicit false.
        ''' </summary>
        Private enablePOReceivedEmailsField As Boolean
        
        ''' <summary>
        ''' The percentage and the total below are stored separately and nothing in this class
        ''' derives one from the other. With CreditCardFeePercent set to 3 and OrderTotal at 100,
        ''' CreditCardFeeTotal keeps whatever value was last assigned, not 3. Decimal keeps base-ten
        ''' amounts such as 0.1 exact, unlike Double.
        ''' </summary>
        Private creditCardFeePercentField As Decimal
        
        Private creditCardFeeTotalField As Decimal
        
        Private useFixedDiscountTotalField As Boolean
        
        ''' <summary>
        ''' Holds a reference to a separate Address object. It stays Nothing until it is set or
        ''' until the XML carries a bill-to element, so code reading BillToAddress must test for
        ''' Nothing first.
        ''' </summary>
        Private billToAddressField As Address
        
        Private extraCostPerUnitIsFixedField As Boolean
        
        ''' <summary>
        ''' For an enum-typed field, XmlSerializer writes the member name as text. An XML value that
        ''' matches no member makes deserialization throw, and an absent element leaves the enum's
        ''' zero value.
        ''' </summary>
        Private currencyCodeField As CurrencyCodeType1
        
        Private customsTotalField As Decimal
        
        Private autoBreakupKitField As Boolean
        
        ''' <summary>
        ''' The two conversion rates are independent Decimals, and assigning one never updates the
        ''' other. A from-rate of 0.8 and a to-rate of 1.25 agree only because whoever set them made
        ''' them agree. An unset rate reads as 0, and dividing a Decimal by it throws
        ''' DivideByZeroException.
        ''' </summary>
        Private currencyRateFromUSDField As Decimal
        
        Private currencyRateToUSDField As Decimal
        
        Private orderTypeField As OrderTypeType
        
        Private smallOrderFeeField As Decimal
        
        Private overrideSmallOrderFeeField As Boolean
        
        ''' <summary>
        ''' Date fields are value types and never hold Nothing. An absent element leaves Date's
        ''' default value, so code checking whether an export happened must compare against that
        ''' default or use IsExported, which is stored separately and not kept in step with this
        ''' date. XmlSerializer writes a Date with a UTC marker, a local offset or neither,
        ''' depending on its Kind.
        ''' </summary>
        Private exportedOnField As Date
        
        ''' <summary>
        ''' This plain counter has no increment logic here. The Integer range caps it, and an XML
        ''' value outside that range makes deserialization fail.
        ''' </summary>
        Private processedViaPluginCountField As Integer
        
        Private cancelByDateField As Date
        
        ''' <summary>
        ''' User IDs such as CancelledBy are Integers that default to 0 when unset, so 0 is the only
        ''' "no user" marker this class offers. Nothing ties CancelledBy to CancelledOn or to any
        ''' status value.
        ''' </summary>
        Private cancelledByField As Integer
        
        Private cancelledOnField As Date
        
        Private isFreeShippingField As Boolean
        
        Private pOManuallyClosedOnField As Date
        
        Private pOManuallyClosedByField As Integer
        
        ''' <summary>
        ''' IsPOManuallyClosed, POManuallyClosedOn and POManuallyClosedBy form a group that no code
        ''' here keeps together: setting the flag does not stamp the date or the user.
        ''' </summary>
        Private isPOManuallyClosedField As Boolean
        
        Private invoiceDateField As Date
        
        Private dropShipFeeField As Decimal
        
        Private paymentTermIDField As Integer
        
        Private approvedOnField As Date
        
        Private approvedByField As Integer
        
        Private emailSentByField As Integer
        
        Private emailSentOnField As Date
        
        Private multiDiscountTotalField As Decimal
        
        Private disableInventoryCountField As Boolean
        
        Private defaultWarehouseIDField As Integer
        
        ''' <summary>
        ''' SplittedFromPOId and CancelledPOID hold other purchase IDs by value only, with no object
        ''' reference. Following either link needs a separate lookup, and an unset link reads as 0.
        ''' </summary>
        Private splittedFromPOIdField As Integer
        
        Private cancelledPOIDField As Integer
        
        ''' <summary>
        ''' Assigning an Integer, such as the POtype filter value in PurchaseOrderSearchOptions, to
        ''' this enum is a narrowing conversion that needs CType under Option Strict. Reading it
        ''' back as an Integer is widening and needs no cast.
        ''' </summary>
        Private pOTypeField As POTypeType
        
        ''' <summary>
        ''' String fields start as Nothing. XmlSerializer omits a Nothing string but writes an empty
        ''' string as an empty element, so after a round trip an unset value stays Nothing and an
        ''' empty one stays empty; callers must handle both.
        ''' </summary>
        Private shippingInstructionsField As String
        
        Private enableQtyPerCaseField As Boolean
        
        ''' <summary>
        ''' EmailSentCount, EmailSentOn and EmailSentBy change only when assigned. Nothing here
        ''' increments the count when the date or the user is set.
        ''' </summary>
        Private emailSentCountField As Integer
        
        ''' <summary>
        ''' The two balance figures sit side by side with no rule linking them to payments,
        ''' GrandTotal or received quantities; each holds whatever the source put in it.
        ''' </summary>
        Private totalBalanceNotReceivedGoodField As Decimal
        
        Private totalBalanceField As Decimal
        
        Private creditTermField As Integer
        
        Private shippingTotalThirdPartyField As Decimal
        
        ''' <summary>
        ''' Ship-to and bill-to are separate references, so both may point to one Address instance,
        ''' and a change made through one property then shows through the other. XmlSerializer does
        ''' not keep shared references: it writes that instance twice, and reading the XML back
        ''' yields two distinct objects.
        ''' </summary>
        Private shipToAddressField As Address
        
        ''' <summary>
        ''' IsExported, IsExportedToPVX and QBExported are independent flags. Setting one changes
        ''' none of the others and does not touch ExportedOn.
        ''' </summary>
        Private isExportedField As Boolean
        
        Private discountTotalField As Decimal
        
        Private expectedDeliveryDateField As Date
        
        Private memoField As String
        
        Private vendorInvoiceFileNameOriginalField As String
        
        ''' <summary>
        ''' VendorInvoiceFileName and VendorInvoiceFileNameOriginal are independent strings. Nothing
        ''' here derives one from the other or checks their contents as file names.
        ''' </summary>
        Private vendorInvoiceFileNameField As String
        
        Private vendorInvoiceNumberField As String
        
        ''' <summary>
        ''' Unlike VendorInvoiceNumber, this number is an Integer, so it cannot carry letters or
        ''' leading zeros. An XML value of "00123" reads back as 123, and one with letters makes
        ''' deserialization fail.
        ''' </summary>
        Private dropShipOrderNumberField As Integer
        
        Private approvedField As Boolean
        
        Private companyIDField As Integer
        
        ''' <summary>
        ''' ReceivingStatus, ShippingStatus, PaymentStatus and Status are separate enums with no
        ''' transition rules in this class, so any combination can be assigned, including one that
        ''' contradicts ReleaseForReceiving.
        ''' </summary>
        Private receivingStatusField As PurchaseReceiveStatusCodeType
        
        Private priorityField As PriorityCodeType
        
        ''' <summary>
        ''' CourierService, ShippingCarrier and ShippingService are three independent strings; no
        ''' code here fills one from another.
        ''' </summary>
        Private courierServiceField As String
        
        Private shippedOnField As Date
        
        Private trackingNumberField As String
        
        Private shippingStatusField As PurchaseShippingStatus
        
        Private extraChargesField As Decimal
        
        Private returnFeeTypeField As ReturnFeeType
        
        Private returnFeeField As Decimal
        
        Private totalReturnFeeField As Decimal
        
        ''' <summary>
        ''' The Payments getter hands back this same array, not a copy, so changing an element or
        ''' replacing a slot through it changes the purchase. After deserialization, a purchase with
        ''' no payments wrapper element holds Nothing here, not an empty array.
        ''' </summary>
        Private paymentsField() As PurchasePayment
        
        ''' <summary>
        ''' XmlSerializer writes these line items as a wrapper element named after the property,
        ''' with one child per item. The array length is the only item count, since no separate
        ''' count field exists.
        ''' </summary>
        Private productsField() As PurchaseItem
        
        Private purchaseTitleField As String
        
        Private idField As Integer
        
        Private vendorIDField As Integer
        
        Private createdOnField As Date
        
        Private createdByField As Integer
        
        ''' <summary>
        ''' OrderTotal, TaxTotal, ShippingTotal, DiscountTotal and GrandTotal are stored, not
        ''' computed. With an order total of 100, tax of 8 and shipping of 12, GrandTotal is 120
        ''' only if a caller set it to 120, and changing TaxTotal afterwards leaves GrandTotal as it
        ''' was.
        ''' </summary>
        Private orderTotalField As Decimal
        
        Private taxTotalField As Decimal
        
        Private shippingTotalField As Decimal
        
        Private grandTotalField As Decimal
        
        Private dateOrderedField As Date
        
        Private lastRevisedOnField As Date
        
        Private revisedByField As Integer
        
        Private statusField As PurchaseStatus
        
        Private isExportedToPVXField As Boolean
        
        Private exportedToPVXErrorCountField As Integer
        
        Private paymentStatusField As OrderPaymentStatus2
        
        Private requestedOnField As Date
        
        Private releaseForReceivingField As Boolean
        
        Private extraCostPerUnitTotalField As Decimal
        
        Private extraCostPerUnitPOBasedTotalField As Decimal
        
        Private qBExportedField As Boolean
        
        Private shippingCarrierField As String
        
        Private shippingServiceField As String
        
        ''' <summary>
        ''' Each Purchase property is a direct pass-through to its backing field. XmlSerializer
        ''' matches element names case-sensitively against these property names, so renaming or
        ''' recasing one changes the XML contract even though nothing in this class behaves
        ''' differently.
        ''' </summary>
        Public Property EnablePOReceivedEmails() As Boolean
            Get
                Return Me.enablePOReceivedEmailsField
            End Get
            Set
                Me.enablePOReceivedEmailsField = value
            End Set
        End Property
        
        Public Property CreditCardFeePercent() As Decimal
            Get
                Return Me.creditCardFeePercentField
            End Get
            Set
                Me.creditCardFeePercentField = value
            End Set
        End Property
        
        Public Property CreditCardFeeTotal() As Decimal
            Get
                Return Me.creditCardFeeTotalField
            End Get
            Set
                Me.creditCardFeeTotalField = value
            End Set
        End Property
        
        Public Property UseFixedDiscountTotal() As Boolean
            Get
                Return Me.useFixedDiscountTotalField
            End Get
            Set
                Me.useFixedDiscountTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored Address reference itself, so edits made through the result affect
        ''' this purchase. Assigning Nothing removes the bill-to element from later serialization.
        ''' </summary>
        Public Property BillToAddress() As Address
            Get
                Return Me.billToAddressField
            End Get
            Set
                Me.billToAddressField = value
            End Set
        End Property
        
        Public Property ExtraCostPerUnitIsFixed() As Boolean
            Get
                Return Me.extraCostPerUnitIsFixedField
            End Get
            Set
                Me.extraCostPerUnitIsFixedField = value
            End Set
        End Property
        
        Public Property CurrencyCode() As CurrencyCodeType1
            Get
                Return Me.currencyCodeField
            End Get
            Set
                Me.currencyCodeField = value
            End Set
        End Property
        
        Public Property CustomsTotal() As Decimal
            Get
                Return Me.customsTotalField
            End Get
            Set
                Me.customsTotalField = value
            End Set
        End Property
        
        Public Property AutoBreakupKit() As Boolean
            Get
                Return Me.autoBreakupKitField
            End Get
            Set
                Me.autoBreakupKitField = value
            End Set
        End Property
        
        Public Property CurrencyRateFromUSD() As Decimal
            Get
                Return Me.currencyRateFromUSDField
            End Get
            Set
                Me.currencyRateFromUSDField = value
            End Set
        End Property
        
        Public Property CurrencyRateToUSD() As Decimal
            Get
                Return Me.currencyRateToUSDField
            End Get
            Set
                Me.currencyRateToUSDField = value
            End Set
        End Property
        
        Public Property OrderType() As OrderTypeType
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
            End Set
        End Property
        
        Public Property SmallOrderFee() As Decimal
            Get
                Return Me.smallOrderFeeField
            End Get
            Set
                Me.smallOrderFeeField = value
            End Set
        End Property
        
        Public Property OverrideSmallOrderFee() As Boolean
            Get
                Return Me.overrideSmallOrderFeeField
            End Get
            Set
                Me.overrideSmallOrderFeeField = value
            End Set
        End Property
        
        Public Property ExportedOn() As Date
            Get
                Return Me.exportedOnField
            End Get
            Set
                Me.exportedOnField = value
            End Set
        End Property
        
        Public Property ProcessedViaPluginCount() As Integer
            Get
                Return Me.processedViaPluginCountField
            End Get
            Set
                Me.processedViaPluginCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CancelByDate is stored like any other date. No code here compares it with the current
        ''' time or cancels anything when it passes.
        ''' </summary>
        Public Property CancelByDate() As Date
            Get
                Return Me.cancelByDateField
            End Get
            Set
                Me.cancelByDateField = value
            End Set
        End Property
        
        Public Property CancelledBy() As Integer
            Get
                Return Me.cancelledByField
            End Get
            Set
                Me.cancelledByField = value
            End Set
        End Property
        
        Public Property CancelledOn() As Date
            Get
                Return Me.cancelledOnField
            End Get
            Set
                Me.cancelledOnField = value
            End Set
        End Property
        
        Public Property IsFreeShipping() As Boolean
            Get
                Return Me.isFreeShippingField
            End Get
            Set
                Me.isFreeShippingField = value
            End Set
        End Property
        
        Public Property POManuallyClosedOn() As Date
            Get
                Return Me.pOManuallyClosedOnField
            End Get
            Set
                Me.pOManuallyClosedOnField = value
            End Set
        End Property
        
        Public Property POManuallyClosedBy() As Integer
            Get
                Return Me.pOManuallyClosedByField
            End Get
            Set
                Me.pOManuallyClosedByField = value
            End Set
        End Property
        
        Public Property IsPOManuallyClosed() As Boolean
            Get
                Return Me.isPOManuallyClosedField
            End Get
            Set
                Me.isPOManuallyClosedField = value
            End Set
        End Property
        
        Public Property InvoiceDate() As Date
            Get
                Return Me.invoiceDateField
            End Get
            Set
                Me.invoiceDateField = value
            End Set
        End Property
        
        Public Property DropShipFee() As Decimal
            Get
                Return Me.dropShipFeeField
            End Get
            Set
                Me.dropShipFeeField = value
            End Set
        End Property
        
        Public Property PaymentTermID() As Integer
            Get
                Return Me.paymentTermIDField
            End Get
            Set
                Me.paymentTermIDField = value
            End Set
        End Property
        
        Public Property ApprovedOn() As Date
            Get
                Return Me.approvedOnField
            End Get
            Set
                Me.approvedOnField = value
            End Set
        End Property
        
        Public Property ApprovedBy() As Integer
            Get
                Return Me.approvedByField
            End Get
            Set
                Me.approvedByField = value
            End Set
        End Property
        
        Public Property EmailSentBy() As Integer
            Get
                Return Me.emailSentByField
            End Get
            Set
                Me.emailSentByField = value
            End Set
        End Property
        
        Public Property EmailSentOn() As Date
            Get
                Return Me.emailSentOnField
            End Get
            Set
                Me.emailSentOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MultiDiscountTotal, DiscountTotal and the UseFixedDiscountTotal flag are independent
        ''' values. The flag selects nothing inside this class, so any choice between the two totals
        ''' happens in calling code.
        ''' </summary>
        Public Property MultiDiscountTotal() As Decimal
            Get
                Return Me.multiDiscountTotalField
            End Get
            Set
                Me.multiDiscountTotalField = value
            End Set
        End Property
        
        Public Property DisableInventoryCount() As Boolean
            Get
                Return Me.disableInventoryCountField
            End Get
            Set
                Me.disableInventoryCountField = value
            End Set
        End Property
        
        Public Property DefaultWarehouseID() As Integer
            Get
                Return Me.defaultWarehouseIDField
            End Get
            Set
                Me.defaultWarehouseIDField = value
            End Set
        End Property
        
        Public Property SplittedFromPOId() As Integer
            Get
                Return Me.splittedFromPOIdField
            End Get
            Set
                Me.splittedFromPOIdField = value
            End Set
        End Property
        
        Public Property CancelledPOID() As Integer
            Get
                Return Me.cancelledPOIDField
            End Get
            Set
                Me.cancelledPOIDField = value
            End Set
        End Property
        
        Public Property POType() As POTypeType
            Get
                Return Me.pOTypeField
            End Get
            Set
                Me.pOTypeField = value
            End Set
        End Property
        
        Public Property ShippingInstructions() As String
            Get
                Return Me.shippingInstructionsField
            End Get
            Set
                Me.shippingInstructionsField = value
            End Set
        End Property
        
        Public Property EnableQtyPerCase() As Boolean
            Get
                Return Me.enableQtyPerCaseField
            End Get
            Set
                Me.enableQtyPerCaseField = value
            End Set
        End Property
        
        Public Property EmailSentCount() As Integer
            Get
                Return Me.emailSentCountField
            End Get
            Set
                Me.emailSentCountField = value
            End Set
        End Property
        
        Public Property TotalBalanceNotReceivedGood() As Decimal
            Get
                Return Me.totalBalanceNotReceivedGoodField
            End Get
            Set
                Me.totalBalanceNotReceivedGoodField = value
            End Set
        End Property
        
        Public Property TotalBalance() As Decimal
            Get
                Return Me.totalBalanceField
            End Get
            Set
                Me.totalBalanceField = value
            End Set
        End Property
        
        Public Property CreditTerm() As Integer
            Get
                Return Me.creditTermField
            End Get
            Set
                Me.creditTermField = value
            End Set
        End Property
        
        Public Property ShippingTotalThirdParty() As Decimal
            Get
                Return Me.shippingTotalThirdPartyField
            End Get
            Set
                Me.shippingTotalThirdPartyField = value
            End Set
        End Property
        
        Public Property ShipToAddress() As Address
            Get
                Return Me.shipToAddressField
            End Get
            Set
                Me.shipToAddressField = value
            End Set
        End Property
        
        Public Property IsExported() As Boolean
            Get
                Return Me.isExportedField
            End Get
            Set
                Me.isExportedField = value
            End Set
        End Property
        
        Public Property DiscountTotal() As Decimal
            Get
                Return Me.discountTotalField
            End Get
            Set
                Me.discountTotalField = value
            End Set
        End Property
        
        Public Property ExpectedDeliveryDate() As Date
            Get
                Return Me.expectedDeliveryDateField
            End Get
            Set
                Me.expectedDeliveryDateField = value
            End Set
        End Property
        
        Public Property Memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property
        
        Public Property VendorInvoiceFileNameOriginal() As String
            Get
                Return Me.vendorInvoiceFileNameOriginalField
            End Get
            Set
                Me.vendorInvoiceFileNameOriginalField = value
            End Set
        End Property
        
        Public Property VendorInvoiceFileName() As String
            Get
                Return Me.vendorInvoiceFileNameField
            End Get
            Set
                Me.vendorInvoiceFileNameField = value
            End Set
        End Property
        
        Public Property VendorInvoiceNumber() As String
            Get
                Return Me.vendorInvoiceNumberField
            End Get
            Set
                Me.vendorInvoiceNumberField = value
            End Set
        End Property
        
        Public Property DropShipOrderNumber() As Integer
            Get
                Return Me.dropShipOrderNumberField
            End Get
            Set
                Me.dropShipOrderNumberField = value
            End Set
        End Property
        
        Public Property Approved() As Boolean
            Get
                Return Me.approvedField
            End Get
            Set
                Me.approvedField = value
            End Set
        End Property
        
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        Public Property ReceivingStatus() As PurchaseReceiveStatusCodeType
            Get
                Return Me.receivingStatusField
            End Get
            Set
                Me.receivingStatusField = value
            End Set
        End Property
        
        Public Property Priority() As PriorityCodeType
            Get
                Return Me.priorityField
            End Get
            Set
                Me.priorityField = value
            End Set
        End Property
        
        Public Property CourierService() As String
            Get
                Return Me.courierServiceField
            End Get
            Set
                Me.courierServiceField = value
            End Set
        End Property
        
        Public Property ShippedOn() As Date
            Get
                Return Me.shippedOnField
            End Get
            Set
                Me.shippedOnField = value
            End Set
        End Property
        
        Public Property TrackingNumber() As String
            Get
                Return Me.trackingNumberField
            End Get
            Set
                Me.trackingNumberField = value
            End Set
        End Property
        
        Public Property ShippingStatus() As PurchaseShippingStatus
            Get
                Return Me.shippingStatusField
            End Get
            Set
                Me.shippingStatusField = value
            End Set
        End Property
        
        Public Property ExtraCharges() As Decimal
            Get
                Return Me.extraChargesField
            End Get
            Set
                Me.extraChargesField = value
            End Set
        End Property
        
        Public Property ReturnFeeType() As ReturnFeeType
            Get
                Return Me.returnFeeTypeField
            End Get
            Set
                Me.returnFeeTypeField = value
            End Set
        End Property
        
        Public Property ReturnFee() As Decimal
            Get
                Return Me.returnFeeField
            End Get
            Set
                Me.returnFeeField = value
            End Set
        End Property
        
        Public Property TotalReturnFee() As Decimal
            Get
                Return Me.totalReturnFeeField
            End Get
            Set
                Me.totalReturnFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting Payments stores the caller's array directly, so later changes the caller makes
        ''' to that array show up here as well. Assign a copy when the purchase must not follow such
        ''' changes.
        ''' </summary>
        Public Property Payments() As PurchasePayment()
            Get
                Return Me.paymentsField
            End Get
            Set
                Me.paymentsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Products follows the same rule as Payments: it makes no copy and never turns Nothing
        ''' into an empty array. A purchase read without an item element yields Nothing, and a For
        ''' Each over it throws NullReferenceException.
        ''' </summary>
        Public Property Products() As PurchaseItem()
            Get
                Return Me.productsField
            End Get
            Set
                Me.productsField = value
            End Set
        End Property
        
        Public Property PurchaseTitle() As String
            Get
                Return Me.purchaseTitleField
            End Get
            Set
                Me.purchaseTitleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A newly constructed Purchase has ID 0 until it is set. PurchasePayment, PurchaseItemKit
        ''' and PurchaseNote refer to a purchase only by copying this number into their own
        ''' PurchaseID.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property VendorID() As Integer
            Get
                Return Me.vendorIDField
            End Get
            Set
                Me.vendorIDField = value
            End Set
        End Property
        
        Public Property CreatedOn() As Date
            Get
                Return Me.createdOnField
            End Get
            Set
                Me.createdOnField = value
            End Set
        End Property
        
        Public Property CreatedBy() As Integer
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        Public Property OrderTotal() As Decimal
            Get
                Return Me.orderTotalField
            End Get
            Set
                Me.orderTotalField = value
            End Set
        End Property
        
        Public Property TaxTotal() As Decimal
            Get
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
            End Set
        End Property
        
        Public Property ShippingTotal() As Decimal
            Get
                Return Me.shippingTotalField
            End Get
            Set
                Me.shippingTotalField = value
            End Set
        End Property
        
        Public Property GrandTotal() As Decimal
            Get
                Return Me.grandTotalField
            End Get
            Set
                Me.grandTotalField = value
            End Set
        End Property
        
        Public Property DateOrdered() As Date
            Get
                Return Me.dateOrderedField
            End Get
            Set
                Me.dateOrderedField = value
            End Set
        End Property
        
        Public Property LastRevisedOn() As Date
            Get
                Return Me.lastRevisedOnField
            End Get
            Set
                Me.lastRevisedOnField = value
            End Set
        End Property
        
        Public Property RevisedBy() As Integer
            Get
                Return Me.revisedByField
            End Get
            Set
                Me.revisedByField = value
            End Set
        End Property
        
        Public Property Status() As PurchaseStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property IsExportedToPVX() As Boolean
            Get
                Return Me.isExportedToPVXField
            End Get
            Set
                Me.isExportedToPVXField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This counter sits beside IsExportedToPVX, but nothing here raises it or resets it when
        ''' that flag changes.
        ''' </summary>
        Public Property ExportedToPVXErrorCount() As Integer
            Get
                Return Me.exportedToPVXErrorCountField
            End Get
            Set
                Me.exportedToPVXErrorCountField = value
            End Set
        End Property
        
        Public Property PaymentStatus() As OrderPaymentStatus2
            Get
                Return Me.paymentStatusField
            End Get
            Set
                Me.paymentStatusField = value
            End Set
        End Property
        
        Public Property RequestedOn() As Date
            Get
                Return Me.requestedOnField
            End Get
            Set
                Me.requestedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This flag is stored apart from ReceivingStatus and Approved, and this class lets it be
        ''' True whatever those hold.
        ''' </summary>
        Public Property ReleaseForReceiving() As Boolean
            Get
                Return Me.releaseForReceivingField
            End Get
            Set
                Me.releaseForReceivingField = value
            End Set
        End Property
        
        Public Property ExtraCostPerUnitTotal() As Decimal
            Get
                Return Me.extraCostPerUnitTotalField
            End Get
            Set
                Me.extraCostPerUnitTotalField = value
            End Set
        End Property
        
        Public Property ExtraCostPerUnitPOBasedTotal() As Decimal
            Get
                Return Me.extraCostPerUnitPOBasedTotalField
            End Get
            Set
                Me.extraCostPerUnitPOBasedTotalField = value
            End Set
        End Property
        
        Public Property QBExported() As Boolean
            Get
                Return Me.qBExportedField
            End Get
            Set
                Me.qBExportedField = value
            End Set
        End Property
        
        Public Property ShippingCarrier() As String
            Get
                Return Me.shippingCarrierField
            End Get
            Set
                Me.shippingCarrierField = value
            End Set
        End Property
        
        Public Property ShippingService() As String
            Get
                Return Me.shippingServiceField
            End Get
            Set
                Me.shippingServiceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Address lives in a different XML namespace from Purchase and derives from
    ''' BusinessEntityBase. Its own child elements are written and expected in that namespace, so
    ''' XML that puts them in the Purchase namespace leaves the matching properties unset instead of
    ''' failing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Contacts/Address")>  _
    Public Class Address
        Inherits BusinessEntityBase
        
        ''' <summary>
        ''' ClientID and UserID are separate Integer owners, each 0 when unset; nothing here
        ''' requires exactly one of them to be filled.
        ''' </summary>
        Private clientIDField As Integer
        
        Private userIDField As Integer
        
        Private homePhoneExtField As String
        
        Private phoneNumberExtField As String
        
        ''' <summary>
        ''' Both role flags can be True at once or both False. They are not tied to whether the
        ''' instance is used as BillToAddress or ShipToAddress on a Purchase.
        ''' </summary>
        Private isShippingAddressField As Boolean
        
        Private isBillingAddressField As Boolean
        
        Private addressClassificationField As AddressClassificationType
        
        Private notesField As String
        
        ''' <summary>
        ''' HomePhone and PhoneNumber each have a separate extension string. The class never joins a
        ''' number to its extension, so anything that displays or dials one must combine the pair
        ''' itself.
        ''' </summary>
        Private homePhoneField As String
        
        Private emailAddressField As String
        
        Private addressStatusField As AddressStatus
        
        Private addressSourceField As AddressSource
        
        ''' <summary>
        ''' Address keeps its own ID, separate from the ID of any Purchase that holds it, and reads
        ''' 0 when unset.
        ''' </summary>
        Private idField As Integer
        
        Private firstNameField As String
        
        Private middleInitialField As String
        
        Private lastNameField As String
        
        Private companyNameField As String
        
        Private streetLine1Field As String
        
        Private streetLine2Field As String
        
        Private cityField As String
        
        ''' <summary>
        ''' StateName and StateCode are stored independently, as are CountryName and CountryCode. No
        ''' lookup fills one from the other, and nothing checks the length or form of a code.
        ''' </summary>
        Private stateNameField As String
        
        Private stateCodeField As String
        
        ''' <summary>
        ''' Stored as a String, so postal codes keep leading zeros and letters: "01234" stays
        ''' "01234", where an Integer would give 1234.
        ''' </summary>
        Private postalCodeField As String
        
        Private countryNameField As String
        
        Private countryCodeField As String
        
        Private phoneNumberField As String
        
        Private faxNumberField As String
        
        ''' <summary>
        ''' Kept as a plain String rather than a Uri, so nothing here checks its format.
        ''' </summary>
        Private webSiteURLField As String
        
        Public Property ClientID() As Integer
            Get
                Return Me.clientIDField
            End Get
            Set
                Me.clientIDField = value
            End Set
        End Property
        
        Public Property UserID() As Integer
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        Public Property HomePhoneExt() As String
            Get
                Return Me.homePhoneExtField
            End Get
            Set
                Me.homePhoneExtField = value
            End Set
        End Property
        
        Public Property PhoneNumberExt() As String
            Get
                Return Me.phoneNumberExtField
            End Get
            Set
                Me.phoneNumberExtField = value
            End Set
        End Property
        
        Public Property IsShippingAddress() As Boolean
            Get
                Return Me.isShippingAddressField
            End Get
            Set
                Me.isShippingAddressField = value
            End Set
        End Property
        
        Public Property IsBillingAddress() As Boolean
            Get
                Return Me.isBillingAddressField
            End Get
            Set
                Me.isBillingAddressField = value
            End Set
        End Property
        
        Public Property AddressClassification() As AddressClassificationType
            Get
                Return Me.addressClassificationField
            End Get
            Set
                Me.addressClassificationField = value
            End Set
        End Property
        
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        Public Property HomePhone() As String
            Get
                Return Me.homePhoneField
            End Get
            Set
                Me.homePhoneField = value
            End Set
        End Property
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        Public Property AddressStatus() As AddressStatus
            Get
                Return Me.addressStatusField
            End Get
            Set
                Me.addressStatusField = value
            End Set
        End Property
        
        Public Property AddressSource() As AddressSource
            Get
                Return Me.addressSourceField
            End Get
            Set
                Me.addressSourceField = value
            End Set
        End Property
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property MiddleInitial() As String
            Get
                Return Me.middleInitialField
            End Get
            Set
                Me.middleInitialField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        Public Property StreetLine1() As String
            Get
                Return Me.streetLine1Field
            End Get
            Set
                Me.streetLine1Field = value
            End Set
        End Property
        
        Public Property StreetLine2() As String
            Get
                Return Me.streetLine2Field
            End Get
            Set
                Me.streetLine2Field = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property StateName() As String
            Get
                Return Me.stateNameField
            End Get
            Set
                Me.stateNameField = value
            End Set
        End Property
        
        Public Property StateCode() As String
            Get
                Return Me.stateCodeField
            End Get
            Set
                Me.stateCodeField = value
            End Set
        End Property
        
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
        
        Public Property CountryName() As String
            Get
                Return Me.countryNameField
            End Get
            Set
                Me.countryNameField = value
            End Set
        End Property
        
        Public Property CountryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set
                Me.countryCodeField = value
            End Set
        End Property
        
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
            End Set
        End Property
        
        Public Property FaxNumber() As String
            Get
                Return Me.faxNumberField
            End Get
            Set
                Me.faxNumberField = value
            End Set
        End Property
        
        Public Property WebSiteURL() As String
            Get
                Return Me.webSiteURLField
            End Get
            Set
                Me.webSiteURLField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This abstract base has no members. Its XmlIncludeAttribute registers Address with
    ''' XmlSerializer, so a member typed as this base can hold an Address and is written with an
    ''' xsi:type attribute naming the derived type; without the include, such an Address would make
    ''' serialization throw. As MustInherit, the class cannot be instantiated itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Contacts/Address"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Address))>  _
    Public MustInherit Class BusinessEntityBase
    End Class
    
    ''' <summary>
    ''' A single payment row. It links to its purchase only through PurchaseID, and nothing checks
    ''' that value against the ID of the Purchase whose Payments array holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchasePayment
        
        Private referenceNumberField As String
        
        Private paymentTypeField As PaymentRecordType1
        
        ''' <summary>
        ''' An Integer identifier only, 0 when unset; this class holds no other card data.
        ''' </summary>
        Private creditCardIdField As Integer
        
        Private idField As Integer
        
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' AmountPaid has no sign or range check, so negative amounts pass through unchanged.
        ''' Summing AmountPaid over Payments gives a figure that nothing here compares with
        ''' GrandTotal or TotalBalance.
        ''' </summary>
        Private amountPaidField As Decimal
        
        Private paymentMethodField As PaymentMethod1
        
        ''' <summary>
        ''' PaidOn and PaidBy follow the same rule as the other dates and user IDs in this file:
        ''' they never hold Nothing, and read as Date's default value and 0 when unset.
        ''' </summary>
        Private paidOnField As Date
        
        Private paidByField As Integer
        
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
            End Set
        End Property
        
        Public Property PaymentType() As PaymentRecordType1
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        Public Property CreditCardId() As Integer
            Get
                Return Me.creditCardIdField
            End Get
            Set
                Me.creditCardIdField = value
            End Set
        End Property
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        Public Property AmountPaid() As Decimal
            Get
                Return Me.amountPaidField
            End Get
            Set
                Me.amountPaidField = value
            End Set
        End Property
        
        Public Property PaymentMethod() As PaymentMethod1
            Get
                Return Me.paymentMethodField
            End Get
            Set
                Me.paymentMethodField = value
            End Set
        End Property
        
        Public Property PaidOn() As Date
            Get
                Return Me.paidOnField
            End Get
            Set
                Me.paidOnField = value
            End Set
        End Property
        
        Public Property PaidBy() As Integer
            Get
                Return Me.paidByField
            End Get
            Set
                Me.paidByField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One component line of a kit, tied to its purchase by PurchaseID and to its item by
    ''' PurchaseItemID. Both links are by value only, and the class holds no reference to either
    ''' object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseItemKit
        
        Private idField As Integer
        
        Private purchaseIDField As Integer
        
        Private purchaseItemIDField As Integer
        
        ''' <summary>
        ''' ProductID is a String, unlike the Integer ID, PurchaseID and PurchaseItemID in this
        ''' class, so matching it against an integer key needs an explicit conversion under Option
        ''' Strict. It is typed the same as the ProductID filter in PurchaseOrderSearchOptions.
        ''' </summary>
        Private productIDField As String
        
        Private productNameField As String
        
        ''' <summary>
        ''' A whole-number quantity, so fractional amounts cannot be carried, and nothing here
        ''' rejects 0 or negative values.
        ''' </summary>
        Private qtyInKitField As Integer
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        Public Property PurchaseItemID() As Integer
            Get
                Return Me.purchaseItemIDField
            End Get
            Set
                Me.purchaseItemIDField = value
            End Set
        End Property
        
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
            End Set
        End Property
        
        Public Property QtyInKit() As Integer
            Get
                Return Me.qtyInKitField
            End Get
            Set
                Me.qtyInKitField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A note record tied to a purchase by its PurchaseID value. CreatedBy and ModifiedBy are both
    ''' Integer user IDs, but only a creation date is stored, so nothing here records when a
    ''' modification happened.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseNote
        
        Private idField As Integer
        
        Private purchaseIDField As Integer
        
        Private createdOnField As Date
        
        Private noteField As String
        
        Private createdByField As Integer
        
        Private modifiedByField As Integer
        
        Private colorField As String
        
        Private isPinnedField As Boolean
        
        Private titleField As String
        
        ''' <summary>
        ''' TaggedUsers is a single String while UserNamesToNotify is an array. No code here parses
        ''' the former or keeps the two in step.
        ''' </summary>
        Private taggedUsersField As String
        
        ''' <summary>
        ''' XmlSerializer writes this as a wrapper element with one string child per name. Nothing
        ''' and an empty array produce different XML, and the getter returns the stored array
        ''' itself, not a copy.
        ''' </summary>
        Private userNamesToNotifyField() As String
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        Public Property CreatedOn() As Date
            Get
                Return Me.createdOnField
            End Get
            Set
                Me.createdOnField = value
            End Set
        End Property
        
        Public Property Note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        Public Property CreatedBy() As Integer
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        Public Property ModifiedBy() As Integer
            Get
                Return Me.modifiedByField
            End Get
            Set
                Me.modifiedByField = value
            End Set
        End Property
        
        Public Property Color() As String
            Get
                Return Me.colorField
            End Get
            Set
                Me.colorField = value
            End Set
        End Property
        
        Public Property IsPinned() As Boolean
            Get
                Return Me.isPinnedField
            End Get
            Set
                Me.isPinnedField = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        Public Property TaggedUsers() As String
            Get
                Return Me.taggedUsersField
            End Get
            Set
                Me.taggedUsersField = value
            End Set
        End Property
        
        Public Property UserNamesToNotify() As String()
            Get
                Return Me.userNamesToNotifyField
            End Get
            Set
                Me.userNamesToNotifyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A reduced result row holding only an order ID, a vendor name and a grand total. The vendor
    ''' appears as a name string rather than the Integer VendorID that Purchase uses, so
    ''' PurchaseOrderID is the only value that relates a row to a full Purchase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class FindPurchaseOrdersLiteResponse
        
        Private purchaseOrderIDField As Integer
        
        Private vendorNameField As String
        
        Private grandTotalField As Decimal
        
        Public Property PurchaseOrderID() As Integer
            Get
                Return Me.purchaseOrderIDField
            End Get
            Set
                Me.purchaseOrderIDField = value
            End Set
        End Property
        
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        Public Property GrandTotal() As Decimal
            Get
                Return Me.grandTotalField
            End Get
            Set
                Me.grandTotalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Filter values for a purchase-order search, each a plain settable value with only its type's
    ''' default. Nothing here validates ranges or marks which filters are in use, so 0, False and
    ''' Nothing are the only "unset" signals the receiver can see.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseOrderSearchOptions
        
        ''' <summary>
        ''' POStatus and POStatusNull are both plain Integers, unlike the PurchaseStatus enum on
        ''' Purchase. This class gives neither any meaning beyond storing it.
        ''' </summary>
        Private pOStatusField As Integer
        
        Private pOStatusNullField As Integer
        
        Private priorityField As Integer
        
        Private paymentStatusField As Integer
        
        Private shippingStatusField As Integer
        
        ''' <summary>
        ''' Nothing is left out of the XML, while an empty string is sent as an empty element, so
        ''' the receiver can tell an untouched vendor filter from an empty one.
        ''' </summary>
        Private vendorNameField As String
        
        Private buyerField As Integer
        
        ''' <summary>
        ''' The date filters are Strings, not Date, so no parsing or format check happens here and
        ''' the text is sent exactly as assigned. A "from" value later than the "to" value is not
        ''' rejected.
        ''' </summary>
        Private createDateFromField As String
        
        Private createDateToField As String
        
        Private orderDateFromField As String
        
        Private orderDateToField As String
        
        Private productIDField As String
        
        Private pONumberField As String
        
        Private vendorInvoiceNoField As String
        
        Private descriptionField As String
        
        Private receivedField As Integer
        
        Private approvedField As Integer
        
        ''' <summary>
        ''' FilterByWarehouse and WarehouseID are set independently. Both True with a WarehouseID of
        ''' 0 and False with a nonzero WarehouseID are accepted here.
        ''' </summary>
        Private filterByWarehouseField As Boolean
        
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' GrandTotalFrom/GrandTotalTo and UnitsFrom/UnitsTo are Decimal ranges with no order
        ''' check. All four default to 0, so an untouched instance sends ranges of 0 to 0.
        ''' </summary>
        Private grandTotalFromField As Decimal
        
        Private grandTotalToField As Decimal
        
        Private unitsFromField As Decimal
        
        Private unitsToField As Decimal
        
        ''' <summary>
        ''' POtype differs from Purchase.POType only in letter case. XmlSerializer matches element
        ''' names case-sensitively, so the element written here is POtype, and recasing the property
        ''' changes what the receiver sees.
        ''' </summary>
        Private pOtypeField As Integer
        
        Private amazonMerchantIDField As Integer
        
        ''' <summary>
        ''' A single String; nothing here splits it into separate keywords, so any tokenising is
        ''' done by whatever reads the search options.
        ''' </summary>
        Private productNameKeywordsField As String
        
        Public Property POStatus() As Integer
            Get
                Return Me.pOStatusField
            End Get
            Set
                Me.pOStatusField = value
            End Set
        End Property
        
        Public Property POStatusNull() As Integer
            Get
                Return Me.pOStatusNullField
            End Get
            Set
                Me.pOStatusNullField = value
            End Set
        End Property
        
        Public Property Priority() As Integer
            Get
                Return Me.priorityField
            End Get
            Set
                Me.priorityField = value
            End Set
        End Property
        
        Public Property PaymentStatus() As Integer
            Get
                Return Me.paymentStatusField
            End Get
            Set
                Me.paymentStatusField = value
            End Set
        End Property
        
        Public Property ShippingStatus() As Integer
            Get
                Return Me.shippingStatusField
            End Get
            Set
                Me.shippingStatusField = value
            End Set
        End Property
        
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        Public Property Buyer() As Integer
            Get
                Return Me.buyerField
            End Get
            Set
                Me.buyerField = value
            End Set
        End Property
        
        Public Property CreateDateFrom() As String
            Get
                Return Me.createDateFromField
            End Get
            Set
                Me.createDateFromField = value
            End Set
        End Property
        
        Public Property CreateDateTo() As String
            Get
                Return Me.createDateToField
            End Get
            Set
                Me.createDateToField = value
            End Set
        End Property
        
        Public Property OrderDateFrom() As String
            Get
                Return Me.orderDateFromField
            End Get
            Set
                Me.orderDateFromField = value
            End Set
        End Property
        
        Public Property OrderDateTo() As String
            Get
                Return Me.orderDateToField
            End Get
            Set
                Me.orderDateToField = value
            End Set
        End Property
        
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        Public Property PONumber() As String
            Get
                Return Me.pONumberField
            End Get
            Set
                Me.pONumberField = value
            End Set
        End Property
        
        Public Property VendorInvoiceNo() As String
            Get
                Return Me.vendorInvoiceNoField
            End Get
            Set
                Me.vendorInvoiceNoField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property Received() As Integer
            Get
                Return Me.receivedField
            End Get
            Set
                Me.receivedField = value
            End Set
        End Property
        
        Public Property Approved() As Integer
            Get
                Return Me.approvedField
            End Get
            Set
                Me.approvedField = value
            End Set
        End Property
        
        Public Property FilterByWarehouse() As Boolean
            Get
                Return Me.filterByWarehouseField
            End Get
            Set
                Me.filterByWarehouseField = value
            End Set
        End Property
        
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
            End Set
        End Property
        
        Public Property GrandTotalFrom() As Decimal
            Get
                Return Me.grandTotalFromField
            End Get
            Set
                Me.grandTotalFromField = value
            End Set
        End Property
        
        Public Property GrandTotalTo() As Decimal
            Get
                Return Me.grandTotalToField
            End Get
            Set
                Me.grandTotalToField = value
            End Set
        End Property
        
        Public Property UnitsFrom() As Decimal
            Get
                Return Me.unitsFromField
            End Get
            Set
                Me.unitsFromField = value
            End Set
        End Property
        
        Public Property UnitsTo() As Decimal
            Get
                Return Me.unitsToField
            End Get
            Set
                Me.unitsToField = value
            End Set
        End Property
        
        Public Property POtype() As Integer
            Get
                Return Me.pOtypeField
            End Get
            Set
                Me.pOtypeField = value
            End Set
        End Property
        
        Public Property AmazonMerchantID() As Integer
            Get
                Return Me.amazonMerchantIDField
            End Get
            Set
                Me.amazonMerchantIDField = value
            End Set
        End Property
        
        Public Property ProductNameKeywords() As String
            Get
                Return Me.productNameKeywordsField
            End Get
            Set
                Me.productNameKeywordsField = value
            End Set
        End Property
    End Class
    
End Namespace
