' Carries one payment record for an order: amount, method and status, card, check, gift
' certificate and purchase-order details, processor request, response and reference codes, and
' refund-related flags and dates. Every property reads and writes its own private field directly,
' so no value is validated, derived or kept consistent with another, and callers must keep related
' members such as the card fields and the payment method in step themselves. The XmlType attribute
' sets the XML namespace used when the XML serializer maps the type, and enum-typed members are
' written as the names of their enum members.
Imports System.ComponentModel

Namespace POServices

  ''' <summary>
  ''' DebuggerStepThrough keeps the debugger from stepping into the many one-line accessors, and
  ''' Serializable also permits runtime serialization of the private fields.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
   System.SerializableAttribute(),
   System.Diagnostics.DebuggerStepThroughAttribute(),
   System.ComponentModel.DesignerCategoryAttribute("code"),
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Orders/OrderPayment")>
  Public Class OrderPayment

    ''' <summary>
    ''' Decimal values such as this one, the transaction fee and Amount are stored exactly as given
    ''' with no rounding or sign check, so any scale or a negative value is kept as supplied.
    ''' </summary>
    Private salesTaxRefundedField As Decimal

    ''' <summary>
    ''' Enum fields start at the member whose value is 0, since no constructor sets them; when read
    ''' from XML, text naming no member of the enum makes deserialization fail.
    ''' </summary>
    Private currentApplicationIDField As ApplicationType

    Private paymentTransactionFeeField As Decimal

    Private isCardPresentField As Boolean

    ''' <summary>
    ''' Like the other Boolean flags, this one is False until set, so a freshly created payment
    ''' reads as not exported.
    ''' </summary>
    Private bPaymentExportedField As Boolean

    Private transactionReferenceNumberAuthField As String

    Private reasonField As String

    ''' <summary>
    ''' UserID defaults to 0, so a value of 0 cannot be told apart from one that was never assigned.
    ''' </summary>
    Private userIDField As Integer

    ''' <summary>
    ''' FullRequest and FullResponse are strings with no length check, held and serialized verbatim,
    ''' so whatever text is put here goes out in the XML unchanged.
    ''' </summary>
    Private fullResponseField As String

    Private fullRequestField As String

    Private aVSResponseCodeField As String

    Private processorComponentIDField As String

    Private checkRoutingNumberField As String

    Private checkAccountNumberField As String

    Private cVVResponseField As String

    Private cAVVResponseField As String

    Private cVVCodeField As String

    Private paymentStatusField As PaymentStatus

    Private idField As Integer

    ''' <summary>
    ''' Date fields default to Date.MinValue when never assigned, which is what an unset audit date
    ''' or submission date reads as.
    ''' </summary>
    Private auditDateField As Date

    Private paymentTypeField As PaymentRecordType

    Private paymentMethodField As PaymentMethod

    Private amountField As Decimal

    Private checkNumberField As String

    Private giftCertificateNumberField As String

    Private creditCardTypeField As CreditCardType

    Private creditCardNumberField As String

    ''' <summary>
    ''' Expiry month and year are plain integers with no range check: 0 for both means never set,
    ''' and a month such as 13 is accepted and stored as is.
    ''' </summary>
    Private creditCardExpMonthField As Integer

    Private creditCardExpYearField As Integer

    Private creditCardHolderField As String

    Private transactionReferenceNumberField As String

    Private transactionResponseCodeField As String

    Private noteField As String

    ''' <summary>
    ''' OrderID is the only link from this record to its order; nothing in this class checks that it
    ''' matches an existing order.
    ''' </summary>
    Private orderIDField As Integer

    Private purchaseOrderNumberField As String

    ''' <summary>
    ''' AuthorizationOnly is a stored flag that no member of this class reads, so setting it changes
    ''' nothing here beyond the serialized value.
    ''' </summary>
    Private authorizationOnlyField As Boolean

    ''' <summary>
    ''' The refund-submission flag and its date are independent fields, so setting one does not set
    ''' the other; a True flag paired with a Date.MinValue date is representable.
    ''' </summary>
    Private submitRefundtoTaxJarField As Boolean

    Private submitRefundtoTaxJarOnField As Date

    ''' <summary>
    ''' UniqueTransRefNo, TransactionReferenceNumber and TransactionReferenceNumberAuth are separate
    ''' strings with no link enforced between them, so each must be set on its own.
    ''' </summary>
    Private uniqueTransRefNoField As String

    '''<remarks/>
    Public Property SalesTaxRefunded() As Decimal
      Get
        Return Me.salesTaxRefundedField
      End Get
      Set
        Me.salesTaxRefundedField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CurrentApplicationID() As ApplicationType
      Get
        Return Me.currentApplicationIDField
      End Get
      Set
        Me.currentApplicationIDField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property PaymentTransactionFee() As Decimal
      Get
        Return Me.paymentTransactionFeeField
      End Get
      Set
        Me.paymentTransactionFeeField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property IsCardPresent() As Boolean
      Get
        Return Me.isCardPresentField
      End Get
      Set
        Me.isCardPresentField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property bPaymentExported() As Boolean
      Get
        Return Me.bPaymentExportedField
      End Get
      Set
        Me.bPaymentExportedField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property TransactionReferenceNumberAuth() As String
      Get
        Return Me.transactionReferenceNumberAuthField
      End Get
      Set
        Me.transactionReferenceNumberAuthField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property Reason() As String
      Get
        Return Me.reasonField
      End Get
      Set
        Me.reasonField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property UserID() As Integer
      Get
        Return Me.userIDField
      End Get
      Set
        Me.userIDField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property FullResponse() As String
      Get
        Return Me.fullResponseField
      End Get
      Set
        Me.fullResponseField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property FullRequest() As String
      Get
        Return Me.fullRequestField
      End Get
      Set
        Me.fullRequestField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property AVSResponseCode() As String
      Get
        Return Me.aVSResponseCodeField
      End Get
      Set
        Me.aVSResponseCodeField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property ProcessorComponentID() As String
      Get
        Return Me.processorComponentIDField
      End Get
      Set
        Me.processorComponentIDField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CheckRoutingNumber() As String
      Get
        Return Me.checkRoutingNumberField
      End Get
      Set
        Me.checkRoutingNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CheckAccountNumber() As String
      Get
        Return Me.checkAccountNumberField
      End Get
      Set
        Me.checkAccountNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CVVResponse() As String
      Get
        Return Me.cVVResponseField
      End Get
      Set
        Me.cVVResponseField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CAVVResponse() As String
      Get
        Return Me.cAVVResponseField
      End Get
      Set
        Me.cAVVResponseField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CVVCode() As String
      Get
        Return Me.cVVCodeField
      End Get
      Set
        Me.cVVCodeField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property PaymentStatus() As PaymentStatus
      Get
        Return Me.paymentStatusField
      End Get
      Set
        Me.paymentStatusField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property ID() As Integer
      Get
        Return Me.idField
      End Get
      Set
        Me.idField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property AuditDate() As Date
      Get
        Return Me.auditDateField
      End Get
      Set
        Me.auditDateField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property PaymentType() As PaymentRecordType
      Get
        Return Me.paymentTypeField
      End Get
      Set
        Me.paymentTypeField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property PaymentMethod() As PaymentMethod
      Get
        ' PaymentMethod and PaymentType are separate enums set independently; no member here
        ' checks that the method matches which card, check or certificate fields are filled.
        Return Me.paymentMethodField
      End Get
      Set
        Me.paymentMethodField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property Amount() As Decimal
      Get
        Return Me.amountField
      End Get
      Set
        Me.amountField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CheckNumber() As String
      Get
        Return Me.checkNumberField
      End Get
      Set
        Me.checkNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property GiftCertificateNumber() As String
      Get
        Return Me.giftCertificateNumberField
      End Get
      Set
        Me.giftCertificateNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CreditCardType() As CreditCardType
      Get
        Return Me.creditCardTypeField
      End Get
      Set
        Me.creditCardTypeField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CreditCardNumber() As String
      Get
        Return Me.creditCardNumberField
      End Get
      Set
        Me.creditCardNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CreditCardExpMonth() As Integer
      Get
        Return Me.creditCardExpMonthField
      End Get
      Set
        Me.creditCardExpMonthField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CreditCardExpYear() As Integer
      Get
        Return Me.creditCardExpYearField
      End Get
      Set
        Me.creditCardExpYearField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CreditCardHolder() As String
      Get
        Return Me.creditCardHolderField
      End Get
      Set
        Me.creditCardHolderField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property TransactionReferenceNumber() As String
      Get
        Return Me.transactionReferenceNumberField
      End Get
      Set
        Me.transactionReferenceNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property TransactionResponseCode() As String
      Get
        Return Me.transactionResponseCodeField
      End Get
      Set
        Me.transactionResponseCodeField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property Note() As String
      Get
        Return Me.noteField
      End Get
      Set
        Me.noteField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property OrderID() As Integer
      Get
        Return Me.orderIDField
      End Get
      Set
        Me.orderIDField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property PurchaseOrderNumber() As String
      Get
        Return Me.purchaseOrderNumberField
      End Get
      Set
        Me.purchaseOrderNumberField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property AuthorizationOnly() As Boolean
      Get
        Return Me.authorizationOnlyField
      End Get
      Set
        Me.authorizationOnlyField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property SubmitRefundtoTaxJar() As Boolean
      Get
        Return Me.submitRefundtoTaxJarField
      End Get
      Set
        Me.submitRefundtoTaxJarField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property SubmitRefundtoTaxJarOn() As Date
      Get
        Return Me.submitRefundtoTaxJarOnField
      End Get
      Set
        Me.submitRefundtoTaxJarOnField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property UniqueTransRefNo() As String
      Get
        ' Nothing is returned when the reference was never set, and the XML serializer then omits
        ' the element rather than writing an empty one.
        Return Me.uniqueTransRefNoField
      End Get
      Set
        Me.uniqueTransRefNoField = Value
      End Set
    End Property
  End Class

End Namespace
