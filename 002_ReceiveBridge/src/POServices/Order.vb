Option Strict On
Option Explicit On


Namespace POServices
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Orders/Order")>  _
    Partial Public Class Order
        Inherits Object
        
        ''' <summary>
        ''' Order carries one order between this tool and the order-management web service. Every
        ''' property below reads or writes its own backing field directly, with no validation, no
        ''' defaults and no change notification, so any rule linking two properties has to be kept
        ''' by the calling code. Fields of type Boolean, Integer, Decimal and Date start as False,
        ''' 0, 0D and Date.MinValue. String, array and Address fields start as Nothing. The class is
        ''' Partial, so extra members can go in a separate Partial Class Order in
        ''' ReceiveBridge.POServices. XmlSerializer puts the type in the Orders/Order XML namespace
        ''' given in the XmlType attribute, and changing that namespace stops incoming elements from
        ''' matching this type.
        ''' </summary>
        Private dropShipTypeField As DropShipTypeType
        
        ''' <summary>
        ''' Every field in this class is private and has no XmlElement or XmlIgnore attribute, so
        ''' XmlSerializer never reads a field directly and reaches each value only through the
        ''' public property of the same stem. The Serializable attribute works the other way:
        ''' runtime formatters copy these private fields by name. Renaming a field therefore changes
        ''' that stored form even while the property name, and with it the XML, stays the same.
        ''' Every field type must also be serializable for that path to work.
        ''' </summary>
        Private onHoldReasonField As OnHoldReasonCodeType
        
        ''' <summary>
        ''' With no Sub New declared, VB supplies an implicit parameterless constructor, and
        ''' XmlSerializer needs a parameterless constructor to build an Order while reading. Adding
        ''' a constructor that takes arguments, without also keeping a parameterless Sub New, makes
        ''' every later deserialization of Order fail. There are no field initializers either, so
        ''' each field begins at its type's default.
        ''' </summary>
        Private reEvaluateForPandLField As Boolean
        
        Private shippingPhoneNumberField As String
        
        Private shippingZipCodeField As String
        
        Private shippingStateField As String
        
        Private shipToFirstNameField As String
        
        Private shipToLastNameField As String
        
        Private billToFirstNameField As String
        
        Private billToLastNameField As String
        
        Private wasUnShippedField As Boolean
        
        Private unShippedOnField As Date
        
        Private unShippedByField As Integer
        
        Private pickingStatusField As OrderPickingStatus
        
        Private salesRepId2Field As Integer
        
        Private salesRepId3Field As Integer
        
        Private taxSubmittedToAPIField As Boolean
        
        Private taxSubmittedToAPIOnField As Date
        
        Private taxSubmittedToAPIFailureCountField As Integer
        
        Private wholesaleShipFromDateField As Date
        
        Private wholesaleShipToDateField As Date
        
        Private deliveryDateField As Date
        
        Private vATTotalField As Decimal
        
        Private vATRateField As Decimal
        
        Private taxTotalFromTaxAPIField As Decimal
        
        Private taxTotalFromTaxAPIDismissedField As Boolean
        
        Private doNotAllowToCreateRMAField As Boolean
        
        Private createdByQueuedJobIDField As Integer
        
        Private transactionSiteIDField As SiteCodeType
        
        Private salesRep1CommissionField As Decimal
        
        Private salesRep2CommissionField As Decimal
        
        Private salesRep3CommissionField As Decimal
        
        Private qBExportedByField As Integer
        
        Private backOrderStatusField As BackOrderStatusType
        
        Private orderSourceNameField As String
        
        Private doNotSendShippingToOrderSourceField As Boolean
        
        Private doNotAllowToSplitOrderField As Boolean
        
        Private srcUpdatedForShippingErrorMsgField As String
        
        Private destinationWarehouseCodeField As String
        
        Private orderLevelDiscountAmountField As Decimal
        
        Private orderLevelDiscountTypeField As DiscountAmountType
        
        Private orderCreationPendingField As Boolean
        
        Private orderCreatedViaPluginIDField As String
        
        Private forceUseFixedDiscountAmountField As Boolean
        
        Private enableCaseQtyField As Boolean
        
        Private estimatedDeliveryDateField As Date
        
        Private shippedVerifiedByField As Integer
        
        Private orderAcknowedgeForAcceptToChannelField As Boolean
        
        Private orderAcknowedgeForAcceptToChannelOnField As Date
        
        Private orderAcknowedgeForReleaseToChannelField As Boolean
        
        Private orderAcknowedgeForReleaseToChannelOnField As Date
        
        Private settlementDataAvailableDateField As Date
        
        Private orderSubTypeField As OrderSubTypeType
        
        Private cantUseReplacementItemField As Boolean
        
        Private orderQtyTotalIncludingKitField As Integer
        
        Private orderQtyTotalField As Integer
        
        Private orderItemsCountField As Integer
        
        Private shippingInsuranceAmountField As Decimal
        
        Private dontCountInventoryField As Boolean
        
        Private orderShippingPromiseDateReceivedField As Boolean
        
        Private orderCreationSourceApplicationField As OrderCreationSourceApplicationType
        
        Private shippingInsuranceCostField As Decimal
        
        Private doNotCreateLogField As Boolean
        
        Private trackingNumberField As String
        
        Private isInnoTracOrderField As Boolean
        
        Private shippingSourceCustomPluginIDField As String
        
        Private purchaseOrderIsTransShipmentField As Boolean
        
        Private linkedToPOIDField As Integer
        
        Private returnDocumentNumberField As String
        
        Private exportedReturnField As Boolean
        
        Private shippingSourceWarehouseIDField As String
        
        Private exportedTrackingField As Boolean
        
        Private deliveryDocumentNumberField As String
        
        Private preShipConfirmSentToChannelOnField As Date
        
        Private preShipConfirmSentToChannelField As Boolean
        
        Private preShipConfirmOnField As Date
        
        Private preShipConfirmField As Boolean
        
        Private exportedDocumentNumberField As String
        
        Private srcUpdatedForStatusChangeRequiredField As Boolean
        
        Private srcUpdatedForStatusChangeOnField As Date
        
        Private srcUpdatedForStatusChangeField As Boolean
        
        Private settlementDataAvailableField As Boolean
        
        Private shippedVerifiedField As Boolean
        
        Private shippingCostReturnStatusField As ShippingCostReturnStatusType
        
        Private shippingCostReturnedField As Decimal
        
        Private shippingRequiresThirdPartyReferenceField As String
        
        Private shippingRequiresThirdPartyField As Boolean
        
        Private confirmationLabelPrintedField As Boolean
        
        Private dropShipReminderLastSentOnField As Date
        
        Private dropShipReminderSentCountField As Integer
        
        Private paymentTermField As Integer
        
        Private currencyRateFromUSDField As Decimal
        
        Private currencyRateToUSDField As Decimal
        
        Private currencyRateFromHomeCurrencyCodeField As Decimal
        
        Private currencyRateToHomeCurrencyCodeField As Decimal
        
        Private lockedOnField As Date
        
        Private shipDateField As Date
        
        Private lockedByUserIDField As Integer
        
        Private orderShippingPromiseDateField As Date
        
        Private splittedFromOrderIDField As Integer
        
        Private invoiceSentToOrderSourceOnField As Date
        
        Private invoiceSentToOrderSourceField As Boolean
        
        Private shippingLockAcquiredByField As Integer
        
        Private shippingLockAcquiredOnField As Date
        
        Private clientIdField As Integer
        
        Private shippingCountryField As String
        
        Private forceUseFixedTaxAmountField As Boolean
        
        Private downloadedToSBOnField As Date
        
        Private downloadedToSBField As Boolean
        
        Private isTrackingExportedForPriceFallField As Boolean
        
        Private isExportdForPriceFallField As Boolean
        
        Private sentToCardProberResultField As String
        
        Private sentToCardProberOnField As Date
        
        Private sentToCardProberField As Boolean
        
        Private isManuallyPaidField As Boolean
        
        Private timeOfOrderOriginalField As Date
        
        Private dropShipFeeTotalField As Decimal
        
        Private srcUpdatedForShippingDismissedField As Boolean
        
        Private uniqueOrderSourceOrderIDField As String
        
        Private allowShippingWithoutPaymentField As Boolean
        
        Private recordCreatedOnField As Date
        
        Private productIDMostExpensiveInOrderField As String
        
        Private shippingSourceProfileIDField As Integer
        
        Private shippingSourceOrderIDField As String
        
        Private hasFraudAlertField As Boolean
        
        Private isBlackListedField As Boolean
        
        Private blackListedByRuleIDField As Integer
        
        Private requirePINToShipField As Boolean
        
        Private shippingSourceNotesField As String
        
        Private orderSourceDocumentIDField As String
        
        Private finalShippingCarrierField As FinalShippingCarrierType
        
        Private invoicePrintedCountField As Integer
        
        Private companyIDShipFromField As Integer
        
        Private shippingAddressOriginalField As Address
        
        Private warrantyTotalField As Decimal
        
        Private warrantyTextField As String
        
        Private purchaseOrderIDField As Integer
        
        Private packageTypeField As String
        
        Private giftWrapTypeField As String
        
        Private suggestedAddressesField() As Address
        
        Private lockShippingMethodField As Boolean
        
        Private shippedByField As Integer
        
        Private shippingMethodRequestedField As String
        
        Private addressVerificationFailureCountField As Integer
        
        Private addressVerificationErrorField As String
        
        Private addressVerifiedStatusField As AddressVerifiedStatusType
        
        Private shippingSourceField As ShippingSourceType
        
        Private fBAShippingStatusField As FBAShippingStatus
        
        Private orderCurrencyCodeField As CurrencyCodeType
        
        Private orderSiteCodeField As CountryCodeType
        
        Private importSourceUniqueIDField As String
        
        Private debugInformationField As String
        
        Private isGiftOrderField As Boolean
        
        Private eBaySellingManagerSalesRecordNumberField As String
        
        Private parentOrderIDField As Integer
        
        Private salesRepIdField As Integer
        
        Private readyToShipField As ReadyToShipStatusType
        
        Private readyToProcessField As ReadyToProcessStatusType
        
        Private referralURLField As String
        
        Private howHeardField As Integer
        
        Private dropShipStatusField As DropShipStatusType
        
        Private allowCombineShippingField As Boolean
        
        Private confirmedOnField As Date
        
        Private confirmedByField As Integer
        
        Private isConfirmedField As Boolean
        
        Private isWholeSaleOrderField As Boolean
        
        Private paymentRemindersLastSentOnField As Date
        
        Private feedBackRemindersLastSentOnField As Date
        
        Private paymentRemindersCountField As Integer
        
        Private feedBackRemindersCountField As Integer
        
        Private insuranceTotalField As Decimal
        
        Private insuranceIDField As Integer
        
        Private shippingWeightField As Decimal
        
        Private declaredValueField As Decimal
        
        Private requireDeliveryConfirmationField As Boolean
        
        Private requireSignatureConfirmationField As Boolean
        
        Private shipViaEndiciaField As Boolean
        
        Private customerIPField As String
        
        Private backOrderNotifiedByPhoneField As Boolean
        
        Private backOrderNotifiedByEmailField As Boolean
        
        Private customerServiceStatusDateField As Date
        
        Private statusDetailsField As String
        
        Private taxRateField As Decimal
        
        Private srcMarkedAsPaidErrCountField As Integer
        
        Private srcUpdatedForShippingErrCountField As Integer
        
        Private disputeStartedOnField As Date
        
        Private isInDisputeField As Boolean
        
        Private siteCodeField As SiteCodeType
        
        Private googleOrderNumberField As String
        
        Private customerServiceStatusIntField As Integer
        
        Private invoicePrintedDateField As Date
        
        Private invoicePreprintedDateField As Date
        
        Private markettingSourceIDField As Integer
        
        Private eBayCheckoutStatusField As CheckoutStatusCodeType
        
        Private eBayPaymentStatusField As PaymentStatusCodeType
        
        Private stationIDField As Integer
        
        Private shippingLocationIDField As Integer
        
        Private inventoryAdjustedField As Boolean
        
        Private lockForBundlItemsField As Boolean
        
        Private paypalFeeTotalField As Decimal
        
        Private finalValueTotalField As Decimal
        
        Private postingFeeTotalField As Decimal
        
        Private lockedForeBayField As Boolean
        
        Private shippingWeightTotalOzField As Integer
        
        Private feedBackIDField As String
        
        Private packageSizeField As PackageSize
        
        Private orderSourceOrderTotalField As Decimal
        
        Private srcUpdatedForShippingField As Boolean
        
        Private srcUpdatedOnForShippingField As Date
        
        Private trackingNumberProvidedField As String
        
        Private srcMarkedAsPaidField As Boolean
        
        Private orderConfirmationSentToBuyerField As Boolean
        
        Private paymentConfirmationSentToBuyerField As Boolean
        
        Private shippingConfirmationSentToBuyerField As Boolean
        
        Private shippingConfirmationSentToBuyerFailureCountField As Integer
        
        Private totalPaymentRemindersSentField As Integer
        
        Private companyIdField As Integer
        
        Private shippingCarrierField As String
        
        Private invoicePrintedField As Boolean
        
        Private iseBayUpdatedForShippingField As Boolean
        
        Private isShippingDelivereField As Boolean
        
        Private isFeedBackReceivedField As Boolean
        
        Private rushOrderField As Boolean
        
        Private paymentDateField As Date
        
        Private exportedField As Boolean
        
        Private qBExportedField As Boolean
        
        Private shippingAddressField As Address
        
        Private shippingServiceSelectedField As String
        
        Private shippingServiceCostField As Decimal
        
        Private deliveryConfirmationEmailSentToBuyerField As Boolean
        
        Private deliveryConfirmationEmailSentToBuyerOnField As Date
        
        Private deliveryConfirmationEmailSentToBuyerFailureCountField As Integer
        
        Private exportedToPVXErrorCountField As Integer
        
        Private isExportedToPVXField As Boolean
        
        Private orderSourceField As OrderSource
        
        Private orderSourceOrderIdField As String
        
        Private notesField() As OrderNote
        
        ''' <summary>
        ''' Coupons goes out as a Coupons wrapper element holding one child element named string per
        ''' entry, because the array has no XmlArrayItem attribute. An incoming wrapper whose
        ''' children use some other element name leaves those entries out of the array.
        ''' </summary>
        Private couponsField() As String
        
        Private paymentsField() As OrderPayment
        
        ''' <summary>
        ''' Items goes out as an Items wrapper element with one child per entry. Each child is named
        ''' after OrderItem's XML type name, which is its class name unless that class's XmlType
        ''' attribute gives another, so renaming OrderItem changes the wire format as well.
        ''' </summary>
        Private itemsField() As OrderItem
        
        Private billingAddressField As Address
        
        Private idField As Integer
        
        Private completedOrderIDField As String
        
        Private userIDField As Integer
        
        Private userNameField As String
        
        Private subTotalField As Decimal
        
        Private taxTotalField As Decimal
        
        Private handlingFeeField As Decimal
        
        Private shippingTotalField As Decimal
        
        Private orderDiscountsTotalField As Decimal
        
        Private shippingDiscountsTotalField As Decimal
        
        Private grandTotalField As Decimal
        
        Private timeOfOrderField As Date
        
        Private statusCodeField As OrderStatusCode
        
        Private statusNameField As String
        
        Private paymentStatusField As OrderPaymentStatus1
        
        Private affiliateIDField As Integer
        
        Private downloadKeyField As String
        
        Private itemCountField As Integer
        
        Private packagesField() As Package
        
        Private hasMultipleShippingAddressesField As Boolean
        
        Private lastUpdatedField As Date
        
        Private giftWrapChargeField As Decimal
        
        Private instructionsField As String
        
        Private saltField As String
        
        Private shippingStatusField As OrderShippingStatus1
        
        Private walmartOrderSpecificsField As WalmartOrderSpecifics
        
        Private shippingLabelThirdPartyStatusField As ShippingLabelThirdPartyStatusType
        
        Private fulfillmentOptionField As String
        
        Private isTaxCollectedByMarketplaceField As Boolean
        
        Private wayfairRequestedPickupDateField As Date
        
        Private wayToPayLinkField As String
        
        Private wayToPayLinkGeneratedByField As Integer
        
        Private confirmationLabelPrintedFromStationIDField As Integer
        
        Private ignoreCancellationRequestFromChannelField As Boolean
        
        Private parentOrderIDTopOneField As Integer
        
        Private dutiesTotalField As Decimal
        
        Private srcUpdatedForShippingCountField As Integer
        
        Private productIDHashField As String
        
        Private cWAPackagingTypeField As String
        
        ''' <summary>
        ''' Like Items, each entry here is written as a child named after OrderItem's XML type name,
        ''' but inside a ShippingItems wrapper. The two arrays can be told apart in the XML only by
        ''' their wrapper names.
        ''' </summary>
        Private shippingItemsField() As OrderItem
        
        ''' <summary>
        ''' None of the properties has an XmlElement attribute, so XmlSerializer uses each public
        ''' property name, letter for letter, as its element name. Renaming or re-casing a property
        ''' changes what is sent. XmlSerializer ignores an incoming element it cannot match, so the
        ''' renamed property would silently keep its default on the way in. DebuggerStepThrough on
        ''' the class means the debugger steps over these accessors.
        ''' </summary>
        Public Property DropShipType() As DropShipTypeType
            Get
                ' Each getter returns its field as it stands, with no lazy loading, caching or
                ' service call. Two reads with no assignment in between always give the same
                ' value, and reading a property never changes the order.
                Return Me.dropShipTypeField
            End Get
            Set
                ' Each setter stores value without comparing it to the old one or raising any
                ' event, so assigning the same value twice has no further effect. Assigning
                ' Nothing to a String, array or object-typed property clears it, and XmlSerializer
                ' then leaves that element out of the next XML it writes.
                Me.dropShipTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OnHoldReason is stored apart from StatusCode, StatusName and every other status member.
        ''' Putting an order on hold through this property changes no other field, so code that
        ''' checks hold state must read this property itself.
        ''' </summary>
        Public Property OnHoldReason() As OnHoldReasonCodeType
            Get
                ' No member of Order takes a lock. Two threads writing one instance can
                ' interleave, so a flag written by one thread and its matching date written by
                ' another can come from different updates. Share an Order across threads only
                ' under outside locking.
                Return Me.onHoldReasonField
            End Get
            Set
                Me.onHoldReasonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ReEvaluateForPandL, like every Boolean here, cannot show whether its element was
        ''' present. An absent element, an element holding false and one holding 0 all leave False,
        ''' because XmlSerializer reads booleans through XmlConvert, which accepts true, false, 1
        ''' and 0. On the way out it always writes lower-case true or false.
        ''' </summary>
        Public Property ReEvaluateForPandL() As Boolean
            Get
                Return Me.reEvaluateForPandLField
            End Get
            Set
                Me.reEvaluateForPandLField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The flat ship-to fields (phone, zip, state, first name, last name) and ShippingCountry
        ''' are kept apart from ShippingAddress. Setting ShippingAddress does not update them, and
        ''' setting them does not update ShippingAddress.
        ''' </summary>
        Public Property ShippingPhoneNumber() As String
            Get
                Return Me.shippingPhoneNumberField
            End Get
            Set
                Me.shippingPhoneNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingZipCode is a String, so a code with a leading zero such as 02134 round-trips
        ''' unchanged. Converting it to an Integer for sorting or comparison would turn it into
        ''' 2134. Codes containing a hyphen, such as 12345-6789, fit only because the type is
        ''' String.
        ''' </summary>
        Public Property ShippingZipCode() As String
            Get
                Return Me.shippingZipCodeField
            End Get
            Set
                Me.shippingZipCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ship-to strings are kept exactly as assigned or received. Nothing in this class trims,
        ''' upper-cases or length-checks them, so 'ca' and 'CA', or a value with a trailing space,
        ''' are stored and sent as different text.
        ''' </summary>
        Public Property ShippingState() As String
            Get
                Return Me.shippingStateField
            End Get
            Set
                Me.shippingStateField = value
            End Set
        End Property
        
        Public Property ShipToFirstName() As String
            Get
                Return Me.shipToFirstNameField
            End Get
            Set
                Me.shipToFirstNameField = value
            End Set
        End Property
        
        Public Property ShipToLastName() As String
            Get
                Return Me.shipToLastNameField
            End Get
            Set
                Me.shipToLastNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' BillToFirstName and BillToLastName stand apart from BillingAddress, just as the ship-to
        ''' names stand apart from ShippingAddress. Assigning a new BillingAddress leaves these two
        ''' names as they were, and setting them writes nothing into BillingAddress.
        ''' </summary>
        Public Property BillToFirstName() As String
            Get
                Return Me.billToFirstNameField
            End Get
            Set
                Me.billToFirstNameField = value
            End Set
        End Property
        
        Public Property BillToLastName() As String
            Get
                Return Me.billToLastNameField
            End Get
            Set
                Me.billToLastNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WasUnShipped, UnShippedOn and UnShippedBy are three separate fields. Set them together
        ''' when recording an unship.
        ''' </summary>
        Public Property WasUnShipped() As Boolean
            Get
                Return Me.wasUnShippedField
            End Get
            Set
                Me.wasUnShippedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A new Order and an order read from XML without the unship elements look the same: False,
        ''' Date.MinValue and 0. So UnShippedBy = 0 cannot by itself tell 'no user' from 'not sent'.
        ''' Test WasUnShipped first, and treat MinValue here as no date.
        ''' </summary>
        Public Property UnShippedOn() As Date
            Get
                Return Me.unShippedOnField
            End Get
            Set
                Me.unShippedOnField = value
            End Set
        End Property
        
        Public Property UnShippedBy() As Integer
            Get
                Return Me.unShippedByField
            End Get
            Set
                Me.unShippedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PickingStatus is returned exactly as stored. No setter in this class moves it forward
        ''' when ShippingStatus or ReadyToShip changes, or back when WasUnShipped is set.
        ''' </summary>
        Public Property PickingStatus() As OrderPickingStatus
            Get
                Return Me.pickingStatusField
            End Get
            Set
                Me.pickingStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The rep IDs are three separate properties, SalesRepId, SalesRepId2 and SalesRepId3, not
        ''' an array, so code that handles every rep must read all three by name. A 0 in any of them
        ''' is also what an absent element leaves, so 0 cannot tell 'no rep' from 'not sent'.
        ''' </summary>
        Public Property SalesRepId2() As Integer
            Get
                Return Me.salesRepId2Field
            End Get
            Set
                Me.salesRepId2Field = value
            End Set
        End Property
        
        Public Property SalesRepId3() As Integer
            Get
                Return Me.salesRepId3Field
            End Get
            Set
                Me.salesRepId3Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' TaxSubmittedToAPI, TaxSubmittedToAPIOn and TaxSubmittedToAPIFailureCount are three
        ''' independent fields. A True flag with a MinValue date is possible unless the caller sets
        ''' both together.
        ''' </summary>
        Public Property TaxSubmittedToAPI() As Boolean
            Get
                Return Me.taxSubmittedToAPIField
            End Get
            Set
                Me.taxSubmittedToAPIField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dates go out as xs:dateTime and keep their Kind. A Utc value gains a trailing Z, a Local
        ''' value gains the machine's UTC offset, and an Unspecified value carries no zone. Stamping
        ''' TaxSubmittedToAPIOn with Date.Now rather than Date.UtcNow therefore changes the text the
        ''' other side receives for the same moment.
        ''' </summary>
        Public Property TaxSubmittedToAPIOn() As Date
            Get
                Return Me.taxSubmittedToAPIOnField
            End Get
            Set
                Me.taxSubmittedToAPIOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With VB's default overflow checking, adding 1 to this count when it is 2,147,483,647
        ''' throws OverflowException. The same applies to the other Integer counters in this class.
        ''' </summary>
        Public Property TaxSubmittedToAPIFailureCount() As Integer
            Get
                Return Me.taxSubmittedToAPIFailureCountField
            End Get
            Set
                ' A counter only grows if the caller reads it, adds one and assigns the result
                ' back: TaxSubmittedToAPIFailureCount = TaxSubmittedToAPIFailureCount + 1 turns 2
                ' into 3. The setter takes any Integer, so a reset to 0 or a negative value is
                ' stored as given.
                Me.taxSubmittedToAPIFailureCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WholesaleShipFromDate and WholesaleShipToDate form a range by name only. Nothing keeps
        ''' From at or before To, so a From on the 10th with a To on the 5th is stored and sent
        ''' unchanged. Check the order of the two before using them as a window.
        ''' </summary>
        Public Property WholesaleShipFromDate() As Date
            Get
                Return Me.wholesaleShipFromDateField
            End Get
            Set
                Me.wholesaleShipFromDateField = value
            End Set
        End Property
        
        Public Property WholesaleShipToDate() As Date
            Get
                Return Me.wholesaleShipToDateField
            End Get
            Set
                Me.wholesaleShipToDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DeliveryDate, EstimatedDeliveryDate and OrderShippingPromiseDate are three unrelated
        ''' Dates, and none is filled from ShipDate or from another. Setting a delivery date changes
        ''' neither ShippingStatus nor IsShippingDelivere.
        ''' </summary>
        Public Property DeliveryDate() As Date
            Get
                Return Me.deliveryDateField
            End Get
            Set
                Me.deliveryDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' VATTotal is not computed from VATRate or SubTotal. With VATRate 0.20 and SubTotal
        ''' 100.00, VATTotal still holds what was received, not 20.00. This class does not fix
        ''' whether a rate is stored as a fraction such as 0.20 or as a percentage such as 20, so
        ''' check both ends before multiplying.
        ''' </summary>
        Public Property VATTotal() As Decimal
            Get
                Return Me.vATTotalField
            End Get
            Set
                Me.vATTotalField = value
            End Set
        End Property
        
        Public Property VATRate() As Decimal
            Get
                Return Me.vATRateField
            End Get
            Set
                Me.vATRateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TaxTotalFromTaxAPI is kept apart from TaxTotal. Neither is copied into the other here,
        ''' and TaxTotalFromTaxAPIDismissed does not clear either value.
        ''' </summary>
        Public Property TaxTotalFromTaxAPI() As Decimal
            Get
                Return Me.taxTotalFromTaxAPIField
            End Get
            Set
                Me.taxTotalFromTaxAPIField = value
            End Set
        End Property
        
        Public Property TaxTotalFromTaxAPIDismissed() As Boolean
            Get
                Return Me.taxTotalFromTaxAPIDismissedField
            End Get
            Set
                Me.taxTotalFromTaxAPIDismissedField = value
            End Set
        End Property
        
        Public Property DoNotAllowToCreateRMA() As Boolean
            Get
                Return Me.doNotAllowToCreateRMAField
            End Get
            Set
                Me.doNotAllowToCreateRMAField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reference IDs such as CreatedByQueuedJobID are plain Integers, with 0 meaning the
        ''' element was absent or never set. Nothing here looks the referenced record up, so an ID
        ''' that no longer matches anything is carried as given.
        ''' </summary>
        Public Property CreatedByQueuedJobID() As Integer
            Get
                Return Me.createdByQueuedJobIDField
            End Get
            Set
                Me.createdByQueuedJobIDField = value
            End Set
        End Property
        
        Public Property TransactionSiteID() As SiteCodeType
            Get
                Return Me.transactionSiteIDField
            End Get
            Set
                Me.transactionSiteIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three SalesRep commissions and the SalesRepId fields are separate values. Nothing
        ''' here links a commission to a rep or checks that their sum fits within a total.
        ''' </summary>
        Public Property SalesRep1Commission() As Decimal
            Get
                Return Me.salesRep1CommissionField
            End Get
            Set
                ' Commissions are Decimal, so adding 0.10 and 0.20 gives exactly 0.30, where
                ' Double would give 0.30000000000000004. This class does not fix whether a
                ' commission is an amount or a rate.
                Me.salesRep1CommissionField = value
            End Set
        End Property
        
        Public Property SalesRep2Commission() As Decimal
            Get
                Return Me.salesRep2CommissionField
            End Get
            Set
                Me.salesRep2CommissionField = value
            End Set
        End Property
        
        Public Property SalesRep3Commission() As Decimal
            Get
                Return Me.salesRep3CommissionField
            End Get
            Set
                Me.salesRep3CommissionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' QBExportedBy and QBExported are paired by name only. Setting the flag records no user
        ''' here, and setting the user leaves the flag False until it is assigned too.
        ''' </summary>
        Public Property QBExportedBy() As Integer
            Get
                Return Me.qBExportedByField
            End Get
            Set
                Me.qBExportedByField = value
            End Set
        End Property
        
        Public Property BackOrderStatus() As BackOrderStatusType
            Get
                Return Me.backOrderStatusField
            End Get
            Set
                Me.backOrderStatusField = value
            End Set
        End Property
        
        Public Property OrderSourceName() As String
            Get
                Return Me.orderSourceNameField
            End Get
            Set
                Me.orderSourceNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DoNotSendShippingToOrderSource, DoNotAllowToSplitOrder and the other Do/DoNot/Allow
        ''' flags are only carried here. This class enforces none of them.
        ''' </summary>
        Public Property DoNotSendShippingToOrderSource() As Boolean
            Get
                Return Me.doNotSendShippingToOrderSourceField
            End Get
            Set
                Me.doNotSendShippingToOrderSourceField = value
            End Set
        End Property
        
        Public Property DoNotAllowToSplitOrder() As Boolean
            Get
                Return Me.doNotAllowToSplitOrderField
            End Get
            Set
                Me.doNotAllowToSplitOrderField = value
            End Set
        End Property
        
        Public Property SrcUpdatedForShippingErrorMsg() As String
            Get
                Return Me.srcUpdatedForShippingErrorMsgField
            End Get
            Set
                Me.srcUpdatedForShippingErrorMsgField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DestinationWarehouseCode and ShippingSourceWarehouseID are two separate Strings. Neither
        ''' is checked against the other or against ShippingLocationID.
        ''' </summary>
        Public Property DestinationWarehouseCode() As String
            Get
                Return Me.destinationWarehouseCodeField
            End Get
            Set
                Me.destinationWarehouseCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrderLevelDiscountAmount should be read together with OrderLevelDiscountType. This class
        ''' applies neither of them to any total.
        ''' </summary>
        Public Property OrderLevelDiscountAmount() As Decimal
            Get
                Return Me.orderLevelDiscountAmountField
            End Get
            Set
                Me.orderLevelDiscountAmountField = value
            End Set
        End Property
        
        Public Property OrderLevelDiscountType() As DiscountAmountType
            Get
                Return Me.orderLevelDiscountTypeField
            End Get
            Set
                Me.orderLevelDiscountTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrderCreationPending is stored like any other flag. A True value does not stop other
        ''' properties from being read or changed, so code that must skip pending orders has to test
        ''' it itself.
        ''' </summary>
        Public Property OrderCreationPending() As Boolean
            Get
                Return Me.orderCreationPendingField
            End Get
            Set
                Me.orderCreationPendingField = value
            End Set
        End Property
        
        Public Property OrderCreatedViaPluginID() As String
            Get
                Return Me.orderCreatedViaPluginIDField
            End Get
            Set
                Me.orderCreatedViaPluginIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ForceUseFixedDiscountAmount only travels with the order. OrderDiscountsTotal and
        ''' OrderLevelDiscountAmount are neither frozen nor recomputed when it changes, and their
        ''' setters still accept new values while it is True.
        ''' </summary>
        Public Property ForceUseFixedDiscountAmount() As Boolean
            Get
                Return Me.forceUseFixedDiscountAmountField
            End Get
            Set
                Me.forceUseFixedDiscountAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EnableCaseQty changes nothing in OrderQtyTotal, OrderQtyTotalIncludingKit or Items, and
        ''' this class does no case-quantity arithmetic of its own.
        ''' </summary>
        Public Property EnableCaseQty() As Boolean
            Get
                Return Me.enableCaseQtyField
            End Get
            Set
                Me.enableCaseQtyField = value
            End Set
        End Property
        
        Public Property EstimatedDeliveryDate() As Date
            Get
                Return Me.estimatedDeliveryDateField
            End Get
            Set
                Me.estimatedDeliveryDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippedVerifiedBy pairs with ShippedVerified, and ShippedBy is a third, separate
        ''' Integer. Either user field can be 0 while a flag reads True, so read the flag before
        ''' trusting the user ID.
        ''' </summary>
        Public Property ShippedVerifiedBy() As Integer
            Get
                Return Me.shippedVerifiedByField
            End Get
            Set
                Me.shippedVerifiedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The stem Acknowedge, spelt the same way in all four accept and release members, is also
        ''' the element name. The property must keep it letter for letter, or incoming values stop
        ''' binding. Each flag and its On date are set independently of each other.
        ''' </summary>
        Public Property OrderAcknowedgeForAcceptToChannel() As Boolean
            Get
                Return Me.orderAcknowedgeForAcceptToChannelField
            End Get
            Set
                Me.orderAcknowedgeForAcceptToChannelField = value
            End Set
        End Property
        
        Public Property OrderAcknowedgeForAcceptToChannelOn() As Date
            Get
                Return Me.orderAcknowedgeForAcceptToChannelOnField
            End Get
            Set
                Me.orderAcknowedgeForAcceptToChannelOnField = value
            End Set
        End Property
        
        Public Property OrderAcknowedgeForReleaseToChannel() As Boolean
            Get
                Return Me.orderAcknowedgeForReleaseToChannelField
            End Get
            Set
                Me.orderAcknowedgeForReleaseToChannelField = value
            End Set
        End Property
        
        Public Property OrderAcknowedgeForReleaseToChannelOn() As Date
            Get
                Return Me.orderAcknowedgeForReleaseToChannelOnField
            End Get
            Set
                Me.orderAcknowedgeForReleaseToChannelOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SettlementDataAvailableDate is declared far from SettlementDataAvailable, but the two
        ''' form a flag and date pair that nothing keeps in step. Either can be set without the
        ''' other.
        ''' </summary>
        Public Property SettlementDataAvailableDate() As Date
            Get
                Return Me.settlementDataAvailableDateField
            End Get
            Set
                Me.settlementDataAvailableDateField = value
            End Set
        End Property
        
        Public Property OrderSubType() As OrderSubTypeType
            Get
                Return Me.orderSubTypeField
            End Get
            Set
                Me.orderSubTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CantUseReplacementItem is carried as given. Nothing here inspects Items for replacements
        ''' or acts on the flag.
        ''' </summary>
        Public Property CantUseReplacementItem() As Boolean
            Get
                Return Me.cantUseReplacementItemField
            End Get
            Set
                Me.cantUseReplacementItemField = value
            End Set
        End Property
        
        Public Property OrderQtyTotalIncludingKit() As Integer
            Get
                Return Me.orderQtyTotalIncludingKitField
            End Get
            Set
                Me.orderQtyTotalIncludingKitField = value
            End Set
        End Property
        
        Public Property OrderQtyTotal() As Integer
            Get
                Return Me.orderQtyTotalField
            End Get
            Set
                Me.orderQtyTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrderItemsCount, OrderQtyTotal and OrderQtyTotalIncludingKit are stored independently of
        ''' each other, of ItemCount and of Items. None of them changes when Items is replaced.
        ''' </summary>
        Public Property OrderItemsCount() As Integer
            Get
                Return Me.orderItemsCountField
            End Get
            Set
                Me.orderItemsCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingInsuranceAmount, ShippingInsuranceCost and InsuranceTotal are three separate
        ''' Decimals. Setting one leaves the other two unchanged.
        ''' </summary>
        Public Property ShippingInsuranceAmount() As Decimal
            Get
                Return Me.shippingInsuranceAmountField
            End Get
            Set
                Me.shippingInsuranceAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DontCountInventory is carried as given. This class reads it nowhere.
        ''' </summary>
        Public Property DontCountInventory() As Boolean
            Get
                Return Me.dontCountInventoryField
            End Get
            Set
                Me.dontCountInventoryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrderShippingPromiseDate cannot be Nothing, because Date is a value type, so this flag
        ''' is the only member that can say a promise date was received. Assigning the date does not
        ''' set the flag, and clearing the flag leaves the date.
        ''' </summary>
        Public Property OrderShippingPromiseDateReceived() As Boolean
            Get
                Return Me.orderShippingPromiseDateReceivedField
            End Get
            Set
                Me.orderShippingPromiseDateReceivedField = value
            End Set
        End Property
        
        Public Property OrderCreationSourceApplication() As OrderCreationSourceApplicationType
            Get
                Return Me.orderCreationSourceApplicationField
            End Get
            Set
                Me.orderCreationSourceApplicationField = value
            End Set
        End Property
        
        Public Property ShippingInsuranceCost() As Decimal
            Get
                Return Me.shippingInsuranceCostField
            End Get
            Set
                Me.shippingInsuranceCostField = value
            End Set
        End Property
        
        Public Property DoNotCreateLog() As Boolean
            Get
                Return Me.doNotCreateLogField
            End Get
            Set
                Me.doNotCreateLogField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TrackingNumber and TrackingNumberProvided are separate strings. A Nothing string is left
        ''' out of the XML, while "" is written as an empty element and read back as "", so the two
        ''' are not interchangeable.
        ''' </summary>
        Public Property TrackingNumber() As String
            Get
                Return Me.trackingNumberField
            End Get
            Set
                Me.trackingNumberField = value
            End Set
        End Property
        
        Public Property IsInnoTracOrder() As Boolean
            Get
                Return Me.isInnoTracOrderField
            End Get
            Set
                Me.isInnoTracOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingSourceCustomPluginID and OrderCreatedViaPluginID are Strings, not Integers. So
        ''' '7' and '07' are different values, and comparing them with = matches text, not number.
        ''' </summary>
        Public Property ShippingSourceCustomPluginID() As String
            Get
                Return Me.shippingSourceCustomPluginIDField
            End Get
            Set
                Me.shippingSourceCustomPluginIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PurchaseOrderIsTransShipment is not checked against PurchaseOrderID or LinkedToPOID, so
        ''' True with both IDs at 0 is representable.
        ''' </summary>
        Public Property PurchaseOrderIsTransShipment() As Boolean
            Get
                Return Me.purchaseOrderIsTransShipmentField
            End Get
            Set
                Me.purchaseOrderIsTransShipmentField = value
            End Set
        End Property
        
        Public Property LinkedToPOID() As Integer
            Get
                Return Me.linkedToPOIDField
            End Get
            Set
                Me.linkedToPOIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ReturnDocumentNumber, DeliveryDocumentNumber and ExportedDocumentNumber are three
        ''' separate Strings. None is generated here, and each is Nothing until received or
        ''' assigned. Setting one does not set ExportedReturn or any other export flag.
        ''' </summary>
        Public Property ReturnDocumentNumber() As String
            Get
                Return Me.returnDocumentNumberField
            End Get
            Set
                Me.returnDocumentNumberField = value
            End Set
        End Property
        
        Public Property ExportedReturn() As Boolean
            Get
                Return Me.exportedReturnField
            End Get
            Set
                Me.exportedReturnField = value
            End Set
        End Property
        
        Public Property ShippingSourceWarehouseID() As String
            Get
                Return Me.shippingSourceWarehouseIDField
            End Get
            Set
                Me.shippingSourceWarehouseIDField = value
            End Set
        End Property
        
        Public Property ExportedTracking() As Boolean
            Get
                Return Me.exportedTrackingField
            End Get
            Set
                Me.exportedTrackingField = value
            End Set
        End Property
        
        Public Property DeliveryDocumentNumber() As String
            Get
                Return Me.deliveryDocumentNumberField
            End Get
            Set
                Me.deliveryDocumentNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PreShipConfirmSentToChannel and its On date are separate from PreShipConfirm and
        ''' PreShipConfirmOn. Each flag and date pair is set independently.
        ''' </summary>
        Public Property PreShipConfirmSentToChannelOn() As Date
            Get
                Return Me.preShipConfirmSentToChannelOnField
            End Get
            Set
                Me.preShipConfirmSentToChannelOnField = value
            End Set
        End Property
        
        Public Property PreShipConfirmSentToChannel() As Boolean
            Get
                Return Me.preShipConfirmSentToChannelField
            End Get
            Set
                Me.preShipConfirmSentToChannelField = value
            End Set
        End Property
        
        Public Property PreShipConfirmOn() As Date
            Get
                Return Me.preShipConfirmOnField
            End Get
            Set
                Me.preShipConfirmOnField = value
            End Set
        End Property
        
        Public Property PreShipConfirm() As Boolean
            Get
                Return Me.preShipConfirmField
            End Get
            Set
                Me.preShipConfirmField = value
            End Set
        End Property
        
        Public Property ExportedDocumentNumber() As String
            Get
                Return Me.exportedDocumentNumberField
            End Get
            Set
                Me.exportedDocumentNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SrcUpdatedForStatusChangeRequired, SrcUpdatedForStatusChange and
        ''' SrcUpdatedForStatusChangeOn are independent. Setting the done flag leaves the Required
        ''' flag True and the On date at its old value until the caller changes them as well.
        ''' </summary>
        Public Property SrcUpdatedForStatusChangeRequired() As Boolean
            Get
                Return Me.srcUpdatedForStatusChangeRequiredField
            End Get
            Set
                Me.srcUpdatedForStatusChangeRequiredField = value
            End Set
        End Property
        
        Public Property SrcUpdatedForStatusChangeOn() As Date
            Get
                Return Me.srcUpdatedForStatusChangeOnField
            End Get
            Set
                Me.srcUpdatedForStatusChangeOnField = value
            End Set
        End Property
        
        Public Property SrcUpdatedForStatusChange() As Boolean
            Get
                Return Me.srcUpdatedForStatusChangeField
            End Get
            Set
                Me.srcUpdatedForStatusChangeField = value
            End Set
        End Property
        
        Public Property SettlementDataAvailable() As Boolean
            Get
                Return Me.settlementDataAvailableField
            End Get
            Set
                Me.settlementDataAvailableField = value
            End Set
        End Property
        
        Public Property ShippedVerified() As Boolean
            Get
                Return Me.shippedVerifiedField
            End Get
            Set
                Me.shippedVerifiedField = value
            End Set
        End Property
        
        Public Property ShippingCostReturnStatus() As ShippingCostReturnStatusType
            Get
                Return Me.shippingCostReturnStatusField
            End Get
            Set
                Me.shippingCostReturnStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingCostReturned is a Decimal kept apart from ShippingTotal, ShippingServiceCost and
        ''' GrandTotal, and storing 5.00 here lowers none of them. ShippingCostReturnStatus is
        ''' likewise separate, so a status change sets no amount.
        ''' </summary>
        Public Property ShippingCostReturned() As Decimal
            Get
                Return Me.shippingCostReturnedField
            End Get
            Set
                Me.shippingCostReturnedField = value
            End Set
        End Property
        
        Public Property ShippingRequiresThirdPartyReference() As String
            Get
                Return Me.shippingRequiresThirdPartyReferenceField
            End Get
            Set
                Me.shippingRequiresThirdPartyReferenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingRequiresThirdParty and ShippingRequiresThirdPartyReference are stored apart. A
        ''' True flag with a Nothing reference, or a reference with a False flag, can be stored and
        ''' is sent as it stands.
        ''' </summary>
        Public Property ShippingRequiresThirdParty() As Boolean
            Get
                Return Me.shippingRequiresThirdPartyField
            End Get
            Set
                Me.shippingRequiresThirdPartyField = value
            End Set
        End Property
        
        Public Property ConfirmationLabelPrinted() As Boolean
            Get
                Return Me.confirmationLabelPrintedField
            End Get
            Set
                Me.confirmationLabelPrintedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DropShipReminderLastSentOn and DropShipReminderSentCount are separate. Stamping a new
        ''' date does not add one to the count, and both are independent of DropShipStatus.
        ''' </summary>
        Public Property DropShipReminderLastSentOn() As Date
            Get
                Return Me.dropShipReminderLastSentOnField
            End Get
            Set
                Me.dropShipReminderLastSentOnField = value
            End Set
        End Property
        
        Public Property DropShipReminderSentCount() As Integer
            Get
                Return Me.dropShipReminderSentCountField
            End Get
            Set
                Me.dropShipReminderSentCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PaymentTerm is a bare Integer whose unit is not fixed here. Because 0 is also what an
        ''' absent element leaves, a term of 0 and no term look the same.
        ''' </summary>
        Public Property PaymentTerm() As Integer
            Get
                Return Me.paymentTermField
            End Get
            Set
                Me.paymentTermField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The four currency rates are independent values with no reciprocal enforced. Setting
        ''' CurrencyRateToUSD to 0.8 does not set CurrencyRateFromUSD to 1.25. A rate missing from
        ''' the response stays 0, and dividing a Decimal by 0 throws DivideByZeroException, so check
        ''' a rate before dividing by it.
        ''' </summary>
        Public Property CurrencyRateFromUSD() As Decimal
            Get
                Return Me.currencyRateFromUSDField
            End Get
            Set
                Me.currencyRateFromUSDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal products keep the combined scale, so 100.00 * 0.80 gives 80.0000 and is written
        ''' with four decimal places unless rounded first. Math.Round(amount, 2) rounds half to even
        ''' by default, turning 2.345 into 2.34.
        ''' </summary>
        Public Property CurrencyRateToUSD() As Decimal
            Get
                Return Me.currencyRateToUSDField
            End Get
            Set
                Me.currencyRateToUSDField = value
            End Set
        End Property
        
        Public Property CurrencyRateFromHomeCurrencyCode() As Decimal
            Get
                Return Me.currencyRateFromHomeCurrencyCodeField
            End Get
            Set
                Me.currencyRateFromHomeCurrencyCodeField = value
            End Set
        End Property
        
        Public Property CurrencyRateToHomeCurrencyCode() As Decimal
            Get
                Return Me.currencyRateToHomeCurrencyCodeField
            End Get
            Set
                Me.currencyRateToHomeCurrencyCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LockedOn and LockedByUserID are plain values. Setting or clearing them here takes or
        ''' releases nothing on the service side unless the order is sent back. A user ID of 0 is
        ''' also what an absent element leaves.
        ''' </summary>
        Public Property LockedOn() As Date
            Get
                Return Me.lockedOnField
            End Get
            Set
                Me.lockedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShipDate is independent of ShippingStatus, TrackingNumber and ShippedBy. Assigning a
        ''' date does not mark the order shipped, and changing ShippingStatus leaves the date in
        ''' place.
        ''' </summary>
        Public Property ShipDate() As Date
            Get
                Return Me.shipDateField
            End Get
            Set
                Me.shipDateField = value
            End Set
        End Property
        
        Public Property LockedByUserID() As Integer
            Get
                Return Me.lockedByUserIDField
            End Get
            Set
                Me.lockedByUserIDField = value
            End Set
        End Property
        
        Public Property OrderShippingPromiseDate() As Date
            Get
                Return Me.orderShippingPromiseDateField
            End Get
            Set
                Me.orderShippingPromiseDateField = value
            End Set
        End Property
        
        Public Property SplittedFromOrderID() As Integer
            Get
                Return Me.splittedFromOrderIDField
            End Get
            Set
                Me.splittedFromOrderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvoiceSentToOrderSource and InvoiceSentToOrderSourceOn are a flag and date pair written
        ''' independently. Neither is tied to InvoicePrinted or InvoicePrintedDate.
        ''' </summary>
        Public Property InvoiceSentToOrderSourceOn() As Date
            Get
                Return Me.invoiceSentToOrderSourceOnField
            End Get
            Set
                Me.invoiceSentToOrderSourceOnField = value
            End Set
        End Property
        
        Public Property InvoiceSentToOrderSource() As Boolean
            Get
                Return Me.invoiceSentToOrderSourceField
            End Get
            Set
                Me.invoiceSentToOrderSourceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingLockAcquiredBy and ShippingLockAcquiredOn are independent of LockedByUserID and
        ''' LockedOn, and of each other.
        ''' </summary>
        Public Property ShippingLockAcquiredBy() As Integer
            Get
                Return Me.shippingLockAcquiredByField
            End Get
            Set
                Me.shippingLockAcquiredByField = value
            End Set
        End Property
        
        Public Property ShippingLockAcquiredOn() As Date
            Get
                Return Me.shippingLockAcquiredOnField
            End Get
            Set
                Me.shippingLockAcquiredOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ClientId, CompanyId and CompanyIDShipFrom are distinct Integers. Each is 0 when absent.
        ''' </summary>
        Public Property ClientId() As Integer
            Get
                Return Me.clientIdField
            End Get
            Set
                Me.clientIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingCountry is a free String, while OrderSiteCode uses its own country-code type.
        ''' Nothing converts between them, so the two may name different countries. ShippingCountry
        ''' is also not read from ShippingAddress.
        ''' </summary>
        Public Property ShippingCountry() As String
            Get
                Return Me.shippingCountryField
            End Get
            Set
                Me.shippingCountryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ForceUseFixedTaxAmount only travels with the order. TaxTotal is neither frozen nor
        ''' recalculated when it changes, and the TaxTotal setter still accepts new values while it
        ''' is True.
        ''' </summary>
        Public Property ForceUseFixedTaxAmount() As Boolean
            Get
                Return Me.forceUseFixedTaxAmountField
            End Get
            Set
                Me.forceUseFixedTaxAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DownloadedToSB and DownloadedToSBOn form another flag and date pair written
        ''' independently, so a True flag with Date.MinValue here can be stored.
        ''' </summary>
        Public Property DownloadedToSBOn() As Date
            Get
                Return Me.downloadedToSBOnField
            End Get
            Set
                Me.downloadedToSBOnField = value
            End Set
        End Property
        
        Public Property DownloadedToSB() As Boolean
            Get
                Return Me.downloadedToSBField
            End Get
            Set
                Me.downloadedToSBField = value
            End Set
        End Property
        
        Public Property IsTrackingExportedForPriceFall() As Boolean
            Get
                Return Me.isTrackingExportedForPriceFallField
            End Get
            Set
                Me.isTrackingExportedForPriceFallField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsExportdForPriceFall keeps its spelling in the element name, so it must stay as is. It
        ''' and IsTrackingExportedForPriceFall are separate from Exported and ExportedTracking, so
        ''' setting one of these four flags leaves the other three unchanged.
        ''' </summary>
        Public Property IsExportdForPriceFall() As Boolean
            Get
                Return Me.isExportdForPriceFallField
            End Get
            Set
                Me.isExportdForPriceFallField = value
            End Set
        End Property
        
        Public Property SentToCardProberResult() As String
            Get
                Return Me.sentToCardProberResultField
            End Get
            Set
                Me.sentToCardProberResultField = value
            End Set
        End Property
        
        Public Property SentToCardProberOn() As Date
            Get
                Return Me.sentToCardProberOnField
            End Get
            Set
                Me.sentToCardProberOnField = value
            End Set
        End Property
        
        Public Property SentToCardProber() As Boolean
            Get
                Return Me.sentToCardProberField
            End Get
            Set
                Me.sentToCardProberField = value
            End Set
        End Property
        
        Public Property IsManuallyPaid() As Boolean
            Get
                Return Me.isManuallyPaidField
            End Get
            Set
                Me.isManuallyPaidField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TimeOfOrderOriginal is independent of TimeOfOrder. Changing one does not copy into the
        ''' other.
        ''' </summary>
        Public Property TimeOfOrderOriginal() As Date
            Get
                Return Me.timeOfOrderOriginalField
            End Get
            Set
                Me.timeOfOrderOriginalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DropShipFeeTotal is stored as received, not summed from Items. It is neither added into
        ''' nor taken out of GrandTotal here.
        ''' </summary>
        Public Property DropShipFeeTotal() As Decimal
            Get
                Return Me.dropShipFeeTotalField
            End Get
            Set
                Me.dropShipFeeTotalField = value
            End Set
        End Property
        
        Public Property SrcUpdatedForShippingDismissed() As Boolean
            Get
                Return Me.srcUpdatedForShippingDismissedField
            End Get
            Set
                Me.srcUpdatedForShippingDismissedField = value
            End Set
        End Property
        
        Public Property UniqueOrderSourceOrderID() As String
            Get
                Return Me.uniqueOrderSourceOrderIDField
            End Get
            Set
                Me.uniqueOrderSourceOrderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AllowShippingWithoutPayment is a stored flag. Nothing here checks it against
        ''' PaymentStatus or Payments.
        ''' </summary>
        Public Property AllowShippingWithoutPayment() As Boolean
            Get
                Return Me.allowShippingWithoutPaymentField
            End Get
            Set
                Me.allowShippingWithoutPaymentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RecordCreatedOn is never stamped by this class. A freshly constructed Order holds
        ''' Date.MinValue here until the caller or a response sets it.
        ''' </summary>
        Public Property RecordCreatedOn() As Date
            Get
                Return Me.recordCreatedOnField
            End Get
            Set
                Me.recordCreatedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ProductIDMostExpensiveInOrder is stored, not computed, since nothing scans Items for the
        ''' highest price. After lines are added or removed it can name a product no longer in
        ''' Items.
        ''' </summary>
        Public Property ProductIDMostExpensiveInOrder() As String
            Get
                Return Me.productIDMostExpensiveInOrderField
            End Get
            Set
                Me.productIDMostExpensiveInOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingSourceProfileID, ShippingSourceOrderID, ShippingSourceWarehouseID and
        ''' ShippingSourceCustomPluginID are separate values, and nothing checks them against
        ''' ShippingSource. Changing ShippingSource leaves all four as they were.
        ''' </summary>
        Public Property ShippingSourceProfileID() As Integer
            Get
                Return Me.shippingSourceProfileIDField
            End Get
            Set
                Me.shippingSourceProfileIDField = value
            End Set
        End Property
        
        Public Property ShippingSourceOrderID() As String
            Get
                Return Me.shippingSourceOrderIDField
            End Get
            Set
                Me.shippingSourceOrderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' HasFraudAlert is a plain flag. It is not linked to IsBlackListed and does not stop any
        ''' property from being changed.
        ''' </summary>
        Public Property HasFraudAlert() As Boolean
            Get
                Return Me.hasFraudAlertField
            End Get
            Set
                Me.hasFraudAlertField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsBlackListed and BlackListedByRuleID are set independently. A rule ID of 0 can sit
        ''' alongside a True flag.
        ''' </summary>
        Public Property IsBlackListed() As Boolean
            Get
                Return Me.isBlackListedField
            End Get
            Set
                Me.isBlackListedField = value
            End Set
        End Property
        
        Public Property BlackListedByRuleID() As Integer
            Get
                Return Me.blackListedByRuleIDField
            End Get
            Set
                Me.blackListedByRuleIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RequirePINToShip is data only. No PIN value is stored in this class, and this class
        ''' enforces nothing about the flag.
        ''' </summary>
        Public Property RequirePINToShip() As Boolean
            Get
                Return Me.requirePINToShipField
            End Get
            Set
                Me.requirePINToShipField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingSourceNotes, Instructions, StatusDetails and DebugInformation are free-text
        ''' Strings separate from the Notes array. Adding an OrderNote to Notes changes none of
        ''' them, and none of them is copied into Notes.
        ''' </summary>
        Public Property ShippingSourceNotes() As String
            Get
                Return Me.shippingSourceNotesField
            End Get
            Set
                Me.shippingSourceNotesField = value
            End Set
        End Property
        
        Public Property OrderSourceDocumentID() As String
            Get
                Return Me.orderSourceDocumentIDField
            End Get
            Set
                Me.orderSourceDocumentIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FinalShippingCarrier has its own type, while ShippingCarrier is a free String. The two
        ''' are not synchronized, so after one is changed they can name different carriers.
        ''' </summary>
        Public Property FinalShippingCarrier() As FinalShippingCarrierType
            Get
                Return Me.finalShippingCarrierField
            End Get
            Set
                Me.finalShippingCarrierField = value
            End Set
        End Property
        
        Public Property InvoicePrintedCount() As Integer
            Get
                Return Me.invoicePrintedCountField
            End Get
            Set
                Me.invoicePrintedCountField = value
            End Set
        End Property
        
        Public Property CompanyIDShipFrom() As Integer
            Get
                Return Me.companyIDShipFromField
            End Get
            Set
                Me.companyIDShipFromField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingAddressOriginal is not filled in automatically when ShippingAddress changes.
        ''' Both are plain stored values.
        ''' </summary>
        Public Property ShippingAddressOriginal() As Address
            Get
                Return Me.shippingAddressOriginalField
            End Get
            Set
                Me.shippingAddressOriginalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WarrantyTotal and WarrantyText are independent, so a total with Nothing text can be
        ''' stored. Neither value is added into GrandTotal here.
        ''' </summary>
        Public Property WarrantyTotal() As Decimal
            Get
                Return Me.warrantyTotalField
            End Get
            Set
                Me.warrantyTotalField = value
            End Set
        End Property
        
        Public Property WarrantyText() As String
            Get
                Return Me.warrantyTextField
            End Get
            Set
                Me.warrantyTextField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PurchaseOrderID is independent of ID and LinkedToPOID. Setting one leaves the others as
        ''' they were.
        ''' </summary>
        Public Property PurchaseOrderID() As Integer
            Get
                Return Me.purchaseOrderIDField
            End Get
            Set
                Me.purchaseOrderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PackageType is a String, PackageSize has its own type, and CWAPackagingType is a third
        ''' String. Setting one leaves the others as they were, and none is derived from Packages.
        ''' </summary>
        Public Property PackageType() As String
            Get
                Return Me.packageTypeField
            End Get
            Set
                Me.packageTypeField = value
            End Set
        End Property
        
        Public Property GiftWrapType() As String
            Get
                Return Me.giftWrapTypeField
            End Get
            Set
                Me.giftWrapTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SuggestedAddresses follows the same Nothing and empty rules as Items. No member here
        ''' links a suggestion to ShippingAddress.
        ''' </summary>
        Public Property SuggestedAddresses() As Address()
            Get
                Return Me.suggestedAddressesField
            End Get
            Set
                Me.suggestedAddressesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LockShippingMethod is a flag only. The ShippingMethodRequested and
        ''' ShippingServiceSelected setters still accept new values while it is True, so any lock
        ''' must be honoured by the calling code.
        ''' </summary>
        Public Property LockShippingMethod() As Boolean
            Get
                Return Me.lockShippingMethodField
            End Get
            Set
                Me.lockShippingMethodField = value
            End Set
        End Property
        
        Public Property ShippedBy() As Integer
            Get
                Return Me.shippedByField
            End Get
            Set
                Me.shippedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingMethodRequested and ShippingServiceSelected are separate Strings. The selected
        ''' service is not derived from the requested method, and neither is checked against
        ''' ShippingCarrier.
        ''' </summary>
        Public Property ShippingMethodRequested() As String
            Get
                Return Me.shippingMethodRequestedField
            End Get
            Set
                Me.shippingMethodRequestedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' AddressVerificationFailureCount, AddressVerificationError and AddressVerifiedStatus are
        ''' stored separately. A status change neither clears the error text nor resets the count,
        ''' so a verified order can still carry an old error message.
        ''' </summary>
        Public Property AddressVerificationFailureCount() As Integer
            Get
                Return Me.addressVerificationFailureCountField
            End Get
            Set
                Me.addressVerificationFailureCountField = value
            End Set
        End Property
        
        Public Property AddressVerificationError() As String
            Get
                Return Me.addressVerificationErrorField
            End Get
            Set
                Me.addressVerificationErrorField = value
            End Set
        End Property
        
        Public Property AddressVerifiedStatus() As AddressVerifiedStatusType
            Get
                Return Me.addressVerifiedStatusField
            End Get
            Set
                Me.addressVerifiedStatusField = value
            End Set
        End Property
        
        Public Property ShippingSource() As ShippingSourceType
            Get
                Return Me.shippingSourceField
            End Get
            Set
                Me.shippingSourceField = value
            End Set
        End Property
        
        Public Property FBAShippingStatus() As FBAShippingStatus
            Get
                Return Me.fBAShippingStatusField
            End Get
            Set
                Me.fBAShippingStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrderCurrencyCode is not used by any currency rate here. Amounts stay in whatever
        ''' currency the caller gives them.
        ''' </summary>
        Public Property OrderCurrencyCode() As CurrencyCodeType
            Get
                Return Me.orderCurrencyCodeField
            End Get
            Set
                Me.orderCurrencyCodeField = value
            End Set
        End Property
        
        Public Property OrderSiteCode() As CountryCodeType
            Get
                Return Me.orderSiteCodeField
            End Get
            Set
                Me.orderSiteCodeField = value
            End Set
        End Property
        
        Public Property ImportSourceUniqueID() As String
            Get
                Return Me.importSourceUniqueIDField
            End Get
            Set
                Me.importSourceUniqueIDField = value
            End Set
        End Property
        
        Public Property DebugInformation() As String
            Get
                Return Me.debugInformationField
            End Get
            Set
                Me.debugInformationField = value
            End Set
        End Property
        
        Public Property IsGiftOrder() As Boolean
            Get
                Return Me.isGiftOrderField
            End Get
            Set
                Me.isGiftOrderField = value
            End Set
        End Property
        
        Public Property eBaySellingManagerSalesRecordNumber() As String
            Get
                Return Me.eBaySellingManagerSalesRecordNumberField
            End Get
            Set
                Me.eBaySellingManagerSalesRecordNumberField = value
            End Set
        End Property
        
        Public Property ParentOrderID() As Integer
            Get
                Return Me.parentOrderIDField
            End Get
            Set
                Me.parentOrderIDField = value
            End Set
        End Property
        
        Public Property SalesRepId() As Integer
            Get
                Return Me.salesRepIdField
            End Get
            Set
                Me.salesRepIdField = value
            End Set
        End Property
        
        Public Property ReadyToShip() As ReadyToShipStatusType
            Get
                Return Me.readyToShipField
            End Get
            Set
                Me.readyToShipField = value
            End Set
        End Property
        
        Public Property ReadyToProcess() As ReadyToProcessStatusType
            Get
                Return Me.readyToProcessField
            End Get
            Set
                Me.readyToProcessField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ReferralURL is a String, not a Uri, so no format check happens. Any text, including a
        ''' relative path or an empty string, is kept and sent as given.
        ''' </summary>
        Public Property ReferralURL() As String
            Get
                Return Me.referralURLField
            End Get
            Set
                Me.referralURLField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An incoming value outside the Integer range, for this or any other Integer property,
        ''' makes XmlSerializer throw InvalidOperationException for the whole order rather than
        ''' clamping it. One bad number therefore loses every other field of that order as well.
        ''' </summary>
        Public Property HowHeard() As Integer
            Get
                Return Me.howHeardField
            End Get
            Set
                Me.howHeardField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DropShipStatus and DropShipType are separate. Assigning a status does not change the
        ''' type, and neither one changes ShippingStatus.
        ''' </summary>
        Public Property DropShipStatus() As DropShipStatusType
            Get
                Return Me.dropShipStatusField
            End Get
            Set
                Me.dropShipStatusField = value
            End Set
        End Property
        
        Public Property AllowCombineShipping() As Boolean
            Get
                Return Me.allowCombineShippingField
            End Get
            Set
                Me.allowCombineShippingField = value
            End Set
        End Property
        
        Public Property ConfirmedOn() As Date
            Get
                Return Me.confirmedOnField
            End Get
            Set
                Me.confirmedOnField = value
            End Set
        End Property
        
        Public Property ConfirmedBy() As Integer
            Get
                Return Me.confirmedByField
            End Get
            Set
                Me.confirmedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsConfirmed, ConfirmedBy and ConfirmedOn are independent. Setting IsConfirmed stamps
        ''' neither the user nor the date.
        ''' </summary>
        Public Property IsConfirmed() As Boolean
            Get
                Return Me.isConfirmedField
            End Get
            Set
                Me.isConfirmedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsWholeSaleOrder does not require WholesaleShipFromDate or WholesaleShipToDate. Either
        ''' date can be Date.MinValue while the flag is True, and the dates can be set while it is
        ''' False.
        ''' </summary>
        Public Property IsWholeSaleOrder() As Boolean
            Get
                Return Me.isWholeSaleOrderField
            End Get
            Set
                Me.isWholeSaleOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When a response is read, a dateTime ending in Z comes back with Kind Utc, and one with
        ''' an explicit offset is converted to the machine's local time. Compare two of these Dates
        ''' only after bringing both to the same Kind, for example with ToUniversalTime.
        ''' </summary>
        Public Property PaymentRemindersLastSentOn() As Date
            Get
                Return Me.paymentRemindersLastSentOnField
            End Get
            Set
                Me.paymentRemindersLastSentOnField = value
            End Set
        End Property
        
        Public Property FeedBackRemindersLastSentOn() As Date
            Get
                Return Me.feedBackRemindersLastSentOnField
            End Get
            Set
                Me.feedBackRemindersLastSentOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PaymentRemindersCount and TotalPaymentRemindersSent are two Integers that nothing ties
        ''' together, so one can read 3 while the other reads 0. FeedBackRemindersCount is likewise
        ''' independent of FeedBackRemindersLastSentOn.
        ''' </summary>
        Public Property PaymentRemindersCount() As Integer
            Get
                Return Me.paymentRemindersCountField
            End Get
            Set
                Me.paymentRemindersCountField = value
            End Set
        End Property
        
        Public Property FeedBackRemindersCount() As Integer
            Get
                Return Me.feedBackRemindersCountField
            End Get
            Set
                Me.feedBackRemindersCountField = value
            End Set
        End Property
        
        Public Property InsuranceTotal() As Decimal
            Get
                Return Me.insuranceTotalField
            End Get
            Set
                Me.insuranceTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InsuranceID uses 0 for an absent element, so it cannot by itself tell 'no insurance'
        ''' from 'not sent'. InsuranceTotal and the ShippingInsurance amounts play no part in its
        ''' value.
        ''' </summary>
        Public Property InsuranceID() As Integer
            Get
                Return Me.insuranceIDField
            End Get
            Set
                Me.insuranceIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingWeight is a Decimal and ShippingWeightTotalOz is an Integer, and neither is
        ''' derived from the other. Under Option Strict On, moving a Decimal into the Integer needs
        ''' an explicit conversion. CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Public Property ShippingWeight() As Decimal
            Get
                Return Me.shippingWeightField
            End Get
            Set
                Me.shippingWeightField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DeclaredValue is not derived from SubTotal, GrandTotal or Items and is not checked
        ''' against InsuranceTotal. A DeclaredValue of 0 is also what an absent element leaves.
        ''' </summary>
        Public Property DeclaredValue() As Decimal
            Get
                Return Me.declaredValueField
            End Get
            Set
                Me.declaredValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RequireDeliveryConfirmation and RequireSignatureConfirmation are independent flags, so
        ''' both can be True at once. Neither changes DeliveryConfirmationEmailSentToBuyer.
        ''' </summary>
        Public Property RequireDeliveryConfirmation() As Boolean
            Get
                Return Me.requireDeliveryConfirmationField
            End Get
            Set
                Me.requireDeliveryConfirmationField = value
            End Set
        End Property
        
        Public Property RequireSignatureConfirmation() As Boolean
            Get
                Return Me.requireSignatureConfirmationField
            End Get
            Set
                Me.requireSignatureConfirmationField = value
            End Set
        End Property
        
        Public Property ShipViaEndicia() As Boolean
            Get
                Return Me.shipViaEndiciaField
            End Get
            Set
                Me.shipViaEndiciaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CustomerIP is a String, not an IPAddress, so nothing parses it. IPv4 text, IPv6 text or
        ''' any other string is stored and sent unchanged.
        ''' </summary>
        Public Property CustomerIP() As String
            Get
                Return Me.customerIPField
            End Get
            Set
                Me.customerIPField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The two back-order notification flags are separate from BackOrderStatus. Assigning a new
        ''' BackOrderStatus clears neither flag, and setting a flag does not change the status.
        ''' </summary>
        Public Property BackOrderNotifiedByPhone() As Boolean
            Get
                Return Me.backOrderNotifiedByPhoneField
            End Get
            Set
                Me.backOrderNotifiedByPhoneField = value
            End Set
        End Property
        
        Public Property BackOrderNotifiedByEmail() As Boolean
            Get
                Return Me.backOrderNotifiedByEmailField
            End Get
            Set
                Me.backOrderNotifiedByEmailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CustomerServiceStatusDate and CustomerServiceStatusInt are separate. Assigning a new
        ''' status code does not stamp this date, so the date can belong to an earlier status.
        ''' </summary>
        Public Property CustomerServiceStatusDate() As Date
            Get
                Return Me.customerServiceStatusDateField
            End Get
            Set
                Me.customerServiceStatusDateField = value
            End Set
        End Property
        
        Public Property StatusDetails() As String
            Get
                Return Me.statusDetailsField
            End Get
            Set
                Me.statusDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TaxRate accepts any Decimal, including negative values. No range check is done here.
        ''' VATRate behaves the same way.
        ''' </summary>
        Public Property TaxRate() As Decimal
            Get
                Return Me.taxRateField
            End Get
            Set
                Me.taxRateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SrcMarkedAsPaidErrCount and SrcUpdatedForShippingErrCount are counters kept apart from
        ''' SrcMarkedAsPaid and SrcUpdatedForShipping. Setting a success flag to True does not reset
        ''' its counter to 0.
        ''' </summary>
        Public Property SrcMarkedAsPaidErrCount() As Integer
            Get
                Return Me.srcMarkedAsPaidErrCountField
            End Get
            Set
                Me.srcMarkedAsPaidErrCountField = value
            End Set
        End Property
        
        Public Property SrcUpdatedForShippingErrCount() As Integer
            Get
                Return Me.srcUpdatedForShippingErrCountField
            End Get
            Set
                Me.srcUpdatedForShippingErrCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsInDispute and DisputeStartedOn are a flag and date pair. Clearing the flag leaves the
        ''' start date in place, so test the flag, not the date.
        ''' </summary>
        Public Property DisputeStartedOn() As Date
            Get
                Return Me.disputeStartedOnField
            End Get
            Set
                Me.disputeStartedOnField = value
            End Set
        End Property
        
        Public Property IsInDispute() As Boolean
            Get
                Return Me.isInDisputeField
            End Get
            Set
                Me.isInDisputeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SiteCode and TransactionSiteID share a type but are separate fields. OrderSiteCode has a
        ''' different type and is also independent.
        ''' </summary>
        Public Property SiteCode() As SiteCodeType
            Get
                Return Me.siteCodeField
            End Get
            Set
                Me.siteCodeField = value
            End Set
        End Property
        
        Public Property GoogleOrderNumber() As String
            Get
                Return Me.googleOrderNumberField
            End Get
            Set
                Me.googleOrderNumberField = value
            End Set
        End Property
        
        Public Property CustomerServiceStatusInt() As Integer
            Get
                Return Me.customerServiceStatusIntField
            End Get
            Set
                Me.customerServiceStatusIntField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvoicePrintedDate and InvoicePreprintedDate are distinct Dates. Stamping the preprint
        ''' date neither sets InvoicePrinted nor changes InvoicePrintedCount.
        ''' </summary>
        Public Property InvoicePrintedDate() As Date
            Get
                Return Me.invoicePrintedDateField
            End Get
            Set
                Me.invoicePrintedDateField = value
            End Set
        End Property
        
        Public Property InvoicePreprintedDate() As Date
            Get
                Return Me.invoicePreprintedDateField
            End Get
            Set
                Me.invoicePreprintedDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MarkettingSourceID keeps its double t in the element name, so the property must stay
        ''' spelt this way for incoming values to bind. It is not checked against AffiliateID or
        ''' ReferralURL.
        ''' </summary>
        Public Property MarkettingSourceID() As Integer
            Get
                Return Me.markettingSourceIDField
            End Get
            Set
                Me.markettingSourceIDField = value
            End Set
        End Property
        
        Public Property eBayCheckoutStatus() As CheckoutStatusCodeType
            Get
                Return Me.eBayCheckoutStatusField
            End Get
            Set
                Me.eBayCheckoutStatusField = value
            End Set
        End Property
        
        Public Property eBayPaymentStatus() As PaymentStatusCodeType
            Get
                Return Me.eBayPaymentStatusField
            End Get
            Set
                Me.eBayPaymentStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StationID, ShippingLocationID and ConfirmationLabelPrintedFromStationID are plain
        ''' Integers. The last is not filled from StationID when ConfirmationLabelPrinted is set.
        ''' </summary>
        Public Property StationID() As Integer
            Get
                Return Me.stationIDField
            End Get
            Set
                Me.stationIDField = value
            End Set
        End Property
        
        Public Property ShippingLocationID() As Integer
            Get
                Return Me.shippingLocationIDField
            End Get
            Set
                Me.shippingLocationIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InventoryAdjusted is only a flag carried with the order. Setting it adjusts no stock.
        ''' </summary>
        Public Property InventoryAdjusted() As Boolean
            Get
                Return Me.inventoryAdjustedField
            End Get
            Set
                Me.inventoryAdjustedField = value
            End Set
        End Property
        
        Public Property LockForBundlItems() As Boolean
            Get
                Return Me.lockForBundlItemsField
            End Get
            Set
                Me.lockForBundlItemsField = value
            End Set
        End Property
        
        Public Property PaypalFeeTotal() As Decimal
            Get
                Return Me.paypalFeeTotalField
            End Get
            Set
                Me.paypalFeeTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FinalValueTotal, PostingFeeTotal and DropShipFeeTotal are stored Decimals. None is
        ''' subtracted from or added to GrandTotal or SubTotal here.
        ''' </summary>
        Public Property FinalValueTotal() As Decimal
            Get
                Return Me.finalValueTotalField
            End Get
            Set
                Me.finalValueTotalField = value
            End Set
        End Property
        
        Public Property PostingFeeTotal() As Decimal
            Get
                Return Me.postingFeeTotalField
            End Get
            Set
                Me.postingFeeTotalField = value
            End Set
        End Property
        
        Public Property LockedForeBay() As Boolean
            Get
                Return Me.lockedForeBayField
            End Get
            Set
                Me.lockedForeBayField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingWeightTotalOz is not updated when ShippingWeight or Packages change.
        ''' </summary>
        Public Property ShippingWeightTotalOz() As Integer
            Get
                Return Me.shippingWeightTotalOzField
            End Get
            Set
                Me.shippingWeightTotalOzField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FeedBackID is a String kept apart from IsFeedBackReceived and the feedback reminder
        ''' members. Setting an ID does not set the flag.
        ''' </summary>
        Public Property FeedBackID() As String
            Get
                Return Me.feedBackIDField
            End Get
            Set
                Me.feedBackIDField = value
            End Set
        End Property
        
        Public Property PackageSize() As PackageSize
            Get
                Return Me.packageSizeField
            End Get
            Set
                Me.packageSizeField = value
            End Set
        End Property
        
        Public Property OrderSourceOrderTotal() As Decimal
            Get
                Return Me.orderSourceOrderTotalField
            End Get
            Set
                Me.orderSourceOrderTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SrcUpdatedForShipping, SrcUpdatedOnForShipping, SrcUpdatedForShippingErrCount,
        ''' SrcUpdatedForShippingCount, SrcUpdatedForShippingDismissed and
        ''' SrcUpdatedForShippingErrorMsg are all stored separately. Nothing here keeps them
        ''' consistent.
        ''' </summary>
        Public Property SrcUpdatedForShipping() As Boolean
            Get
                Return Me.srcUpdatedForShippingField
            End Get
            Set
                Me.srcUpdatedForShippingField = value
            End Set
        End Property
        
        Public Property SrcUpdatedOnForShipping() As Date
            Get
                Return Me.srcUpdatedOnForShippingField
            End Get
            Set
                Me.srcUpdatedOnForShippingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting TrackingNumberProvided does not change TrackingNumber or any of the
        ''' shipping-update flags.
        ''' </summary>
        Public Property TrackingNumberProvided() As String
            Get
                Return Me.trackingNumberProvidedField
            End Get
            Set
                Me.trackingNumberProvidedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SrcMarkedAsPaid is separate from PaymentStatus, IsManuallyPaid and PaymentDate, and
        ''' setting it changes none of them.
        ''' </summary>
        Public Property SrcMarkedAsPaid() As Boolean
            Get
                Return Me.srcMarkedAsPaidField
            End Get
            Set
                Me.srcMarkedAsPaidField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrderConfirmationSentToBuyer, PaymentConfirmationSentToBuyer and
        ''' ShippingConfirmationSentToBuyer are independent. Of the three, only the shipping flag
        ''' has a failure counter, and none has a sent date of its own.
        ''' </summary>
        Public Property OrderConfirmationSentToBuyer() As Boolean
            Get
                Return Me.orderConfirmationSentToBuyerField
            End Get
            Set
                Me.orderConfirmationSentToBuyerField = value
            End Set
        End Property
        
        Public Property PaymentConfirmationSentToBuyer() As Boolean
            Get
                Return Me.paymentConfirmationSentToBuyerField
            End Get
            Set
                Me.paymentConfirmationSentToBuyerField = value
            End Set
        End Property
        
        Public Property ShippingConfirmationSentToBuyer() As Boolean
            Get
                Return Me.shippingConfirmationSentToBuyerField
            End Get
            Set
                Me.shippingConfirmationSentToBuyerField = value
            End Set
        End Property
        
        Public Property ShippingConfirmationSentToBuyerFailureCount() As Integer
            Get
                Return Me.shippingConfirmationSentToBuyerFailureCountField
            End Get
            Set
                Me.shippingConfirmationSentToBuyerFailureCountField = value
            End Set
        End Property
        
        Public Property TotalPaymentRemindersSent() As Integer
            Get
                Return Me.totalPaymentRemindersSentField
            End Get
            Set
                Me.totalPaymentRemindersSentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CompanyId ends in a lower-case d, while CompanyIDShipFrom uses ID. XML element names are
        ''' case-sensitive, so an incoming CompanyID element would not bind here and CompanyId would
        ''' stay 0.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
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
        
        ''' <summary>
        ''' InvoicePrinted, InvoicePrintedCount and InvoicePrintedDate are independent. Setting the
        ''' flag neither increments the count nor stamps the date.
        ''' </summary>
        Public Property InvoicePrinted() As Boolean
            Get
                Return Me.invoicePrintedField
            End Get
            Set
                Me.invoicePrintedField = value
            End Set
        End Property
        
        Public Property IseBayUpdatedForShipping() As Boolean
            Get
                Return Me.iseBayUpdatedForShippingField
            End Get
            Set
                Me.iseBayUpdatedForShippingField = value
            End Set
        End Property
        
        Public Property IsShippingDelivere() As Boolean
            Get
                Return Me.isShippingDelivereField
            End Get
            Set
                Me.isShippingDelivereField = value
            End Set
        End Property
        
        Public Property IsFeedBackReceived() As Boolean
            Get
                Return Me.isFeedBackReceivedField
            End Get
            Set
                Me.isFeedBackReceivedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RushOrder is a flag only. It changes no date, priority or status here.
        ''' </summary>
        Public Property RushOrder() As Boolean
            Get
                Return Me.rushOrderField
            End Get
            Set
                Me.rushOrderField = value
            End Set
        End Property
        
        Public Property PaymentDate() As Date
            Get
                Return Me.paymentDateField
            End Get
            Set
                Me.paymentDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exported is one of several export flags, alongside QBExported, ExportedReturn,
        ''' ExportedTracking, IsExportedToPVX and the two PriceFall flags. Each is written on its
        ''' own, so setting Exported leaves the rest as they were.
        ''' </summary>
        Public Property Exported() As Boolean
            Get
                Return Me.exportedField
            End Get
            Set
                Me.exportedField = value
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
        
        ''' <summary>
        ''' ShippingAddress is Nothing when the element is absent. It is separate from
        ''' ShippingAddressOriginal and BillingAddress, and replacing it does not touch either of
        ''' those.
        ''' </summary>
        Public Property ShippingAddress() As Address
            Get
                Return Me.shippingAddressField
            End Get
            Set
                Me.shippingAddressField = value
            End Set
        End Property
        
        Public Property ShippingServiceSelected() As String
            Get
                Return Me.shippingServiceSelectedField
            End Get
            Set
                Me.shippingServiceSelectedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingServiceCost is separate from ShippingTotal and ShippingDiscountsTotal, and it is
        ''' not folded into GrandTotal here.
        ''' </summary>
        Public Property ShippingServiceCost() As Decimal
            Get
                Return Me.shippingServiceCostField
            End Get
            Set
                Me.shippingServiceCostField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The delivery-confirmation flag, its On date and its FailureCount are three independent
        ''' values. A send attempt must update each one it means to change.
        ''' </summary>
        Public Property DeliveryConfirmationEmailSentToBuyer() As Boolean
            Get
                Return Me.deliveryConfirmationEmailSentToBuyerField
            End Get
            Set
                Me.deliveryConfirmationEmailSentToBuyerField = value
            End Set
        End Property
        
        Public Property DeliveryConfirmationEmailSentToBuyerOn() As Date
            Get
                Return Me.deliveryConfirmationEmailSentToBuyerOnField
            End Get
            Set
                Me.deliveryConfirmationEmailSentToBuyerOnField = value
            End Set
        End Property
        
        Public Property DeliveryConfirmationEmailSentToBuyerFailureCount() As Integer
            Get
                Return Me.deliveryConfirmationEmailSentToBuyerFailureCountField
            End Get
            Set
                Me.deliveryConfirmationEmailSentToBuyerFailureCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExportedToPVXErrorCount is not reset when IsExportedToPVX turns True, and setting the
        ''' count does not clear the flag.
        ''' </summary>
        Public Property ExportedToPVXErrorCount() As Integer
            Get
                Return Me.exportedToPVXErrorCountField
            End Get
            Set
                Me.exportedToPVXErrorCountField = value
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
        ''' OrderSource is an object reference that is Nothing when absent. It is separate from
        ''' OrderSourceName, OrderSourceOrderId and UniqueOrderSourceOrderID.
        ''' </summary>
        Public Property OrderSource() As OrderSource
            Get
                Return Me.orderSourceField
            End Get
            Set
                Me.orderSourceField = value
            End Set
        End Property
        
        Public Property OrderSourceOrderId() As String
            Get
                Return Me.orderSourceOrderIdField
            End Get
            Set
                Me.orderSourceOrderIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Notes follows the same rules as Items: Nothing when absent, zero-length when empty, and
        ''' the array is shared rather than copied.
        ''' </summary>
        Public Property Notes() As OrderNote()
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Coupons is Nothing when the element is absent, so check it before looping.
        ''' </summary>
        Public Property Coupons() As String()
            Get
                Return Me.couponsField
            End Get
            Set
                Me.couponsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Payments follows the same Nothing, empty and shared-array rules as Items. PaymentStatus,
        ''' PaymentDate and IsManuallyPaid are not derived from the Payments array.
        ''' </summary>
        Public Property Payments() As OrderPayment()
            Get
                Return Me.paymentsField
            End Get
            Set
                Me.paymentsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Items is Nothing when the response has no Items element, and zero-length when the
        ''' element is present but empty. Check for Nothing before reading Length or using For Each.
        ''' Get hands back the stored array itself, so changing an entry through it changes this
        ''' order. Set keeps the caller's array as it is, so later changes the caller makes to that
        ''' array also show here.
        ''' </summary>
        Public Property Items() As OrderItem()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        Public Property BillingAddress() As Address
            Get
                Return Me.billingAddressField
            End Get
            Set
                Me.billingAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ID is 0 when the element is absent. It is a separate value from PurchaseOrderID,
        ''' LinkedToPOID, ParentOrderID, ParentOrderIDTopOne and SplittedFromOrderID. None of these
        ''' is checked here against an existing record.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' CompletedOrderID is a String while ID is an Integer, and neither is derived from the
        ''' other. A CompletedOrderID of '42' does not imply ID = 42.
        ''' </summary>
        Public Property CompletedOrderID() As String
            Get
                Return Me.completedOrderIDField
            End Get
            Set
                Me.completedOrderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' UserID and UserName are stored separately. Changing UserID neither looks up nor changes
        ''' UserName, so after an edit the two can name different users.
        ''' </summary>
        Public Property UserID() As Integer
            Get
                Return Me.userIDField
            End Get
            Set
                Me.userIDField = value
            End Set
        End Property
        
        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SubTotal is not summed from Items. It holds whatever was received or assigned.
        ''' </summary>
        Public Property SubTotal() As Decimal
            Get
                Return Me.subTotalField
            End Get
            Set
                Me.subTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TaxTotal is not recomputed from TaxRate or SubTotal. A rate of 0.08 on a SubTotal of
        ''' 50.00 still leaves TaxTotal as received.
        ''' </summary>
        Public Property TaxTotal() As Decimal
            Get
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' HandlingFee, ShippingTotal, GiftWrapCharge, DutiesTotal and the discount totals are
        ''' plain stored Decimals with no sign enforced, so a discount stored as 5.00 or as -5.00 is
        ''' kept as given. This class sums none of them, so a caller that rebuilds GrandTotal has to
        ''' choose which of them to add, and with which sign.
        ''' </summary>
        Public Property HandlingFee() As Decimal
            Get
                Return Me.handlingFeeField
            End Get
            Set
                Me.handlingFeeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimals are read with invariant formatting: 12.50 parses, but 12,50 makes XmlSerializer
        ''' throw InvalidOperationException for the whole order. On the way out a Decimal keeps its
        ''' scale, so 12.5 and 12.50 compare equal yet are written as different text.
        ''' </summary>
        Public Property ShippingTotal() As Decimal
            Get
                Return Me.shippingTotalField
            End Get
            Set
                Me.shippingTotalField = value
            End Set
        End Property
        
        Public Property OrderDiscountsTotal() As Decimal
            Get
                Return Me.orderDiscountsTotalField
            End Get
            Set
                Me.orderDiscountsTotalField = value
            End Set
        End Property
        
        Public Property ShippingDiscountsTotal() As Decimal
            Get
                Return Me.shippingDiscountsTotalField
            End Get
            Set
                Me.shippingDiscountsTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GrandTotal is stored, not summed from the other totals. For example, changing SubTotal
        ''' from 10.00 to 12.00 leaves GrandTotal at whatever it held before, so any recalculation
        ''' is up to the caller. OrderSourceOrderTotal is likewise a separate value.
        ''' </summary>
        Public Property GrandTotal() As Decimal
            Get
                Return Me.grandTotalField
            End Get
            Set
                Me.grandTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An unset Date is Date.MinValue, and XmlSerializer still writes it, as
        ''' 0001-01-01T00:00:00, because no matching Specified member exists. When reading, treat
        ''' MinValue as "not set" rather than as a real time. The same holds for every Date property
        ''' in this class.
        ''' </summary>
        Public Property TimeOfOrder() As Date
            Get
                Return Me.timeOfOrderField
            End Get
            Set
                Me.timeOfOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' StatusCode and StatusName are stored separately. Assigning a new StatusCode leaves
        ''' StatusName with its old text until the caller sets it too.
        ''' </summary>
        Public Property StatusCode() As OrderStatusCode
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
        
        Public Property StatusName() As String
            Get
                Return Me.statusNameField
            End Get
            Set
                Me.statusNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' PaymentStatus and eBayPaymentStatus are stored independently of each other.
        ''' </summary>
        Public Property PaymentStatus() As OrderPaymentStatus1
            Get
                Return Me.paymentStatusField
            End Get
            Set
                Me.paymentStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An AffiliateID of 0 is also the value an absent element leaves. Nothing here checks it
        ''' against ReferralURL or MarkettingSourceID.
        ''' </summary>
        Public Property AffiliateID() As Integer
            Get
                Return Me.affiliateIDField
            End Get
            Set
                Me.affiliateIDField = value
            End Set
        End Property
        
        Public Property DownloadKey() As String
            Get
                Return Me.downloadKeyField
            End Get
            Set
                Me.downloadKeyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ItemCount is a stored number, not counted from Items. An order whose Items holds three
        ''' lines can still report 0 here if the element was absent. Use Items.Length when the
        ''' actual number of lines matters.
        ''' </summary>
        Public Property ItemCount() As Integer
            Get
                Return Me.itemCountField
            End Get
            Set
                Me.itemCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Packages follows the same Nothing, empty and shared-array rules as Items.
        ''' </summary>
        Public Property Packages() As Package()
            Get
                Return Me.packagesField
            End Get
            Set
                Me.packagesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' HasMultipleShippingAddresses is not derived from ShippingAddress, Items or Packages.
        ''' </summary>
        Public Property HasMultipleShippingAddresses() As Boolean
            Get
                Return Me.hasMultipleShippingAddressesField
            End Get
            Set
                Me.hasMultipleShippingAddressesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' LastUpdated is never changed by any setter here. Modifying other properties leaves it at
        ''' the value last received.
        ''' </summary>
        Public Property LastUpdated() As Date
            Get
                Return Me.lastUpdatedField
            End Get
            Set
                Me.lastUpdatedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' GiftWrapCharge is not tied to GiftWrapType or IsGiftOrder. A charge with a Nothing type,
        ''' or a gift order with a 0 charge, can be stored.
        ''' </summary>
        Public Property GiftWrapCharge() As Decimal
            Get
                Return Me.giftWrapChargeField
            End Get
            Set
                Me.giftWrapChargeField = value
            End Set
        End Property
        
        Public Property Instructions() As String
            Get
                Return Me.instructionsField
            End Get
            Set
                Me.instructionsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Salt has no XmlIgnore attribute, so like any other String it is written into every XML
        ''' copy of the order and read back from any response that carries it.
        ''' </summary>
        Public Property Salt() As String
            Get
                Return Me.saltField
            End Get
            Set
                Me.saltField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingStatus, FBAShippingStatus, PickingStatus, ReadyToShip and ReadyToProcess are
        ''' separate fields. Changing one leaves the others as received.
        ''' </summary>
        Public Property ShippingStatus() As OrderShippingStatus1
            Get
                Return Me.shippingStatusField
            End Get
            Set
                Me.shippingStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WalmartOrderSpecifics is Nothing when the element is absent, so check it before reading
        ''' its members.
        ''' </summary>
        Public Property WalmartOrderSpecifics() As WalmartOrderSpecifics
            Get
                Return Me.walmartOrderSpecificsField
            End Get
            Set
                Me.walmartOrderSpecificsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingLabelThirdPartyStatus is separate from ShippingRequiresThirdParty and
        ''' ShippingRequiresThirdPartyReference, and a status change sets neither of them.
        ''' </summary>
        Public Property ShippingLabelThirdPartyStatus() As ShippingLabelThirdPartyStatusType
            Get
                Return Me.shippingLabelThirdPartyStatusField
            End Get
            Set
                Me.shippingLabelThirdPartyStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' FulfillmentOption is a free String. No value is checked against ShippingSource or
        ''' ShippingMethodRequested.
        ''' </summary>
        Public Property FulfillmentOption() As String
            Get
                Return Me.fulfillmentOptionField
            End Get
            Set
                Me.fulfillmentOptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsTaxCollectedByMarketplace does not zero TaxTotal or TaxTotalFromTaxAPI. The flag and
        ''' both totals are kept as given.
        ''' </summary>
        Public Property IsTaxCollectedByMarketplace() As Boolean
            Get
                Return Me.isTaxCollectedByMarketplaceField
            End Get
            Set
                Me.isTaxCollectedByMarketplaceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' WayfairRequestedPickupDate stays Date.MinValue when it is not sent.
        ''' </summary>
        Public Property WayfairRequestedPickupDate() As Date
            Get
                Return Me.wayfairRequestedPickupDateField
            End Get
            Set
                Me.wayfairRequestedPickupDateField = value
            End Set
        End Property
        
        Public Property WayToPayLink() As String
            Get
                Return Me.wayToPayLinkField
            End Get
            Set
                Me.wayToPayLinkField = value
            End Set
        End Property
        
        Public Property WayToPayLinkGeneratedBy() As Integer
            Get
                Return Me.wayToPayLinkGeneratedByField
            End Get
            Set
                Me.wayToPayLinkGeneratedByField = value
            End Set
        End Property
        
        Public Property ConfirmationLabelPrintedFromStationID() As Integer
            Get
                Return Me.confirmationLabelPrintedFromStationIDField
            End Get
            Set
                Me.confirmationLabelPrintedFromStationIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IgnoreCancellationRequestFromChannel is only carried with the order. Nothing in this
        ''' class changes StatusCode or any other member based on it.
        ''' </summary>
        Public Property IgnoreCancellationRequestFromChannel() As Boolean
            Get
                Return Me.ignoreCancellationRequestFromChannelField
            End Get
            Set
                Me.ignoreCancellationRequestFromChannelField = value
            End Set
        End Property
        
        Public Property ParentOrderIDTopOne() As Integer
            Get
                Return Me.parentOrderIDTopOneField
            End Get
            Set
                Me.parentOrderIDTopOneField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DutiesTotal is a separate stored Decimal. It is added into neither GrandTotal nor
        ''' TaxTotal here.
        ''' </summary>
        Public Property DutiesTotal() As Decimal
            Get
                Return Me.dutiesTotalField
            End Get
            Set
                Me.dutiesTotalField = value
            End Set
        End Property
        
        Public Property SrcUpdatedForShippingCount() As Integer
            Get
                Return Me.srcUpdatedForShippingCountField
            End Get
            Set
                Me.srcUpdatedForShippingCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ProductIDHash is stored as received, and nothing here computes it from Items. After
        ''' Items changes it still describes the old lines until the caller replaces it.
        ''' </summary>
        Public Property ProductIDHash() As String
            Get
                Return Me.productIDHashField
            End Get
            Set
                Me.productIDHashField = value
            End Set
        End Property
        
        Public Property CWAPackagingType() As String
            Get
                Return Me.cWAPackagingTypeField
            End Get
            Set
                Me.cWAPackagingTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ShippingItems is its own array of the same element type as Items, and the Nothing and
        ''' empty rules for Items apply here too. Nothing in this class keeps ShippingItems and
        ''' Items in step, so adding or removing a line in one leaves the other unchanged.
        ''' </summary>
        Public Property ShippingItems() As OrderItem()
            Get
                Return Me.shippingItemsField
            End Get
            Set
                Me.shippingItemsField = value
            End Set
        End Property
    End Class
    
End Namespace
