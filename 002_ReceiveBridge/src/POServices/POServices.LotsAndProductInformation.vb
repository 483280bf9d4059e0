' Exposes remote SOAP operations for purchase-order receiving, warehouse lots, product purchase
' information, ship weight, purchase-order lists, the current company, SKU merging and
' buyer/vendor lists as typed methods. Most operations pair a blocking method, which passes its
' arguments to Invoke and casts element 0 of the reply, with Async overloads that start
' InvokeAsync through a completion delegate cached in a per-operation field. The private callbacks
' turn the finished InvokeCompletedEventArgs into a Completed event. Header members named in each
' SoapHeader attribute are read on every call, so they must be set first, and Completed handlers
' must be attached before an async call finishes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the GetPurchaseItemReceives async call. InvokeAsync hands it the
        ''' finished InvokeCompletedEventArgs boxed as Object, because the callback has the
        ''' SendOrPostCallback shape, and posts it through the synchronization context captured when
        ''' the call started, so in a UI application it runs on the thread that began the call.
        ''' </summary>
        Private Sub OnGetPurchaseOrderReceiving_GetPurchaseItemReceivesOperationCompleted(ByVal arg As Object)
            ' GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEvent is the hidden
            ' delegate field Visual Basic creates behind the event; it is Nothing when no handler
            ' is attached, and then the reply, including any error, is dropped without building
            ' event args.
            If (Not (Me.GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs to its callback, so this cast
                ' matches what arrives in arg.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged; a handler
                ' should look at Error and Cancelled before reading results, and can use UserState
                ' to tell overlapping calls apart.
                RaiseEvent GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompleted(Me, New GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both ServiceOptionsValue and AuthHeaderValue are sent as SOAP headers with this request.
        ''' With the wrapped literal style, parameter names become the child element names of the
        ''' request element, so renaming PageNumber, PurchaseID or any other parameter changes the
        ''' XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderReceivingDetails", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderReceivingDetails(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ProductIdentifier As String, ByVal GetProductPOInformation As Boolean) As PurchaseOrderReceivingDetails
            ' Invoke finds this method by the name string to read its SOAP attributes, so the
            ' string must match the method name exactly, and the array must list the arguments in
            ' parameter order. The call blocks until the reply arrives; a SOAP fault surfaces as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderReceivingDetails", New Object() {PageNumber, PurchaseID, WarehouseID, ProductIdentifier, GetProductPOInformation})
            ' The return value sits in element 0 of the reply array, already deserialized; CType
            ' only casts it to PurchaseOrderReceivingDetails.
            Return CType(results(0),PurchaseOrderReceivingDetails)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so handlers cannot use state to
        ''' tell several concurrent calls of this operation apart.
        ''' </summary>
        Public Overloads Sub GetPurchaseOrderReceivingDetailsAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ProductIdentifier As String, ByVal GetProductPOInformation As Boolean)
            Me.GetPurchaseOrderReceivingDetailsAsync(PageNumber, PurchaseID, WarehouseID, ProductIdentifier, GetProductPOInformation, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderReceivingDetailsAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ProductIdentifier As String, ByVal GetProductPOInformation As Boolean, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in its field, so every
            ' later call through this instance reuses the same delegate.
            If (Me.GetPurchaseOrderReceivingDetailsOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderReceivingDetailsOperationCompleted = AddressOf Me.OnGetPurchaseOrderReceivingDetailsOperationCompleted
            End If
            ' InvokeAsync returns at once; the reply arrives later through
            ' OnGetPurchaseOrderReceivingDetailsOperationCompleted, with userState carried into
            ' the event args. The name string and argument order follow the same rules as the
            ' blocking call.
            Me.InvokeAsync("GetPurchaseOrderReceivingDetails", New Object() {PageNumber, PurchaseID, WarehouseID, ProductIdentifier, GetProductPOInformation}, Me.GetPurchaseOrderReceivingDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderReceivingDetailsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the event is skipped entirely, so a failed details request
            ' started asynchronously goes unnoticed.
            If (Not (Me.GetPurchaseOrderReceivingDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is wrapped in the operation's own args class so handlers
                ' receive the details through a typed object.
                RaiseEvent GetPurchaseOrderReceivingDetailsCompleted(Me, New GetPurchaseOrderReceivingDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a lot from separate scalar values. ExpiryDate is a value type, so it is always
        ''' serialized; passing Nothing gives the default Date, which is still sent as a real value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseLot_Create", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseLot_Create(ByVal WarehouseID As Integer, ByVal PurchaseID As Integer, ByVal LotNumber As String, ByVal ExpiryDate As Date) As Integer
            ' Arguments go in the order WarehouseID, PurchaseID, LotNumber, ExpiryDate; swapping
            ' the two Integer IDs would still compile and send each value under the other element
            ' name.
            Dim results() As Object = Me.Invoke("WarehouseLot_Create", New Object() {WarehouseID, PurchaseID, LotNumber, ExpiryDate})
            ' The Integer the service returns is unboxed from element 0 of the reply.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards to the state-taking overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub WarehouseLot_CreateAsync(ByVal WarehouseID As Integer, ByVal PurchaseID As Integer, ByVal LotNumber As String, ByVal ExpiryDate As Date)
            Me.WarehouseLot_CreateAsync(WarehouseID, PurchaseID, LotNumber, ExpiryDate, Nothing)
        End Sub
        
        Public Overloads Sub WarehouseLot_CreateAsync(ByVal WarehouseID As Integer, ByVal PurchaseID As Integer, ByVal LotNumber As String, ByVal ExpiryDate As Date, ByVal userState As Object)
            ' The cached delegate field is shared by every WarehouseLot_Create async call made
            ' through this instance.
            If (Me.WarehouseLot_CreateOperationCompleted Is Nothing) Then
                Me.WarehouseLot_CreateOperationCompleted = AddressOf Me.OnWarehouseLot_CreateOperationCompleted
            End If
            ' Same four arguments in the same order as the blocking WarehouseLot_Create, so both
            ' paths send identical requests.
            Me.InvokeAsync("WarehouseLot_Create", New Object() {WarehouseID, PurchaseID, LotNumber, ExpiryDate}, Me.WarehouseLot_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnWarehouseLot_CreateOperationCompleted(ByVal arg As Object)
            ' No handler attached means the created value and any error from the async create are
            ' discarded.
            If (Not (Me.WarehouseLot_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' WarehouseLot_CreateCompletedEventArgs receives the untouched Results array from
                ' which handlers read the Integer reply.
                RaiseEvent WarehouseLot_CreateCompleted(Me, New WarehouseLot_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the whole lot as one WarehouseLot object, which the XML serializer writes as a
        ''' single Lot element, instead of separate scalar arguments; like WarehouseLot_Create it
        ''' returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseLot_Create_WithRequestObject", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseLot_Create_WithRequestObject(ByVal Lot As WarehouseLot) As Integer
            ' The argument array holds a single entry, the lot object itself, and the serializer
            ' walks its public members to build the request.
            Dim results() As Object = Me.Invoke("WarehouseLot_Create_WithRequestObject", New Object() {Lot})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub WarehouseLot_Create_WithRequestObjectAsync(ByVal Lot As WarehouseLot)
            ' Shorter overload; userState is Nothing.
            Me.WarehouseLot_Create_WithRequestObjectAsync(Lot, Nothing)
        End Sub
        
        Public Overloads Sub WarehouseLot_Create_WithRequestObjectAsync(ByVal Lot As WarehouseLot, ByVal userState As Object)
            ' Delegate is built once, then reused for every later request-object create.
            If (Me.WarehouseLot_Create_WithRequestObjectOperationCompleted Is Nothing) Then
                Me.WarehouseLot_Create_WithRequestObjectOperationCompleted = AddressOf Me.OnWarehouseLot_Create_WithRequestObjectOperationCompleted
            End If
            ' The lot is placed in the argument array exactly as in the blocking call, so both
            ' paths produce the same Lot element.
            Me.InvokeAsync("WarehouseLot_Create_WithRequestObject", New Object() {Lot}, Me.WarehouseLot_Create_WithRequestObjectOperationCompleted, userState)
        End Sub
        
        Private Sub OnWarehouseLot_Create_WithRequestObjectOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler listens, losing the reply.
            If (Not (Me.WarehouseLot_Create_WithRequestObjectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go unchanged into the typed args for
                ' this create variant.
                RaiseEvent WarehouseLot_Create_WithRequestObjectCompleted(Me, New WarehouseLot_Create_WithRequestObjectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the lot ID and returns the service's Boolean reply; the header attributes
        ''' match those of the create operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseLot_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseLot_Delete(ByVal LotID As Integer) As Boolean
            ' One-entry argument array; the name string must match WarehouseLot_Delete exactly.
            Dim results() As Object = Me.Invoke("WarehouseLot_Delete", New Object() {LotID})
            ' The Boolean is unboxed from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub WarehouseLot_DeleteAsync(ByVal LotID As Integer)
            ' Passes Nothing as userState.
            Me.WarehouseLot_DeleteAsync(LotID, Nothing)
        End Sub
        
        Public Overloads Sub WarehouseLot_DeleteAsync(ByVal LotID As Integer, ByVal userState As Object)
            ' First async delete creates and caches the callback delegate; later deletes reuse it.
            If (Me.WarehouseLot_DeleteOperationCompleted Is Nothing) Then
                Me.WarehouseLot_DeleteOperationCompleted = AddressOf Me.OnWarehouseLot_DeleteOperationCompleted
            End If
            ' Completion is reported only through WarehouseLot_DeleteCompleted, not through a
            ' return value.
            Me.InvokeAsync("WarehouseLot_Delete", New Object() {LotID}, Me.WarehouseLot_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnWarehouseLot_DeleteOperationCompleted(ByVal arg As Object)
            ' No subscriber means the Boolean reply and any error are dropped.
            If (Not (Me.WarehouseLot_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean from the typed args built around the Results array.
                RaiseEvent WarehouseLot_DeleteCompleted(Me, New WarehouseLot_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the lots the service reports for one purchase as an array, using the same two
        ''' headers as the other lot operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseLot_GetAllForPO", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseLot_GetAllForPO(ByVal PurchaseID As Integer) As WarehouseLot()
            ' PurchaseID is the only argument sent.
            Dim results() As Object = Me.Invoke("WarehouseLot_GetAllForPO", New Object() {PurchaseID})
            ' Element 0 already holds a WarehouseLot array built by the serializer; CType casts it
            ' to that array type.
            Return CType(results(0),WarehouseLot())
        End Function
        
        Public Overloads Sub WarehouseLot_GetAllForPOAsync(ByVal PurchaseID As Integer)
            ' Forwards with Nothing as userState.
            Me.WarehouseLot_GetAllForPOAsync(PurchaseID, Nothing)
        End Sub
        
        Public Overloads Sub WarehouseLot_GetAllForPOAsync(ByVal PurchaseID As Integer, ByVal userState As Object)
            ' Lazy one-time creation of the completion delegate for this operation.
            If (Me.WarehouseLot_GetAllForPOOperationCompleted Is Nothing) Then
                Me.WarehouseLot_GetAllForPOOperationCompleted = AddressOf Me.OnWarehouseLot_GetAllForPOOperationCompleted
            End If
            ' The async request sends the same single PurchaseID as the blocking call.
            Me.InvokeAsync("WarehouseLot_GetAllForPO", New Object() {PurchaseID}, Me.WarehouseLot_GetAllForPOOperationCompleted, userState)
        End Sub
        
        Private Sub OnWarehouseLot_GetAllForPOOperationCompleted(ByVal arg As Object)
            ' Without a handler the lot array is discarded.
            If (Not (Me.WarehouseLot_GetAllForPOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The lot array travels inside Results to the typed args class.
                RaiseEvent WarehouseLot_GetAllForPOCompleted(Me, New WarehouseLot_GetAllForPOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This and the later operations, apart from GetPurchaseOrderInfosFull, carry only
        ''' AuthHeaderValue; ServiceOptionsValue is not attached to them even when it is set.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Products_GetPOInformation", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Products_GetPOInformation(ByVal sku As String) As POProductInformation
            ' sku is sent as the only element of the request.
            Dim results() As Object = Me.Invoke("Products_GetPOInformation", New Object() {sku})
            ' The reply is cast to POProductInformation from element 0.
            Return CType(results(0),POProductInformation)
        End Function
        
        Public Overloads Sub Products_GetPOInformationAsync(ByVal sku As String)
            ' userState defaults to Nothing.
            Me.Products_GetPOInformationAsync(sku, Nothing)
        End Sub
        
        Public Overloads Sub Products_GetPOInformationAsync(ByVal sku As String, ByVal userState As Object)
            ' Delegate cached on first async call.
            If (Me.Products_GetPOInformationOperationCompleted Is Nothing) Then
                Me.Products_GetPOInformationOperationCompleted = AddressOf Me.OnProducts_GetPOInformationOperationCompleted
            End If
            ' Request matches the blocking Products_GetPOInformation call.
            Me.InvokeAsync("Products_GetPOInformation", New Object() {sku}, Me.Products_GetPOInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OnProducts_GetPOInformationOperationCompleted(ByVal arg As Object)
            ' Reply is lost when nobody has subscribed to Products_GetPOInformationCompleted.
            If (Not (Me.Products_GetPOInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results go into the typed args that carry the product information.
                RaiseEvent Products_GetPOInformationCompleted(Me, New Products_GetPOInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same result type as Products_GetPOInformation with an extra ignoreCache flag sent as a
        ''' second element, so callers can switch between the two without changing how they read
        ''' POProductInformation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Products_GetPOInformation_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Products_GetPOInformation_New(ByVal sku As String, ByVal ignoreCache As Boolean) As POProductInformation
            ' sku comes first and ignoreCache second, matching the parameter order.
            Dim results() As Object = Me.Invoke("Products_GetPOInformation_New", New Object() {sku, ignoreCache})
            Return CType(results(0),POProductInformation)
        End Function
        
        Public Overloads Sub Products_GetPOInformation_NewAsync(ByVal sku As String, ByVal ignoreCache As Boolean)
            ' Forwards both values with Nothing as userState.
            Me.Products_GetPOInformation_NewAsync(sku, ignoreCache, Nothing)
        End Sub
        
        Public Overloads Sub Products_GetPOInformation_NewAsync(ByVal sku As String, ByVal ignoreCache As Boolean, ByVal userState As Object)
            ' Separate cached delegate from the older Products_GetPOInformation operation, so the
            ' two events stay independent.
            If (Me.Products_GetPOInformation_NewOperationCompleted Is Nothing) Then
                Me.Products_GetPOInformation_NewOperationCompleted = AddressOf Me.OnProducts_GetPOInformation_NewOperationCompleted
            End If
            ' Both sku and ignoreCache are sent in parameter order.
            Me.InvokeAsync("Products_GetPOInformation_New", New Object() {sku, ignoreCache}, Me.Products_GetPOInformation_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnProducts_GetPOInformation_NewOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.Products_GetPOInformation_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers of this event receive only replies to the _New operation, never to
                ' Products_GetPOInformation.
                RaiseEvent Products_GetPOInformation_NewCompleted(Me, New Products_GetPOInformation_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ProductID is a String even though the other operations pass IDs as Integer; the ship
        ''' weight comes back as a Decimal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Orders_GetProductShipWeight", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Orders_GetProductShipWeight(ByVal ProductID As String) As Decimal
            ' The string goes as the single argument.
            Dim results() As Object = Me.Invoke("Orders_GetProductShipWeight", New Object() {ProductID})
            ' Element 0 is unboxed to Decimal.
            Return CType(results(0),Decimal)
        End Function
        
        Public Overloads Sub Orders_GetProductShipWeightAsync(ByVal ProductID As String)
            ' userState is Nothing for this overload.
            Me.Orders_GetProductShipWeightAsync(ProductID, Nothing)
        End Sub
        
        Public Overloads Sub Orders_GetProductShipWeightAsync(ByVal ProductID As String, ByVal userState As Object)
            ' Delegate created once per instance.
            If (Me.Orders_GetProductShipWeightOperationCompleted Is Nothing) Then
                Me.Orders_GetProductShipWeightOperationCompleted = AddressOf Me.OnOrders_GetProductShipWeightOperationCompleted
            End If
            ' Same single string argument as the blocking call.
            Me.InvokeAsync("Orders_GetProductShipWeight", New Object() {ProductID}, Me.Orders_GetProductShipWeightOperationCompleted, userState)
        End Sub
        
        Private Sub OnOrders_GetProductShipWeightOperationCompleted(ByVal arg As Object)
            ' No handler means the weight is discarded.
            If (Not (Me.Orders_GetProductShipWeightCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Decimal reaches handlers inside the typed args.
                RaiseEvent Orders_GetProductShipWeightCompleted(Me, New Orders_GetProductShipWeightCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches full Purchase records for a list of IDs; the Integer array returned by
        ''' GetPurchaseOrderIDs has the matching type, so the two calls can be chained.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrders(ByVal ids() As Integer) As Purchase()
            ' ids is placed inside a new one-element Object array so the whole Integer array
            ' travels as one parameter, serialized as a single ids element holding all the values.
            Dim results() As Object = Me.Invoke("GetPurchaseOrders", New Object() {ids})
            ' The reply is cast to a Purchase array from element 0.
            Return CType(results(0),Purchase())
        End Function
        
        Public Overloads Sub GetPurchaseOrdersAsync(ByVal ids() As Integer)
            ' Forwards the ID array with Nothing as userState.
            Me.GetPurchaseOrdersAsync(ids, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrdersAsync(ByVal ids() As Integer, ByVal userState As Object)
            ' Delegate cached on first use.
            If (Me.GetPurchaseOrdersOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrdersOperationCompleted = AddressOf Me.OnGetPurchaseOrdersOperationCompleted
            End If
            ' The ID array is wrapped as one argument here too, matching the blocking call.
            Me.InvokeAsync("GetPurchaseOrders", New Object() {ids}, Me.GetPurchaseOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrdersOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the Purchase records are dropped.
            If (Not (Me.GetPurchaseOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Purchase array travels to handlers inside Results.
                RaiseEvent GetPurchaseOrdersCompleted(Me, New GetPurchaseOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments are sent; the only per-call input is the AuthHeaderValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetCurrentCompanyID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentCompanyID() As Integer
            ' New Object(-1) {} declares an upper bound of -1, which is an empty array; Invoke
            ' still needs an array, and zero entries match the zero parameters.
            Dim results() As Object = Me.Invoke("GetCurrentCompanyID", New Object(-1) {})
            ' The Integer is unboxed from element 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetCurrentCompanyIDAsync()
            ' userState is Nothing here.
            Me.GetCurrentCompanyIDAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCurrentCompanyIDAsync(ByVal userState As Object)
            ' Delegate created once and reused.
            If (Me.GetCurrentCompanyIDOperationCompleted Is Nothing) Then
                Me.GetCurrentCompanyIDOperationCompleted = AddressOf Me.OnGetCurrentCompanyIDOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call.
            Me.InvokeAsync("GetCurrentCompanyID", New Object(-1) {}, Me.GetCurrentCompanyIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrentCompanyIDOperationCompleted(ByVal arg As Object)
            ' No handler means the returned company ID is lost.
            If (Not (Me.GetCurrentCompanyIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the company ID from the typed args.
                RaiseEvent GetCurrentCompanyIDCompleted(Me, New GetCurrentCompanyIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CompanyID can come from GetCurrentCompanyID; openOnly is sent as a Boolean element
        ''' alongside it, and the Integer array returned fits GetPurchaseOrders.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderIDs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderIDs(ByVal CompanyID As Integer, ByVal openOnly As Boolean) As Integer()
            ' CompanyID first, openOnly second, in parameter order.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderIDs", New Object() {CompanyID, openOnly})
            ' Element 0 is cast to an Integer array.
            Return CType(results(0),Integer())
        End Function
        
        Public Overloads Sub GetPurchaseOrderIDsAsync(ByVal CompanyID As Integer, ByVal openOnly As Boolean)
            ' Forwards both arguments with Nothing as userState.
            Me.GetPurchaseOrderIDsAsync(CompanyID, openOnly, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderIDsAsync(ByVal CompanyID As Integer, ByVal openOnly As Boolean, ByVal userState As Object)
            ' Lazy one-time delegate creation.
            If (Me.GetPurchaseOrderIDsOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderIDsOperationCompleted = AddressOf Me.OnGetPurchaseOrderIDsOperationCompleted
            End If
            ' Same two arguments as the blocking call.
            Me.InvokeAsync("GetPurchaseOrderIDs", New Object() {CompanyID, openOnly}, Me.GetPurchaseOrderIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderIDsOperationCompleted(ByVal arg As Object)
            ' Skips raising when no one listens.
            If (Not (Me.GetPurchaseOrderIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The ID array reaches handlers through the typed args.
                RaiseEvent GetPurchaseOrderIDsCompleted(Me, New GetPurchaseOrderIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two arguments as GetPurchaseOrderIDs but returns PurchaseOrderInfo
        ''' records in one round trip, and unlike the operations around it also sends
        ''' ServiceOptionsValue.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfosFull", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfosFull(ByVal CompanyID As Integer, ByVal openOnly As Boolean) As PurchaseOrderInfo()
            ' Arguments go in the same order as for GetPurchaseOrderIDs.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfosFull", New Object() {CompanyID, openOnly})
            ' Element 0 is cast to a PurchaseOrderInfo array.
            Return CType(results(0),PurchaseOrderInfo())
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfosFullAsync(ByVal CompanyID As Integer, ByVal openOnly As Boolean)
            ' userState defaults to Nothing.
            Me.GetPurchaseOrderInfosFullAsync(CompanyID, openOnly, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosFullAsync(ByVal CompanyID As Integer, ByVal openOnly As Boolean, ByVal userState As Object)
            ' Delegate cached after the first call.
            If (Me.GetPurchaseOrderInfosFullOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderInfosFullOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosFullOperationCompleted
            End If
            ' Request mirrors the blocking call, headers included.
            Me.InvokeAsync("GetPurchaseOrderInfosFull", New Object() {CompanyID, openOnly}, Me.GetPurchaseOrderInfosFullOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosFullOperationCompleted(ByVal arg As Object)
            ' Without a handler the records are dropped.
            If (Not (Me.GetPurchaseOrderInfosFullCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The records travel to handlers inside Results.
                RaiseEvent GetPurchaseOrderInfosFullCompleted(Me, New GetPurchaseOrderInfosFullCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub with no return value; success is signalled only by the absence of an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/MergeSimilarSKU", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MergeSimilarSKU(ByVal purchaseID As Integer)
            ' The reply array from Invoke is discarded; a SOAP fault is still thrown as a
            ' SoapException.
            Me.Invoke("MergeSimilarSKU", New Object() {purchaseID})
        End Sub
        
        Public Overloads Sub MergeSimilarSKUAsync(ByVal purchaseID As Integer)
            ' Forwards purchaseID with Nothing as userState.
            Me.MergeSimilarSKUAsync(purchaseID, Nothing)
        End Sub
        
        Public Overloads Sub MergeSimilarSKUAsync(ByVal purchaseID As Integer, ByVal userState As Object)
            ' Delegate created on the first async merge and reused after.
            If (Me.MergeSimilarSKUOperationCompleted Is Nothing) Then
                Me.MergeSimilarSKUOperationCompleted = AddressOf Me.OnMergeSimilarSKUOperationCompleted
            End If
            ' The single purchaseID argument matches the blocking call.
            Me.InvokeAsync("MergeSimilarSKU", New Object() {purchaseID}, Me.MergeSimilarSKUOperationCompleted, userState)
        End Sub
        
        Private Sub OnMergeSimilarSKUOperationCompleted(ByVal arg As Object)
            ' With no subscriber, an error from the merge goes unreported.
            If (Not (Me.MergeSimilarSKUCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because there is no result to carry; handlers
                ' see only Error, Cancelled and UserState.
                RaiseEvent MergeSimilarSKUCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a single GetCompanyBuyerVendorBasicListsResult object
        ''' rather than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetCompanyBuyerVendorBasicLists", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyBuyerVendorBasicLists() As GetCompanyBuyerVendorBasicListsResult
            ' Empty argument array, zero entries for zero parameters.
            Dim results() As Object = Me.Invoke("GetCompanyBuyerVendorBasicLists", New Object(-1) {})
            ' Element 0 is cast to GetCompanyBuyerVendorBasicListsResult.
            Return CType(results(0),GetCompanyBuyerVendorBasicListsResult)
        End Function
        
        Public Overloads Sub GetCompanyBuyerVendorBasicListsAsync()
            ' Passes Nothing as userState.
            Me.GetCompanyBuyerVendorBasicListsAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCompanyBuyerVendorBasicListsAsync(ByVal userState As Object)
            ' Delegate created once and stored for reuse.
            If (Me.GetCompanyBuyerVendorBasicListsOperationCompleted Is Nothing) Then
                Me.GetCompanyBuyerVendorBasicListsOperationCompleted = AddressOf Me.OnGetCompanyBuyerVendorBasicListsOperationCompleted
            End If
            ' The async request sends the same empty argument array as the blocking call.
            Me.InvokeAsync("GetCompanyBuyerVendorBasicLists", New Object(-1) {}, Me.GetCompanyBuyerVendorBasicListsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
