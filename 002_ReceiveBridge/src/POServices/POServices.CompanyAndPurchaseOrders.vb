' Acts as a SOAP client for a remote purchase-order and company service, turning each local call
' into one web request and its reply back into a typed value. Every operation is offered two ways:
' a blocking call that runs Invoke and casts the first result, and an Async pair that starts
' InvokeAsync and later raises a matching Completed event. For each operation, the async pieces
' share a cached callback delegate field and the compiler-made backing field of its event.
' Authentication travels as a SOAP header read from the AuthHeaderValue member at call time, so it
' must be set before any call that needs it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAP action is the first URI; Wrapped and Literal mean the body holds one element
        ''' named after the operation, in the given namespace, with each parameter as a child
        ''' element. The AuthHeaderValue member is attached to the request as a SOAP header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Company_Get", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Company_Get(ByVal CompanyID As Integer) As AmazonMerchant
            ' Invoke finds this method's attributes and parameter metadata by the name string, so
            ' that string must match the method name exactly. It serializes the argument array in
            ' parameter order and blocks until the reply arrives. A SOAP fault is thrown as
            ' SoapException and a transport failure as WebException.
            Dim results() As Object = Me.Invoke("Company_Get", New Object() {CompanyID})
            ' Index 0 holds the operation's return value. For a class type like this one, CType
            ' passes a missing result through as Nothing, so callers must handle Nothing.
            Return CType(results(0),AmazonMerchant)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState lets several of these calls be outstanding at once, but
        ''' none of them can then be singled out for cancellation.
        ''' </summary>
        Public Overloads Sub Company_GetAsync(ByVal CompanyID As Integer)
            Me.Company_GetAsync(CompanyID, Nothing)
        End Sub
        
        Public Overloads Sub Company_GetAsync(ByVal CompanyID As Integer, ByVal userState As Object)
            ' The completion delegate is built on the first async call and kept in the field, so
            ' later calls reuse one delegate instead of allocating a new one each time.
            If (Me.Company_GetOperationCompleted Is Nothing) Then
                Me.Company_GetOperationCompleted = AddressOf Me.OnCompany_GetOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted through an AsyncOperation to the
            ' SynchronizationContext that was current here, so in a UI app the handler runs on the
            ' UI thread. userState comes back in the event args and is the key CancelAsync uses.
            Me.InvokeAsync("Company_Get", New Object() {CompanyID}, Me.Company_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnCompany_GetOperationCompleted(ByVal arg As Object)
            ' Company_GetCompletedEvent is the hidden backing field VB makes for the event. When
            ' no handler is attached, the result is dropped without notice, and that includes any
            ' error.
            If (Not (Me.Company_GetCompletedEvent) Is Nothing) Then
                ' The cast always succeeds because InvokeAsync passes an InvokeCompletedEventArgs
                ' to its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied into the event args instead of being thrown, so a
                ' failed async call shows up only there and never as an exception at the call
                ' site.
                RaiseEvent Company_GetCompleted(Me, New Company_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a company id together with a 64-bit counter value. The reply is a single Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Company_UpdateProductIDCounter", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Company_UpdateProductIDCounter(ByVal CompanyID As Integer, ByVal newCounter As Long) As Boolean
            ' For example, (7, 1500L) becomes the array {7, 1500}, which is serialized as the
            ' CompanyID and newCounter elements in that order. Swapping the array entries would
            ' send the values under the wrong element names.
            Dim results() As Object = Me.Invoke("Company_UpdateProductIDCounter", New Object() {CompanyID, newCounter})
            ' VB converts a Nothing object to False when casting to Boolean, so a missing result
            ' is indistinguishable from an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Company_UpdateProductIDCounterAsync(ByVal CompanyID As Integer, ByVal newCounter As Long)
            Me.Company_UpdateProductIDCounterAsync(CompanyID, newCounter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as Company_GetAsync, but the array carries both arguments, and their order
        ''' must match the parameter list of the synchronous method.
        ''' </summary>
        Public Overloads Sub Company_UpdateProductIDCounterAsync(ByVal CompanyID As Integer, ByVal newCounter As Long, ByVal userState As Object)
            If (Me.Company_UpdateProductIDCounterOperationCompleted Is Nothing) Then
                Me.Company_UpdateProductIDCounterOperationCompleted = AddressOf Me.OnCompany_UpdateProductIDCounterOperationCompleted
            End If
            Me.InvokeAsync("Company_UpdateProductIDCounter", New Object() {CompanyID, newCounter}, Me.Company_UpdateProductIDCounterOperationCompleted, userState)
        End Sub
        
        Private Sub OnCompany_UpdateProductIDCounterOperationCompleted(ByVal arg As Object)
            ' With no subscriber to Company_UpdateProductIDCounterCompleted, the Boolean outcome
            ' of an async update is discarded.
            If (Not (Me.Company_UpdateProductIDCounterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Company_UpdateProductIDCounterCompleted(Me, New Company_UpdateProductIDCounterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a Long. Like every method here except
        ''' GetCurrentApplicationName and GetPurchaseOrder, it carries only the auth header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetNewProductID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNewProductID() As Long
            ' New Object(-1) {} has upper bound -1, so it is a zero-length array, matching the
            ' zero parameters the operation declares.
            Dim results() As Object = Me.Invoke("GetNewProductID", New Object(-1) {})
            ' A Nothing result casts to 0 rather than throwing, so callers cannot tell a zero id
            ' from a missing one.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub GetNewProductIDAsync()
            Me.GetNewProductIDAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNewProductIDAsync(ByVal userState As Object)
            ' The delegate is cached per operation. Each operation has its own field, so callbacks
            ' for different operations never share a handler.
            If (Me.GetNewProductIDOperationCompleted Is Nothing) Then
                Me.GetNewProductIDOperationCompleted = AddressOf Me.OnGetNewProductIDOperationCompleted
            End If
            Me.InvokeAsync("GetNewProductID", New Object(-1) {}, Me.GetNewProductIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNewProductIDOperationCompleted(ByVal arg As Object)
            ' The check reads the backing field once before raising; RaiseEvent does nothing
            ' anyway when no handlers are attached.
            If (Not (Me.GetNewProductIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNewProductIDCompleted(Me, New GetNewProductIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only this operation and GetPurchaseOrder also send the ServiceOptionsValue header.
        ''' Setting that member has no effect on the other calls in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetCurrentApplicationName", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentApplicationName() As String
            ' No arguments are sent, so the reply depends only on the two headers and on the
            ' server.
            Dim results() As Object = Me.Invoke("GetCurrentApplicationName", New Object(-1) {})
            ' CType on a String passes Nothing through unchanged, so callers must allow a Nothing
            ' name.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCurrentApplicationNameAsync()
            Me.GetCurrentApplicationNameAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCurrentApplicationNameAsync(ByVal userState As Object)
            ' The lazy delegate setup repeats the pattern of every other Async overload here.
            If (Me.GetCurrentApplicationNameOperationCompleted Is Nothing) Then
                Me.GetCurrentApplicationNameOperationCompleted = AddressOf Me.OnGetCurrentApplicationNameOperationCompleted
            End If
            Me.InvokeAsync("GetCurrentApplicationName", New Object(-1) {}, Me.GetCurrentApplicationNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrentApplicationNameOperationCompleted(ByVal arg As Object)
            ' Handlers receive the string result wrapped in
            ' GetCurrentApplicationNameCompletedEventArgs together with Error, Cancelled and
            ' UserState.
            If (Not (Me.GetCurrentApplicationNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrentApplicationNameCompleted(Me, New GetCurrentApplicationNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no parameters, so the only input the caller supplies is the AuthHeaderValue header.
        ''' The reply is an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Authenticate", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Authenticate() As Integer
            Dim results() As Object = Me.Invoke("Authenticate", New Object(-1) {})
            ' An Integer cast of Nothing yields 0, so a missing result and a literal 0 look the
            ' same.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AuthenticateAsync()
            Me.AuthenticateAsync(Nothing)
        End Sub
        
        Public Overloads Sub AuthenticateAsync(ByVal userState As Object)
            If (Me.AuthenticateOperationCompleted Is Nothing) Then
                Me.AuthenticateOperationCompleted = AddressOf Me.OnAuthenticateOperationCompleted
            End If
            ' No arguments go with the async request either, just the zero-length array.
            Me.InvokeAsync("Authenticate", New Object(-1) {}, Me.AuthenticateOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthenticateOperationCompleted(ByVal arg As Object)
            ' If nothing handles AuthenticateCompleted, the async result, including a fault, is
            ' lost.
            If (Not (Me.AuthenticateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthenticateCompleted(Me, New AuthenticateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a purchase-order id as Integer and a product id as String, even though
        ''' GetNewProductID returns a Long. Callers must convert the product id to text themselves.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReCalculatePOLastCost", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReCalculatePOLastCost(ByVal POID As Integer, ByVal ProductID As String) As Boolean
            ' For example, (12, "A-1") becomes {12, "A-1"} and is serialized as POID then
            ' ProductID.
            Dim results() As Object = Me.Invoke("ReCalculatePOLastCost", New Object() {POID, ProductID})
            ' The Boolean cast turns a missing result into False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReCalculatePOLastCostAsync(ByVal POID As Integer, ByVal ProductID As String)
            Me.ReCalculatePOLastCostAsync(POID, ProductID, Nothing)
        End Sub
        
        Public Overloads Sub ReCalculatePOLastCostAsync(ByVal POID As Integer, ByVal ProductID As String, ByVal userState As Object)
            ' The delegate field for this operation is filled on first use and then reused.
            If (Me.ReCalculatePOLastCostOperationCompleted Is Nothing) Then
                Me.ReCalculatePOLastCostOperationCompleted = AddressOf Me.OnReCalculatePOLastCostOperationCompleted
            End If
            Me.InvokeAsync("ReCalculatePOLastCost", New Object() {POID, ProductID}, Me.ReCalculatePOLastCostOperationCompleted, userState)
        End Sub
        
        Private Sub OnReCalculatePOLastCostOperationCompleted(ByVal arg As Object)
            ' The completion fires once for each InvokeAsync started, and the UserState it carries
            ' tells overlapping recalculations apart.
            If (Not (Me.ReCalculatePOLastCostCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReCalculatePOLastCostCompleted(Me, New ReCalculatePOLastCostCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends both the options header and the auth header. Returns one Purchase deserialized
        ''' from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrder", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrder(ByVal POId As Integer) As Purchase
            ' The single Integer argument is sent as the POId element. The parameter name, with
            ' its lowercase d, fixes that element name.
            Dim results() As Object = Me.Invoke("GetPurchaseOrder", New Object() {POId})
            ' The returned Purchase is a new object built by XmlSerializer from the reply, or
            ' Nothing if the reply has no result.
            Return CType(results(0),Purchase)
        End Function
        
        Public Overloads Sub GetPurchaseOrderAsync(ByVal POId As Integer)
            Me.GetPurchaseOrderAsync(POId, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderAsync(ByVal POId As Integer, ByVal userState As Object)
            If (Me.GetPurchaseOrderOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderOperationCompleted = AddressOf Me.OnGetPurchaseOrderOperationCompleted
            End If
            ' The async variant sends the same two headers, because InvokeAsync reads this
            ' method's attributes just as Invoke does.
            Me.InvokeAsync("GetPurchaseOrder", New Object() {POId}, Me.GetPurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Purchase through the typed event args, and they run on the
                ' context captured when the call was started.
                RaiseEvent GetPurchaseOrderCompleted(Me, New GetPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an entire Purchase object, which XmlSerializer serializes through its public
        ''' members. Only a Boolean comes back, so no values the server changes are returned to the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/UpdatePurchaseOrder", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePurchaseOrder(ByVal po As Purchase) As Boolean
            ' The Purchase goes in a one-element array so that Invoke sees exactly one argument
            ' for the single po parameter.
            Dim results() As Object = Me.Invoke("UpdatePurchaseOrder", New Object() {po})
            ' A missing result becomes False after the cast.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdatePurchaseOrderAsync(ByVal po As Purchase)
            Me.UpdatePurchaseOrderAsync(po, Nothing)
        End Sub
        
        Public Overloads Sub UpdatePurchaseOrderAsync(ByVal po As Purchase, ByVal userState As Object)
            If (Me.UpdatePurchaseOrderOperationCompleted Is Nothing) Then
                Me.UpdatePurchaseOrderOperationCompleted = AddressOf Me.OnUpdatePurchaseOrderOperationCompleted
            End If
            ' Starts the update without waiting. Success or failure is known only once
            ' UpdatePurchaseOrderCompleted is raised.
            Me.InvokeAsync("UpdatePurchaseOrder", New Object() {po}, Me.UpdatePurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePurchaseOrderOperationCompleted(ByVal arg As Object)
            ' An unhandled completion silently drops both the result and any error.
            If (Not (Me.UpdatePurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePurchaseOrderCompleted(Me, New UpdatePurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only an array of receive records and no purchase id, unlike
        ''' SendPOReceivedEmailByReceivedItems.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/SendPOReceivedEmailByReceivedItemsForContainer", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendPOReceivedEmailByReceivedItemsForContainer(ByVal receivings() As PurchaseItemReceive) As Boolean
            ' The whole PurchaseItemReceive array is one slot in the outer Object array, because
            ' Invoke expects one entry per declared parameter, not one per record.
            Dim results() As Object = Me.Invoke("SendPOReceivedEmailByReceivedItemsForContainer", New Object() {receivings})
            ' False is returned both for an explicit False and for a missing result.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendPOReceivedEmailByReceivedItemsForContainerAsync(ByVal receivings() As PurchaseItemReceive)
            Me.SendPOReceivedEmailByReceivedItemsForContainerAsync(receivings, Nothing)
        End Sub
        
        Public Overloads Sub SendPOReceivedEmailByReceivedItemsForContainerAsync(ByVal receivings() As PurchaseItemReceive, ByVal userState As Object)
            If (Me.SendPOReceivedEmailByReceivedItemsForContainerOperationCompleted Is Nothing) Then
                Me.SendPOReceivedEmailByReceivedItemsForContainerOperationCompleted = AddressOf Me.OnSendPOReceivedEmailByReceivedItemsForContainerOperationCompleted
            End If
            ' The array reference goes into the request. Whether later changes to it affect the
            ' sent data depends on when serialization happens.
            Me.InvokeAsync("SendPOReceivedEmailByReceivedItemsForContainer", New Object() {receivings}, Me.SendPOReceivedEmailByReceivedItemsForContainerOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendPOReceivedEmailByReceivedItemsForContainerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendPOReceivedEmailByReceivedItemsForContainerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry the Boolean result along with Error, Cancelled and
                ' UserState.
                RaiseEvent SendPOReceivedEmailByReceivedItemsForContainerCompleted(Me, New SendPOReceivedEmailByReceivedItemsForContainerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pairs a purchase id with the array of receive records. The reply is one Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/SendPOReceivedEmailByReceivedItems", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendPOReceivedEmailByReceivedItems(ByVal PurchaseID As Integer, ByVal receivings() As PurchaseItemReceive) As Boolean
            ' The outer array has exactly two entries, {PurchaseID, receivings}, in parameter
            ' order, so the records array stays a single argument.
            Dim results() As Object = Me.Invoke("SendPOReceivedEmailByReceivedItems", New Object() {PurchaseID, receivings})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendPOReceivedEmailByReceivedItemsAsync(ByVal PurchaseID As Integer, ByVal receivings() As PurchaseItemReceive)
            Me.SendPOReceivedEmailByReceivedItemsAsync(PurchaseID, receivings, Nothing)
        End Sub
        
        Public Overloads Sub SendPOReceivedEmailByReceivedItemsAsync(ByVal PurchaseID As Integer, ByVal receivings() As PurchaseItemReceive, ByVal userState As Object)
            If (Me.SendPOReceivedEmailByReceivedItemsOperationCompleted Is Nothing) Then
                ' The completion delegate is cached like the others and is not shared with the
                ' container variant above.
                Me.SendPOReceivedEmailByReceivedItemsOperationCompleted = AddressOf Me.OnSendPOReceivedEmailByReceivedItemsOperationCompleted
            End If
            Me.InvokeAsync("SendPOReceivedEmailByReceivedItems", New Object() {PurchaseID, receivings}, Me.SendPOReceivedEmailByReceivedItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendPOReceivedEmailByReceivedItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendPOReceivedEmailByReceivedItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Without a subscriber to SendPOReceivedEmailByReceivedItemsCompleted, the outcome
                ' of the send is never seen.
                RaiseEvent SendPOReceivedEmailByReceivedItemsCompleted(Me, New SendPOReceivedEmailByReceivedItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies what to report by two integers, a purchase id and a receive-session id,
        ''' instead of by record objects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/SendPOReceivedEmail", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendPOReceivedEmail(ByVal PurchaseID As Integer, ByVal receiveSessionID As Integer) As Boolean
            ' For example, (40, 3) is sent as {40, 3}, that is PurchaseID 40 then receiveSessionID
            ' 3. Swapping them would send each value under the other element.
            Dim results() As Object = Me.Invoke("SendPOReceivedEmail", New Object() {PurchaseID, receiveSessionID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SendPOReceivedEmailAsync(ByVal PurchaseID As Integer, ByVal receiveSessionID As Integer)
            Me.SendPOReceivedEmailAsync(PurchaseID, receiveSessionID, Nothing)
        End Sub
        
        Public Overloads Sub SendPOReceivedEmailAsync(ByVal PurchaseID As Integer, ByVal receiveSessionID As Integer, ByVal userState As Object)
            If (Me.SendPOReceivedEmailOperationCompleted Is Nothing) Then
                Me.SendPOReceivedEmailOperationCompleted = AddressOf Me.OnSendPOReceivedEmailOperationCompleted
            End If
            ' Starts the send and returns at once. Overlapping calls each need a distinct
            ' non-Nothing userState if any of them is to be cancelled.
            Me.InvokeAsync("SendPOReceivedEmail", New Object() {PurchaseID, receiveSessionID}, Me.SendPOReceivedEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendPOReceivedEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendPOReceivedEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendPOReceivedEmailCompleted(Me, New SendPOReceivedEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a Purchase and receives a Purchase. The reply is a separate deserialized object,
        ''' not the instance that was passed in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/CreateNewPurchaseOrder", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateNewPurchaseOrder(ByVal po As Purchase) As Purchase
            ' po goes in a one-element argument array that matches the single parameter.
            Dim results() As Object = Me.Invoke("CreateNewPurchaseOrder", New Object() {po})
            ' Callers should use the returned object, since anything the server fills in appears
            ' only there. It is Nothing if no result was returned.
            Return CType(results(0),Purchase)
        End Function
        
        Public Overloads Sub CreateNewPurchaseOrderAsync(ByVal po As Purchase)
            Me.CreateNewPurchaseOrderAsync(po, Nothing)
        End Sub
        
        Public Overloads Sub CreateNewPurchaseOrderAsync(ByVal po As Purchase, ByVal userState As Object)
            If (Me.CreateNewPurchaseOrderOperationCompleted Is Nothing) Then
                Me.CreateNewPurchaseOrderOperationCompleted = AddressOf Me.OnCreateNewPurchaseOrderOperationCompleted
            End If
            ' The created order reaches the caller only through
            ' CreateNewPurchaseOrderCompletedEventArgs.
            Me.InvokeAsync("CreateNewPurchaseOrder", New Object() {po}, Me.CreateNewPurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateNewPurchaseOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateNewPurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateNewPurchaseOrderCompleted(Me, New CreateNewPurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one integer id. The reply is a Boolean, and a missing result reads as False after
        ''' the cast.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/DeletePurchaseOrder", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePurchaseOrder(ByVal ID As Integer) As Boolean
            ' The parameter name ID becomes the child element name in the wrapped request.
            Dim results() As Object = Me.Invoke("DeletePurchaseOrder", New Object() {ID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeletePurchaseOrderAsync(ByVal ID As Integer)
            Me.DeletePurchaseOrderAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub DeletePurchaseOrderAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.DeletePurchaseOrderOperationCompleted Is Nothing) Then
                Me.DeletePurchaseOrderOperationCompleted = AddressOf Me.OnDeletePurchaseOrderOperationCompleted
            End If
            ' Like each Async overload here, this reuses the cached delegate and hands it to
            ' InvokeAsync.
            Me.InvokeAsync("DeletePurchaseOrder", New Object() {ID}, Me.DeletePurchaseOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeletePurchaseOrderOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePurchaseOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from an async delete appear only in the Error property of the event args.
                RaiseEvent DeletePurchaseOrderCompleted(Me, New DeletePurchaseOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a company id and returns an array of Purchase.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListAllPurchaseOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListAllPurchaseOrders(ByVal CompanyID As Integer) As Purchase()
            Dim results() As Object = Me.Invoke("ListAllPurchaseOrders", New Object() {CompanyID})
            ' The cast passes Nothing through, so a reply without the array arrives as Nothing,
            ' not as an empty array, and callers should check before iterating.
            Return CType(results(0),Purchase())
        End Function
        
        Public Overloads Sub ListAllPurchaseOrdersAsync(ByVal CompanyID As Integer)
            Me.ListAllPurchaseOrdersAsync(CompanyID, Nothing)
        End Sub
        
        Public Overloads Sub ListAllPurchaseOrdersAsync(ByVal CompanyID As Integer, ByVal userState As Object)
            If (Me.ListAllPurchaseOrdersOperationCompleted Is Nothing) Then
                Me.ListAllPurchaseOrdersOperationCompleted = AddressOf Me.OnListAllPurchaseOrdersOperationCompleted
            End If
            ' userState is returned untouched in the event args, so it can tag which company's
            ' list a given completion belongs to.
            Me.InvokeAsync("ListAllPurchaseOrders", New Object() {CompanyID}, Me.ListAllPurchaseOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnListAllPurchaseOrdersOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListAllPurchaseOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListAllPurchaseOrdersCompleted(Me, New ListAllPurchaseOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and result type as ListAllPurchaseOrders. Only the operation name and
        ''' SOAP action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListAllOpenPurchaseOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListAllOpenPurchaseOrders(ByVal CompanyID As Integer) As Purchase()
            Dim results() As Object = Me.Invoke("ListAllOpenPurchaseOrders", New Object() {CompanyID})
            ' As with the full list, a missing result gives Nothing, and an empty list gives a
            ' zero-length array only if one is deserialized.
            Return CType(results(0),Purchase())
        End Function
        
        Public Overloads Sub ListAllOpenPurchaseOrdersAsync(ByVal CompanyID As Integer)
            Me.ListAllOpenPurchaseOrdersAsync(CompanyID, Nothing)
        End Sub
        
        Public Overloads Sub ListAllOpenPurchaseOrdersAsync(ByVal CompanyID As Integer, ByVal userState As Object)
            If (Me.ListAllOpenPurchaseOrdersOperationCompleted Is Nothing) Then
                Me.ListAllOpenPurchaseOrdersOperationCompleted = AddressOf Me.OnListAllOpenPurchaseOrdersOperationCompleted
            End If
            ' The name string here must match the synchronous method name, because InvokeAsync
            ' looks up that method's attributes by it.
            Me.InvokeAsync("ListAllOpenPurchaseOrders", New Object() {CompanyID}, Me.ListAllOpenPurchaseOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnListAllOpenPurchaseOrdersOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListAllOpenPurchaseOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args for this operation carry the Purchase array to subscribers,
                ' or the error if the call failed.
                RaiseEvent ListAllOpenPurchaseOrdersCompleted(Me, New ListAllOpenPurchaseOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
