' Wraps remote SOAP operations for purchase orders, receiving containers and their items as typed
' calls on a client proxy derived from SoapHttpClientProtocol. Each operation follows one pattern.
' A blocking function packs its arguments into an object array, calls Invoke and casts the first
' result. One Async overload forwards with a Nothing user state, and the full Async overload
' lazily creates a per-operation completion callback and calls InvokeAsync. A private handler then
' turns the framework's completion arguments into an operation-specific event. The callback fields
' and event backing fields are the only state the async paths keep, and the ServiceOptionsValue
' and AuthHeaderValue headers are attached to each shown operation.
Option Strict On
Option Explicit On


Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfoForSkustackMP", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfoForSkustackMP(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ReceivedFilter As Integer, ByVal ProductIDFilter As String, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal OnlyReleaseForReceiving As Boolean, ByVal PalletFilter As String) As PurchaseOrderForSkustackMP
            ' Invoke serializes this array by position against the parameters of the method it
            ' names, so element order must match the signature exactly; reordering either side
            ' would send values under the wrong element names. The call blocks until the reply
            ' arrives or the protocol's Timeout elapses, and a SOAP fault surfaces as an exception
            ' rather than a result. The two SoapHeader attributes make the values held in
            ' ServiceOptionsValue and AuthHeaderValue travel as headers on this request.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfoForSkustackMP", New Object() {PageNumber, PurchaseID, WarehouseID, ReceivedFilter, ProductIDFilter, ExcludeBinsWithNoExistingQty, OnlyReleaseForReceiving, PalletFilter})
            ' Element 0 of the results array holds the return value. Option Strict On forces this
            ' explicit CType from Object, and a null return passes through the cast as Nothing, so
            ' callers must test for it.
            Return CType(results(0),PurchaseOrderForSkustackMP)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderInfoForSkustackMPAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ReceivedFilter As Integer, ByVal ProductIDFilter As String, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal OnlyReleaseForReceiving As Boolean, ByVal PalletFilter As String)
            ' Passing Nothing as the user state means the completed event reports UserState as
            ' Nothing, so a caller with several overlapping requests cannot tell the replies apart
            ' and should use the overload below instead.
            Me.GetPurchaseOrderInfoForSkustackMPAsync(PageNumber, PurchaseID, WarehouseID, ReceivedFilter, ProductIDFilter, ExcludeBinsWithNoExistingQty, OnlyReleaseForReceiving, PalletFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderInfoForSkustackMPAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ReceivedFilter As Integer, ByVal ProductIDFilter As String, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal OnlyReleaseForReceiving As Boolean, ByVal PalletFilter As String, ByVal userState As Object)
            ' The callback delegate is created on first use and stored in a field, so every later
            ' async call for this operation reuses the same instance rather than allocating a new
            ' one.
            If (Me.GetPurchaseOrderInfoForSkustackMPOperationCompleted Is Nothing) Then
                ' AddressOf binds to this proxy instance, so completions always come back through
                ' the private handler below on the same object that started the call.
                Me.GetPurchaseOrderInfoForSkustackMPOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfoForSkustackMPOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. The callback is
            ' posted through the synchronization context captured when the call starts, so in a UI
            ' application the completed event fires on the thread that made the call. userState is
            ' carried through unchanged to the event.
            Me.InvokeAsync("GetPurchaseOrderInfoForSkustackMP", New Object() {PageNumber, PurchaseID, WarehouseID, ReceivedFilter, ProductIDFilter, ExcludeBinsWithNoExistingQty, OnlyReleaseForReceiving, PalletFilter}, Me.GetPurchaseOrderInfoForSkustackMPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the framework's untyped completion callback to the typed completed event that
        ''' callers subscribe to.
        ''' </summary>
        Private Sub OnGetPurchaseOrderInfoForSkustackMPOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome is discarded silently, including any error. A
            ' caller must subscribe before the reply arrives or the result is lost.
            If (Not (Me.GetPurchaseOrderInfoForSkustackMPCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, which is why the
                ' cast here does not test the type first.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same kind of object array the blocking call reads element 0 from.
                ' Error, Cancelled and UserState are copied over so a handler can tell a failed or
                ' cancelled call from a successful one and match it to its request.
                RaiseEvent GetPurchaseOrderInfoForSkustackMPCompleted(Me, New GetPurchaseOrderInfoForSkustackMPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/POContainer_GetAllForPOID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function POContainer_GetAllForPOID(ByVal POID As Integer) As POContainer_GetAll_Response
            ' Only the purchase order identifier is sent. The response type is shared with the two
            ' container lookups below, so code that reads one of them can read all three.
            Dim results() As Object = Me.Invoke("POContainer_GetAllForPOID", New Object() {POID})
            ' A reply with no containers still depends on what the service writes. The cast itself
            ' never substitutes an empty response object for Nothing.
            Return CType(results(0),POContainer_GetAll_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub POContainer_GetAllForPOIDAsync(ByVal POID As Integer)
            ' This is the same forwarding as the other short Async overloads: the completion can
            ' only be told apart from a concurrent one by its order of arrival, since UserState is
            ' Nothing.
            Me.POContainer_GetAllForPOIDAsync(POID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub POContainer_GetAllForPOIDAsync(ByVal POID As Integer, ByVal userState As Object)
            ' The check-then-assign is not locked. Two threads starting this call at once on a
            ' fresh proxy could each create a delegate, and either delegate routes to the same
            ' handler.
            If (Me.POContainer_GetAllForPOIDOperationCompleted Is Nothing) Then
                Me.POContainer_GetAllForPOIDOperationCompleted = AddressOf Me.OnPOContainer_GetAllForPOIDOperationCompleted
            End If
            ' The POID is the only argument, so the request array has a single element. The
            ' operation name string must match the blocking method's name exactly, because
            ' InvokeAsync looks up that method's SOAP metadata by name.
            Me.InvokeAsync("POContainer_GetAllForPOID", New Object() {POID}, Me.POContainer_GetAllForPOIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnPOContainer_GetAllForPOIDOperationCompleted(ByVal arg As Object)
            ' Tests the compiler-generated backing field of the completed event, which is Nothing
            ' until at least one handler is added.
            If (Not (Me.POContainer_GetAllForPOIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the raw results array; the typed result is taken from it by
                ' the event args class, not here.
                RaiseEvent POContainer_GetAllForPOIDCompleted(Me, New POContainer_GetAllForPOIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/POContainer_GetAll", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function POContainer_GetAll(ByVal ReceivedFilter As ReceivedFilter, ByVal ProductID As String) As POContainer_GetAll_Response
            ' ReceivedFilter is passed as its enum type, so the serializer writes the
            ' enumeration's XML text, unlike the paged purchase order call at the top of this
            ' file, which sends the filter as a plain Integer.
            Dim results() As Object = Me.Invoke("POContainer_GetAll", New Object() {ReceivedFilter, ProductID})
            Return CType(results(0),POContainer_GetAll_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub POContainer_GetAllAsync(ByVal ReceivedFilter As ReceivedFilter, ByVal ProductID As String)
            ' The two-argument form forwards with a Nothing user state; the filter and product
            ' identifier pass through unchanged.
            Me.POContainer_GetAllAsync(ReceivedFilter, ProductID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub POContainer_GetAllAsync(ByVal ReceivedFilter As ReceivedFilter, ByVal ProductID As String, ByVal userState As Object)
            ' This call has its own callback field, separate from the lookup by purchase order, so
            ' subscribing to one operation's completed event never receives the other's replies.
            If (Me.POContainer_GetAllOperationCompleted Is Nothing) Then
                Me.POContainer_GetAllOperationCompleted = AddressOf Me.OnPOContainer_GetAllOperationCompleted
            End If
            ' The argument order of filter then product identifier mirrors the blocking method.
            ' Swapping them would not compile here only because the array is typed as Object, so
            ' the mismatch would show up only at run time.
            Me.InvokeAsync("POContainer_GetAll", New Object() {ReceivedFilter, ProductID}, Me.POContainer_GetAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnPOContainer_GetAllOperationCompleted(ByVal arg As Object)
            ' No subscriber means the reply from this lookup is dropped, exactly as for the other
            ' operations.
            If (Not (Me.POContainer_GetAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent POContainer_GetAllCompleted(Me, New POContainer_GetAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/POContainer_GetAll_ByContainerName", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function POContainer_GetAll_ByContainerName(ByVal ContainerName As String) As POContainer_GetAll_Response
            ' Containers are looked up by name here rather than by numeric identifier. The name
            ' string is sent as given, with no trimming or case change on this side.
            Dim results() As Object = Me.Invoke("POContainer_GetAll_ByContainerName", New Object() {ContainerName})
            Return CType(results(0),POContainer_GetAll_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub POContainer_GetAll_ByContainerNameAsync(ByVal ContainerName As String)
            ' The single-argument form forwards the container name with a Nothing user state.
            Me.POContainer_GetAll_ByContainerNameAsync(ContainerName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub POContainer_GetAll_ByContainerNameAsync(ByVal ContainerName As String, ByVal userState As Object)
            If (Me.POContainer_GetAll_ByContainerNameOperationCompleted Is Nothing) Then
                Me.POContainer_GetAll_ByContainerNameOperationCompleted = AddressOf Me.OnPOContainer_GetAll_ByContainerNameOperationCompleted
            End If
            ' Like the other operations, the request array, callback field and operation name are
            ' all specific to this lookup, and a change to one must be matched in the others.
            Me.InvokeAsync("POContainer_GetAll_ByContainerName", New Object() {ContainerName}, Me.POContainer_GetAll_ByContainerNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnPOContainer_GetAll_ByContainerNameOperationCompleted(ByVal arg As Object)
            ' If nothing subscribes, a reply from the name lookup is silently lost.
            If (Not (Me.POContainer_GetAll_ByContainerNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent POContainer_GetAll_ByContainerNameCompleted(Me, New POContainer_GetAll_ByContainerNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetReceivingContainerInfo_WithFilters", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReceivingContainerInfo_WithFilters(ByVal PageNumber As Integer, ByVal ContainerID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal ReceivedFilter As ReceivedFilter, ByVal ExcludeBinsWithNoExistingQty As Boolean) As ReceivingContainerInfo
            ' The six values go out positionally, with PageNumber first. A later page needs
            ' another full call that repeats the same container, warehouse, product and filter
            ' values, because no paging state is kept on this proxy.
            Dim results() As Object = Me.Invoke("GetReceivingContainerInfo_WithFilters", New Object() {PageNumber, ContainerID, WarehouseID, ProductID, ReceivedFilter, ExcludeBinsWithNoExistingQty})
            ' The paged, filtered call and the unfiltered call below both produce
            ' ReceivingContainerInfo, so one consumer can handle either.
            Return CType(results(0),ReceivingContainerInfo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReceivingContainerInfo_WithFiltersAsync(ByVal PageNumber As Integer, ByVal ContainerID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal ReceivedFilter As ReceivedFilter, ByVal ExcludeBinsWithNoExistingQty As Boolean)
            ' The forwarding overload passes all six filter values plus a Nothing user state.
            Me.GetReceivingContainerInfo_WithFiltersAsync(PageNumber, ContainerID, WarehouseID, ProductID, ReceivedFilter, ExcludeBinsWithNoExistingQty, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReceivingContainerInfo_WithFiltersAsync(ByVal PageNumber As Integer, ByVal ContainerID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal ReceivedFilter As ReceivedFilter, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal userState As Object)
            If (Me.GetReceivingContainerInfo_WithFiltersOperationCompleted Is Nothing) Then
                Me.GetReceivingContainerInfo_WithFiltersOperationCompleted = AddressOf Me.OnGetReceivingContainerInfo_WithFiltersOperationCompleted
            End If
            ' The enum filter and the Boolean flag sit fifth and sixth in the array, matching the
            ' blocking method's signature.
            Me.InvokeAsync("GetReceivingContainerInfo_WithFilters", New Object() {PageNumber, ContainerID, WarehouseID, ProductID, ReceivedFilter, ExcludeBinsWithNoExistingQty}, Me.GetReceivingContainerInfo_WithFiltersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReceivingContainerInfo_WithFiltersOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the paged container reply is discarded along with any error it
            ' carried.
            If (Not (Me.GetReceivingContainerInfo_WithFiltersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReceivingContainerInfo_WithFiltersCompleted(Me, New GetReceivingContainerInfo_WithFiltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetReceivingContainerInfo", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReceivingContainerInfo(ByVal ContainerID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String) As ReceivingContainerInfo
            ' The unfiltered variant sends just the container, warehouse and product values, with
            ' no page number or received filter.
            Dim results() As Object = Me.Invoke("GetReceivingContainerInfo", New Object() {ContainerID, WarehouseID, ProductID})
            Return CType(results(0),ReceivingContainerInfo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReceivingContainerInfoAsync(ByVal ContainerID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String)
            ' Forwards the three lookup values with a Nothing user state.
            Me.GetReceivingContainerInfoAsync(ContainerID, WarehouseID, ProductID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReceivingContainerInfoAsync(ByVal ContainerID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal userState As Object)
            If (Me.GetReceivingContainerInfoOperationCompleted Is Nothing) Then
                Me.GetReceivingContainerInfoOperationCompleted = AddressOf Me.OnGetReceivingContainerInfoOperationCompleted
            End If
            ' Each call queues a separate request, so calling this twice before the first reply
            ' arrives produces two completed events in the order the service answers.
            Me.InvokeAsync("GetReceivingContainerInfo", New Object() {ContainerID, WarehouseID, ProductID}, Me.GetReceivingContainerInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReceivingContainerInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReceivingContainerInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler passes results, error, cancellation flag and user state straight
                ' through without inspecting them.
                RaiseEvent GetReceivingContainerInfoCompleted(Me, New GetReceivingContainerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPOContainerItems", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPOContainerItems(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal AlreadyReceived As Boolean) As POContainerItem()
            ' AlreadyReceived is sent as a plain Boolean. The reply is an array of container
            ' items, the same element type the two receive operations below accept as input.
            Dim results() As Object = Me.Invoke("GetPOContainerItems", New Object() {ContainerID, ProductID, AlreadyReceived})
            ' The cast targets an array type. The cast does not replace a missing array with an
            ' empty one, so callers should test for Nothing before iterating.
            Return CType(results(0),POContainerItem())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPOContainerItemsAsync(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal AlreadyReceived As Boolean)
            ' Forwards container, product and received flag with a Nothing user state.
            Me.GetPOContainerItemsAsync(ContainerID, ProductID, AlreadyReceived, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPOContainerItemsAsync(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal AlreadyReceived As Boolean, ByVal userState As Object)
            If (Me.GetPOContainerItemsOperationCompleted Is Nothing) Then
                Me.GetPOContainerItemsOperationCompleted = AddressOf Me.OnGetPOContainerItemsOperationCompleted
            End If
            ' The Boolean flag is third in the array, after the container and product identifiers,
            ' matching the blocking signature.
            Me.InvokeAsync("GetPOContainerItems", New Object() {ContainerID, ProductID, AlreadyReceived}, Me.GetPOContainerItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPOContainerItemsOperationCompleted(ByVal arg As Object)
            ' An item list that arrives with no subscriber attached is dropped.
            If (Not (Me.GetPOContainerItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPOContainerItemsCompleted(Me, New GetPOContainerItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceivingContainer_ReceiveProduct", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivingContainer_ReceiveProduct(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal POContainerItems() As POContainerItem) As ReceivingContainer_ReceiveProduct_Response
            ' The item array is written in full into the request body. Only results(0) is read
            ' back, so the service's handling of the items is never copied into the caller's
            ' array.
            Dim results() As Object = Me.Invoke("ReceivingContainer_ReceiveProduct", New Object() {ContainerID, ProductID, BinName, WarehouseID, POContainerItems})
            ' This operation and the lot-and-expiry variant below share one response type, so
            ' reply handling can be written once for both.
            Return CType(results(0),ReceivingContainer_ReceiveProduct_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReceivingContainer_ReceiveProductAsync(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal POContainerItems() As POContainerItem)
            ' Forwards the five receive values, items included, with a Nothing user state.
            Me.ReceivingContainer_ReceiveProductAsync(ContainerID, ProductID, BinName, WarehouseID, POContainerItems, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReceivingContainer_ReceiveProductAsync(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal POContainerItems() As POContainerItem, ByVal userState As Object)
            If (Me.ReceivingContainer_ReceiveProductOperationCompleted Is Nothing) Then
                Me.ReceivingContainer_ReceiveProductOperationCompleted = AddressOf Me.OnReceivingContainer_ReceiveProductOperationCompleted
            End If
            ' The items array is captured in the request array when this line runs. Changing the
            ' caller's array before the background request is serialized could change what is
            ' sent, so callers should not modify it until the completed event fires.
            Me.InvokeAsync("ReceivingContainer_ReceiveProduct", New Object() {ContainerID, ProductID, BinName, WarehouseID, POContainerItems}, Me.ReceivingContainer_ReceiveProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivingContainer_ReceiveProductOperationCompleted(ByVal arg As Object)
            ' A receive reply with no subscriber is lost, so a caller cannot learn through this
            ' path whether the receive succeeded.
            If (Not (Me.ReceivingContainer_ReceiveProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivingContainer_ReceiveProductCompleted(Me, New ReceivingContainer_ReceiveProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceivingContainer_ReceiveProduct2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivingContainer_ReceiveProduct2(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal LotNumber As String, ByVal ExpiryDate As Date, ByVal POContainerItems() As POContainerItem) As ReceivingContainer_ReceiveProduct_Response
            ' Differs from the call above only by LotNumber and ExpiryDate, inserted before the
            ' items. ExpiryDate is a value type, so a date is always sent, and a caller with no
            ' expiry passes the default Date value.
            Dim results() As Object = Me.Invoke("ReceivingContainer_ReceiveProduct2", New Object() {ContainerID, ProductID, BinName, WarehouseID, LotNumber, ExpiryDate, POContainerItems})
            Return CType(results(0),ReceivingContainer_ReceiveProduct_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReceivingContainer_ReceiveProduct2Async(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal LotNumber As String, ByVal ExpiryDate As Date, ByVal POContainerItems() As POContainerItem)
            ' Forwards all seven values with a Nothing user state.
            Me.ReceivingContainer_ReceiveProduct2Async(ContainerID, ProductID, BinName, WarehouseID, LotNumber, ExpiryDate, POContainerItems, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReceivingContainer_ReceiveProduct2Async(ByVal ContainerID As Integer, ByVal ProductID As String, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal LotNumber As String, ByVal ExpiryDate As Date, ByVal POContainerItems() As POContainerItem, ByVal userState As Object)
            If (Me.ReceivingContainer_ReceiveProduct2OperationCompleted Is Nothing) Then
                Me.ReceivingContainer_ReceiveProduct2OperationCompleted = AddressOf Me.OnReceivingContainer_ReceiveProduct2OperationCompleted
            End If
            ' LotNumber and ExpiryDate are fifth and sixth, so the items move to seventh place.
            ' This array must keep that order to match the blocking signature.
            Me.InvokeAsync("ReceivingContainer_ReceiveProduct2", New Object() {ContainerID, ProductID, BinName, WarehouseID, LotNumber, ExpiryDate, POContainerItems}, Me.ReceivingContainer_ReceiveProduct2OperationCompleted, userState)
        End Sub
        
        Private Sub OnReceivingContainer_ReceiveProduct2OperationCompleted(ByVal arg As Object)
            ' As with the first receive call, an unobserved completion hides both success and
            ' failure.
            If (Not (Me.ReceivingContainer_ReceiveProduct2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceivingContainer_ReceiveProduct2Completed(Me, New ReceivingContainer_ReceiveProduct2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfo_WithPagination", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfo_WithPagination(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer) As PurchaseOrderInfo
            ' Page number, purchase identifier and warehouse go out in that order. Each page is a
            ' separate request with no paging state kept here.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfo_WithPagination", New Object() {PageNumber, PurchaseID, WarehouseID})
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderInfo_WithPaginationAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer)
            ' Forwards the page, purchase and warehouse values with a Nothing user state.
            Me.GetPurchaseOrderInfo_WithPaginationAsync(PageNumber, PurchaseID, WarehouseID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderInfo_WithPaginationAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfo_WithPaginationOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderInfo_WithPaginationOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfo_WithPaginationOperationCompleted
            End If
            ' Uses its own callback field, so this completion is independent of the filtered
            ' purchase order call at the top of this file.
            Me.InvokeAsync("GetPurchaseOrderInfo_WithPagination", New Object() {PageNumber, PurchaseID, WarehouseID}, Me.GetPurchaseOrderInfo_WithPaginationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfo_WithPaginationOperationCompleted(ByVal arg As Object)
            ' Drops the page reply when no handler is attached.
            If (Not (Me.GetPurchaseOrderInfo_WithPaginationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfo_WithPaginationCompleted(Me, New GetPurchaseOrderInfo_WithPaginationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderReceiving_GetPurchaseItems", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderReceiving_GetPurchaseItems(ByVal dt As System.Data.DataTable, ByVal WarehouseID As Integer, ByVal GetProductPOInformation As Boolean) As PurchaseItemData()
            ' The DataTable is written into the request body through its own IXmlSerializable
            ' support, which includes its schema, so request size grows with the table's rows and
            ' columns. The Boolean flag is sent last.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderReceiving_GetPurchaseItems", New Object() {dt, WarehouseID, GetProductPOInformation})
            ' The reply is cast to an array of PurchaseItemData. As with the other array results,
            ' Nothing passes through the cast unchanged.
            Return CType(results(0),PurchaseItemData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderReceiving_GetPurchaseItemsAsync(ByVal dt As System.Data.DataTable, ByVal WarehouseID As Integer, ByVal GetProductPOInformation As Boolean)
            ' Forwards the table, warehouse and flag with a Nothing user state.
            Me.GetPurchaseOrderReceiving_GetPurchaseItemsAsync(dt, WarehouseID, GetProductPOInformation, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderReceiving_GetPurchaseItemsAsync(ByVal dt As System.Data.DataTable, ByVal WarehouseID As Integer, ByVal GetProductPOInformation As Boolean, ByVal userState As Object)
            If (Me.GetPurchaseOrderReceiving_GetPurchaseItemsOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderReceiving_GetPurchaseItemsOperationCompleted = AddressOf Me.OnGetPurchaseOrderReceiving_GetPurchaseItemsOperationCompleted
            End If
            ' The DataTable reference goes into the request array and is serialized later on the
            ' background request, so the caller should leave the table unchanged until completion.
            Me.InvokeAsync("GetPurchaseOrderReceiving_GetPurchaseItems", New Object() {dt, WarehouseID, GetProductPOInformation}, Me.GetPurchaseOrderReceiving_GetPurchaseItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderReceiving_GetPurchaseItemsOperationCompleted(ByVal arg As Object)
            ' Item data that arrives with no subscriber is discarded.
            If (Not (Me.GetPurchaseOrderReceiving_GetPurchaseItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderReceiving_GetPurchaseItemsCompleted(Me, New GetPurchaseOrderReceiving_GetPurchaseItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderReceiving_GetPurchaseItemReceives", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderReceiving_GetPurchaseItemReceives(ByVal dt As System.Data.DataTable, ByVal response As PurchaseOrderReceivingDetails) As PurchaseItemReceiveData()
            ' The object named response is an input here. It is serialized into the request after
            ' the table, and the method's own result is still read from results(0) and cast to an
            ' array of PurchaseItemReceiveData.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderReceiving_GetPurchaseItemReceives", New Object() {dt, response})
            Return CType(results(0),PurchaseItemReceiveData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderReceiving_GetPurchaseItemReceivesAsync(ByVal dt As System.Data.DataTable, ByVal response As PurchaseOrderReceivingDetails)
            ' Forwards the table and details object with a Nothing user state.
            Me.GetPurchaseOrderReceiving_GetPurchaseItemReceivesAsync(dt, response, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPurchaseOrderReceiving_GetPurchaseItemReceivesAsync(ByVal dt As System.Data.DataTable, ByVal response As PurchaseOrderReceivingDetails, ByVal userState As Object)
            ' Creates this operation's completion callback once and reuses it on later calls,
            ' following the same pattern as every other operation in this class.
            If (Me.GetPurchaseOrderReceiving_GetPurchaseItemReceivesOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderReceiving_GetPurchaseItemReceivesOperationCompleted = AddressOf Me.OnGetPurchaseOrderReceiving_GetPurchaseItemReceivesOperationCompleted
            End If
            ' Both the table and the details object are sent by position, table first. As with the
            ' other calls, the callback runs once the reply or an error arrives.
            Me.InvokeAsync("GetPurchaseOrderReceiving_GetPurchaseItemReceives", New Object() {dt, response}, Me.GetPurchaseOrderReceiving_GetPurchaseItemReceivesOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
