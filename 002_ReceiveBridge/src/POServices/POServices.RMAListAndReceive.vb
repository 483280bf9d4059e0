' Lets callers run remote SOAP operations as ordinary method calls on a proxy object. These
' operations page through return lists, receive returned items into bins, fetch untested returns,
' release reserved quantities, add stock to bins and fetch an integer array for a set of filters.
' Each operation has a blocking function that passes an ordered argument array to the base class
' Invoke and casts the first result element. It also has a pair of Async overloads that start the
' same call through InvokeAsync. When an async call completes, a cached callback delegate for that
' operation wraps the base class's completion data in event args for that operation and raises its
' Completed event. The SOAP header attributes on each function decide which header members of the
' proxy go out with that request, so set those members before calling.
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
        ''' Runs when the base class finishes an async RMAGetDetailsByOrderSourceRMANumber request.
        ''' It turns the raw completion object into that operation's event args and raises the
        ''' event.
        ''' </summary>
        Private Sub OnRMAGetDetailsByOrderSourceRMANumberOperationCompleted(ByVal arg As Object)
            ' RMAGetDetailsByOrderSourceRMANumberCompletedEvent is the hidden delegate field
            ' Visual Basic creates behind the event. When no handler is attached it is Nothing, so
            ' no event args are built and the completed call's result is simply dropped.
            If (Not (Me.RMAGetDetailsByOrderSourceRMANumberCompletedEvent) Is Nothing) Then
                ' The base class hands its completion callbacks an InvokeCompletedEventArgs typed
                ' as Object. The cast recovers it so that Results, Error, Cancelled and UserState
                ' can be read out.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded to the handler instead of being thrown here,
                ' so a handler has to look at them before it uses the result. UserState lets one
                ' handler match the event to the call that started it.
                RaiseEvent RMAGetDetailsByOrderSourceRMANumberCompleted(Me, New RMAGetDetailsByOrderSourceRMANumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_List", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_List(ByVal PageNumber As Integer, ByVal IDorUPC As String) As RMAItemSummaryListResponse
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. The base class serializes this array by position against this method's
            ' parameter list. Reordering the elements therefore sends values under the wrong
            ' element names instead of failing at compile time.
            Dim results() As Object = Me.Invoke("RMA_List", New Object() {PageNumber, IDorUPC})
            ' Element 0 holds the deserialized return value, because the wrapped literal response
            ' carries a single result. If the response had no result element, it comes back as
            ' Nothing and so does this function's return value.
            Return CType(results(0),RMAItemSummaryListResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_ListAsync(ByVal PageNumber As Integer, ByVal IDorUPC As String)
            ' Forwards to the full overload with Nothing as the user state, so the Completed event
            ' for this call carries Nothing in UserState.
            Me.RMA_ListAsync(PageNumber, IDorUPC, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_ListAsync(ByVal PageNumber As Integer, ByVal IDorUPC As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call only and is then reused by
            ' every later async call to this operation, so repeated calls share one delegate.
            If (Me.RMA_ListOperationCompleted Is Nothing) Then
                Me.RMA_ListOperationCompleted = AddressOf Me.OnRMA_ListOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is later posted through the
            ' synchronization context that was current at this call, so in a forms application the
            ' Completed handler runs on the UI thread. Two overlapping calls that pass the same
            ' non-Nothing userState make the base class throw.
            Me.InvokeAsync("RMA_List", New Object() {PageNumber, IDorUPC}, Me.RMA_ListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for RMA_List. The base class runs it once per finished
        ''' RMA_ListAsync call, whether that call succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnRMA_ListOperationCompleted(ByVal arg As Object)
            ' RMA_ListCompletedEvent is Nothing until a handler is attached with AddHandler or
            ' Handles; when it is Nothing, the outcome of the call is silently discarded.
            If (Not (Me.RMA_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is passed on whole; the event args type for this operation
                ' decides how element 0 is exposed as an RMAItemSummaryListResponse.
                RaiseEvent RMA_ListCompleted(Me, New RMA_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_List_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_List_New(ByVal PageNumber As Integer, ByVal ProductIDorUPC As String, ByVal StatusCode As Integer, ByVal ReturnReason As Integer) As RMAItemSummaryListResponse
            ' The four values go out in the order PageNumber, ProductIDorUPC, StatusCode,
            ' ReturnReason. Integers are value types, so a zero filter is sent as an explicit 0
            ' and is not left out of the request.
            Dim results() As Object = Me.Invoke("RMA_List_New", New Object() {PageNumber, ProductIDorUPC, StatusCode, ReturnReason})
            ' Same result type as RMA_List, so code that reads one page can take the result of
            ' either call.
            Return CType(results(0),RMAItemSummaryListResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_List_NewAsync(ByVal PageNumber As Integer, ByVal ProductIDorUPC As String, ByVal StatusCode As Integer, ByVal ReturnReason As Integer)
            ' Forwards to the five-argument overload with Nothing as the user state.
            Me.RMA_List_NewAsync(PageNumber, ProductIDorUPC, StatusCode, ReturnReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_List_NewAsync(ByVal PageNumber As Integer, ByVal ProductIDorUPC As String, ByVal StatusCode As Integer, ByVal ReturnReason As Integer, ByVal userState As Object)
            ' Caches the delegate for OnRMA_List_NewOperationCompleted on first use; later calls
            ' from any caller of this proxy instance reuse it.
            If (Me.RMA_List_NewOperationCompleted Is Nothing) Then
                Me.RMA_List_NewOperationCompleted = AddressOf Me.OnRMA_List_NewOperationCompleted
            End If
            ' The method name string must match this class's RMA_List_New function exactly,
            ' because the base class looks up the SOAP metadata of the call through that name.
            Me.InvokeAsync("RMA_List_New", New Object() {PageNumber, ProductIDorUPC, StatusCode, ReturnReason}, Me.RMA_List_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_List_NewOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when RMA_List_NewCompleted has no subscribers.
            If (Not (Me.RMA_List_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion data unchanged, including any exception in Error, to
                ' RMA_List_NewCompleted handlers.
                RaiseEvent RMA_List_NewCompleted(Me, New RMA_List_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_List_By_OrderSourceOrderID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_List_By_OrderSourceOrderID(ByVal PageNumber As Integer, ByVal OrderSourceOrderId As String) As RMAItemSummaryListResponse
            ' Uses the same paging argument and result type as the other list calls, but filters
            ' by an order-source order identifier passed as text; the proxy does not trim or
            ' validate that text.
            Dim results() As Object = Me.Invoke("RMA_List_By_OrderSourceOrderID", New Object() {PageNumber, OrderSourceOrderId})
            Return CType(results(0),RMAItemSummaryListResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_List_By_OrderSourceOrderIDAsync(ByVal PageNumber As Integer, ByVal OrderSourceOrderId As String)
            ' Starts the async call with Nothing as the user state.
            Me.RMA_List_By_OrderSourceOrderIDAsync(PageNumber, OrderSourceOrderId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_List_By_OrderSourceOrderIDAsync(ByVal PageNumber As Integer, ByVal OrderSourceOrderId As String, ByVal userState As Object)
            ' Creates the completion delegate once per proxy instance and reuses it for every
            ' later call.
            If (Me.RMA_List_By_OrderSourceOrderIDOperationCompleted Is Nothing) Then
                Me.RMA_List_By_OrderSourceOrderIDOperationCompleted = AddressOf Me.OnRMA_List_By_OrderSourceOrderIDOperationCompleted
            End If
            ' Returns before the server replies. The result arrives only through
            ' RMA_List_By_OrderSourceOrderIDCompleted, so callers that need the data must
            ' subscribe before calling.
            Me.InvokeAsync("RMA_List_By_OrderSourceOrderID", New Object() {PageNumber, OrderSourceOrderId}, Me.RMA_List_By_OrderSourceOrderIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_List_By_OrderSourceOrderIDOperationCompleted(ByVal arg As Object)
            ' No event is raised when no handler is attached.
            If (Not (Me.RMA_List_By_OrderSourceOrderIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_List_By_OrderSourceOrderIDCompleted(Me, New RMA_List_By_OrderSourceOrderIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_List_By_OrderSourceRMAID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_List_By_OrderSourceRMAID(ByVal PageNumber As Integer, ByVal OrderSourceRMAId As String) As RMAItemSummaryListResponse
            ' Same shape as RMA_List_By_OrderSourceOrderID but sent to a separate SOAP action; the
            ' text argument here is an order-source RMA identifier.
            Dim results() As Object = Me.Invoke("RMA_List_By_OrderSourceRMAID", New Object() {PageNumber, OrderSourceRMAId})
            Return CType(results(0),RMAItemSummaryListResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_List_By_OrderSourceRMAIDAsync(ByVal PageNumber As Integer, ByVal OrderSourceRMAId As String)
            ' Starts the async call with Nothing as the user state.
            Me.RMA_List_By_OrderSourceRMAIDAsync(PageNumber, OrderSourceRMAId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_List_By_OrderSourceRMAIDAsync(ByVal PageNumber As Integer, ByVal OrderSourceRMAId As String, ByVal userState As Object)
            ' Creates the callback delegate once and reuses it on later calls.
            If (Me.RMA_List_By_OrderSourceRMAIDOperationCompleted Is Nothing) Then
                Me.RMA_List_By_OrderSourceRMAIDOperationCompleted = AddressOf Me.OnRMA_List_By_OrderSourceRMAIDOperationCompleted
            End If
            ' The two array elements must stay in the order PageNumber, OrderSourceRMAId to line
            ' up with the function's parameters.
            Me.InvokeAsync("RMA_List_By_OrderSourceRMAID", New Object() {PageNumber, OrderSourceRMAId}, Me.RMA_List_By_OrderSourceRMAIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_List_By_OrderSourceRMAIDOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completed result is dropped here.
            If (Not (Me.RMA_List_By_OrderSourceRMAIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_List_By_OrderSourceRMAIDCompleted(Me, New RMA_List_By_OrderSourceRMAIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_ReceiveItem", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_ReceiveItem(ByVal RMAItemID As Integer, ByVal PRoductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer) As Boolean
            ' Only AuthHeaderValue is attached to this request, unlike the list calls, so settings
            ' held in ServiceOptionsValue are not sent with it.
            Dim results() As Object = Me.Invoke("RMA_ReceiveItem", New Object() {RMAItemID, PRoductID, QtyToReceive, DestinationBinName, WarehouseID})
            ' The Boolean arrives boxed in element 0. CType turns a Nothing element into False, so
            ' a response with no result element looks the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_ReceiveItemAsync(ByVal RMAItemID As Integer, ByVal PRoductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer)
            ' Forwards to the six-argument overload with Nothing as the user state.
            Me.RMA_ReceiveItemAsync(RMAItemID, PRoductID, QtyToReceive, DestinationBinName, WarehouseID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_ReceiveItemAsync(ByVal RMAItemID As Integer, ByVal PRoductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal userState As Object)
            ' The delegate for OnRMA_ReceiveItemOperationCompleted is cached on the first call, so
            ' one proxy instance uses a single callback for every receive it starts.
            If (Me.RMA_ReceiveItemOperationCompleted Is Nothing) Then
                Me.RMA_ReceiveItemOperationCompleted = AddressOf Me.OnRMA_ReceiveItemOperationCompleted
            End If
            ' Returns before the item is received on the server; success or failure is known only
            ' when RMA_ReceiveItemCompleted fires.
            Me.InvokeAsync("RMA_ReceiveItem", New Object() {RMAItemID, PRoductID, QtyToReceive, DestinationBinName, WarehouseID}, Me.RMA_ReceiveItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_ReceiveItemOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the Boolean outcome of an async receive is never seen by
            ' the caller.
            If (Not (Me.RMA_ReceiveItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_ReceiveItemCompleted(Me, New RMA_ReceiveItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_ReceiveItem_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_ReceiveItem_New(ByVal RMAItemID As Integer, ByVal ProductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer) As Boolean
            ' Takes the same five arguments as RMA_ReceiveItem but goes to a different SOAP
            ' action. The string passed to Invoke must match this function's name, so that the new
            ' action and not the older one is used.
            Dim results() As Object = Me.Invoke("RMA_ReceiveItem_New", New Object() {RMAItemID, ProductID, QtyToReceive, DestinationBinName, WarehouseID})
            ' A Nothing result element converts to False, as in RMA_ReceiveItem.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_ReceiveItem_NewAsync(ByVal RMAItemID As Integer, ByVal ProductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer)
            ' Forwards to the full overload with Nothing as the user state.
            Me.RMA_ReceiveItem_NewAsync(RMAItemID, ProductID, QtyToReceive, DestinationBinName, WarehouseID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_ReceiveItem_NewAsync(ByVal RMAItemID As Integer, ByVal ProductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal userState As Object)
            ' Builds the completion delegate only when none is cached yet.
            If (Me.RMA_ReceiveItem_NewOperationCompleted Is Nothing) Then
                Me.RMA_ReceiveItem_NewOperationCompleted = AddressOf Me.OnRMA_ReceiveItem_NewOperationCompleted
            End If
            ' The argument array has the same order as the synchronous call, so the async and
            ' blocking paths send identical requests.
            Me.InvokeAsync("RMA_ReceiveItem_New", New Object() {RMAItemID, ProductID, QtyToReceive, DestinationBinName, WarehouseID}, Me.RMA_ReceiveItem_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_ReceiveItem_NewOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler has subscribed.
            If (Not (Me.RMA_ReceiveItem_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_ReceiveItem_NewCompleted(Me, New RMA_ReceiveItem_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_ReceiveItem_New2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_ReceiveItem_New2(ByVal RMAId As Integer, ByVal RMAItemID As Integer, ByVal ProductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal SerialsList As String, ByVal QtyReturnedDoNotCount As Integer, ByVal ExpiryDate As Date, ByVal LotNumber As String) As RMA_ReceiveItem_Response
            ' Ten arguments go out in this exact order. ExpiryDate is a Date value type, so a date
            ' is always serialized, even when the caller leaves it at its default value.
            ' SerialsList is sent as one string whose format the proxy does not check.
            Dim results() As Object = Me.Invoke("RMA_ReceiveItem_New2", New Object() {RMAId, RMAItemID, ProductID, QtyToReceive, DestinationBinName, WarehouseID, SerialsList, QtyReturnedDoNotCount, ExpiryDate, LotNumber})
            ' Unlike the older receive calls, this one returns a structured
            ' RMA_ReceiveItem_Response instead of a Boolean. The value is Nothing if the response
            ' carried no result element.
            Return CType(results(0),RMA_ReceiveItem_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_ReceiveItem_New2Async(ByVal RMAId As Integer, ByVal RMAItemID As Integer, ByVal ProductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal SerialsList As String, ByVal QtyReturnedDoNotCount As Integer, ByVal ExpiryDate As Date, ByVal LotNumber As String)
            ' Forwards to the eleven-argument overload with Nothing as the user state.
            Me.RMA_ReceiveItem_New2Async(RMAId, RMAItemID, ProductID, QtyToReceive, DestinationBinName, WarehouseID, SerialsList, QtyReturnedDoNotCount, ExpiryDate, LotNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_ReceiveItem_New2Async(ByVal RMAId As Integer, ByVal RMAItemID As Integer, ByVal ProductID As String, ByVal QtyToReceive As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal SerialsList As String, ByVal QtyReturnedDoNotCount As Integer, ByVal ExpiryDate As Date, ByVal LotNumber As String, ByVal userState As Object)
            ' Caches the callback delegate on the first async call.
            If (Me.RMA_ReceiveItem_New2OperationCompleted Is Nothing) Then
                Me.RMA_ReceiveItem_New2OperationCompleted = AddressOf Me.OnRMA_ReceiveItem_New2OperationCompleted
            End If
            ' Sends the same ten values in the same order as RMA_ReceiveItem_New2, followed by the
            ' callback and the caller's userState.
            Me.InvokeAsync("RMA_ReceiveItem_New2", New Object() {RMAId, RMAItemID, ProductID, QtyToReceive, DestinationBinName, WarehouseID, SerialsList, QtyReturnedDoNotCount, ExpiryDate, LotNumber}, Me.RMA_ReceiveItem_New2OperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_ReceiveItem_New2OperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the RMA_ReceiveItem_Response from an async call is discarded.
            If (Not (Me.RMA_ReceiveItem_New2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the raw Results array inside
                ' RMA_ReceiveItem_New2CompletedEventArgs, together with any error or cancellation
                ' flag.
                RaiseEvent RMA_ReceiveItem_New2Completed(Me, New RMA_ReceiveItem_New2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMAItem_GetUntested", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMAItem_GetUntested(ByVal ProductID As String, ByVal WarehouseID As Integer, ByVal OrderID As Integer, ByVal OrderItemID As Integer) As OrderReturn()
            ' Four lookup values are sent: a product identifier as text and three integers, in
            ' this order.
            Dim results() As Object = Me.Invoke("RMAItem_GetUntested", New Object() {ProductID, WarehouseID, OrderID, OrderItemID})
            ' Returns an OrderReturn array. A Nothing result stays Nothing, so test for Nothing
            ' before looping over the array or reading its Length.
            Return CType(results(0),OrderReturn())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMAItem_GetUntestedAsync(ByVal ProductID As String, ByVal WarehouseID As Integer, ByVal OrderID As Integer, ByVal OrderItemID As Integer)
            ' Forwards with Nothing as the user state.
            Me.RMAItem_GetUntestedAsync(ProductID, WarehouseID, OrderID, OrderItemID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMAItem_GetUntestedAsync(ByVal ProductID As String, ByVal WarehouseID As Integer, ByVal OrderID As Integer, ByVal OrderItemID As Integer, ByVal userState As Object)
            ' Creates the callback for this operation once and reuses it.
            If (Me.RMAItem_GetUntestedOperationCompleted Is Nothing) Then
                Me.RMAItem_GetUntestedOperationCompleted = AddressOf Me.OnRMAItem_GetUntestedOperationCompleted
            End If
            ' Returns at once; the array of returns is delivered later through
            ' RMAItem_GetUntestedCompleted.
            Me.InvokeAsync("RMAItem_GetUntested", New Object() {ProductID, WarehouseID, OrderID, OrderItemID}, Me.RMAItem_GetUntestedOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMAItem_GetUntestedOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.RMAItem_GetUntestedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMAItem_GetUntestedCompleted(Me, New RMAItem_GetUntestedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_OrderReturnReleaseReserved", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_OrderReturnReleaseReserved(ByVal ID As Integer, ByVal WarehouseID As Integer, ByVal QtyToRelease As Integer) As Boolean
            ' ID, WarehouseID and QtyToRelease are passed through unchecked, so a zero or negative
            ' quantity reaches the server exactly as given.
            Dim results() As Object = Me.Invoke("RMA_OrderReturnReleaseReserved", New Object() {ID, WarehouseID, QtyToRelease})
            ' As with the receive calls, a Nothing result converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_OrderReturnReleaseReservedAsync(ByVal ID As Integer, ByVal WarehouseID As Integer, ByVal QtyToRelease As Integer)
            ' Forwards with Nothing as the user state.
            Me.RMA_OrderReturnReleaseReservedAsync(ID, WarehouseID, QtyToRelease, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_OrderReturnReleaseReservedAsync(ByVal ID As Integer, ByVal WarehouseID As Integer, ByVal QtyToRelease As Integer, ByVal userState As Object)
            ' Caches the release callback on first use.
            If (Me.RMA_OrderReturnReleaseReservedOperationCompleted Is Nothing) Then
                Me.RMA_OrderReturnReleaseReservedOperationCompleted = AddressOf Me.OnRMA_OrderReturnReleaseReservedOperationCompleted
            End If
            ' The three values stay in the order ID, WarehouseID, QtyToRelease to match the
            ' function's parameters.
            Me.InvokeAsync("RMA_OrderReturnReleaseReserved", New Object() {ID, WarehouseID, QtyToRelease}, Me.RMA_OrderReturnReleaseReservedOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_OrderReturnReleaseReservedOperationCompleted(ByVal arg As Object)
            ' The Boolean outcome is dropped when nothing listens to
            ' RMA_OrderReturnReleaseReservedCompleted.
            If (Not (Me.RMA_OrderReturnReleaseReservedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_OrderReturnReleaseReservedCompleted(Me, New RMA_OrderReturnReleaseReservedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseBinProduct_AddByNameSKU", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseBinProduct_AddByNameSKU(ByVal CompanyID As Integer, ByVal ProductID As String, ByVal WarehouseID As Integer, ByVal BinName As String, ByVal Qty As Integer) As Boolean
            ' Both headers are attached here, as in the list calls. The bin is named by text
            ' together with a warehouse number, while WarehouseBinProduct_AddBySKU below picks the
            ' bin by a numeric BinID.
            Dim results() As Object = Me.Invoke("WarehouseBinProduct_AddByNameSKU", New Object() {CompanyID, ProductID, WarehouseID, BinName, Qty})
            ' A Nothing result element becomes False through CType.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WarehouseBinProduct_AddByNameSKUAsync(ByVal CompanyID As Integer, ByVal ProductID As String, ByVal WarehouseID As Integer, ByVal BinName As String, ByVal Qty As Integer)
            ' Forwards with Nothing as the user state.
            Me.WarehouseBinProduct_AddByNameSKUAsync(CompanyID, ProductID, WarehouseID, BinName, Qty, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WarehouseBinProduct_AddByNameSKUAsync(ByVal CompanyID As Integer, ByVal ProductID As String, ByVal WarehouseID As Integer, ByVal BinName As String, ByVal Qty As Integer, ByVal userState As Object)
            ' Builds the callback delegate only on the first async call.
            If (Me.WarehouseBinProduct_AddByNameSKUOperationCompleted Is Nothing) Then
                Me.WarehouseBinProduct_AddByNameSKUOperationCompleted = AddressOf Me.OnWarehouseBinProduct_AddByNameSKUOperationCompleted
            End If
            ' Sends CompanyID, ProductID, WarehouseID, BinName and Qty in that order, matching the
            ' blocking call.
            Me.InvokeAsync("WarehouseBinProduct_AddByNameSKU", New Object() {CompanyID, ProductID, WarehouseID, BinName, Qty}, Me.WarehouseBinProduct_AddByNameSKUOperationCompleted, userState)
        End Sub
        
        Private Sub OnWarehouseBinProduct_AddByNameSKUOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler has subscribed.
            If (Not (Me.WarehouseBinProduct_AddByNameSKUCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WarehouseBinProduct_AddByNameSKUCompleted(Me, New WarehouseBinProduct_AddByNameSKUCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseBinProduct_AddBySKU", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseBinProduct_AddBySKU(ByVal CompanyID As Integer, ByVal ProductID As String, ByVal BinID As Integer, ByVal Qty As Integer) As Boolean
            ' Sends four values, with BinID in place of the warehouse and bin name pair used by
            ' WarehouseBinProduct_AddByNameSKU.
            Dim results() As Object = Me.Invoke("WarehouseBinProduct_AddBySKU", New Object() {CompanyID, ProductID, BinID, Qty})
            ' A Nothing result element becomes False through CType.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WarehouseBinProduct_AddBySKUAsync(ByVal CompanyID As Integer, ByVal ProductID As String, ByVal BinID As Integer, ByVal Qty As Integer)
            ' Forwards with Nothing as the user state.
            Me.WarehouseBinProduct_AddBySKUAsync(CompanyID, ProductID, BinID, Qty, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WarehouseBinProduct_AddBySKUAsync(ByVal CompanyID As Integer, ByVal ProductID As String, ByVal BinID As Integer, ByVal Qty As Integer, ByVal userState As Object)
            ' Caches the callback delegate on the first async call.
            If (Me.WarehouseBinProduct_AddBySKUOperationCompleted Is Nothing) Then
                Me.WarehouseBinProduct_AddBySKUOperationCompleted = AddressOf Me.OnWarehouseBinProduct_AddBySKUOperationCompleted
            End If
            ' Returns immediately; the Boolean outcome arrives through
            ' WarehouseBinProduct_AddBySKUCompleted.
            Me.InvokeAsync("WarehouseBinProduct_AddBySKU", New Object() {CompanyID, ProductID, BinID, Qty}, Me.WarehouseBinProduct_AddBySKUOperationCompleted, userState)
        End Sub
        
        Private Sub OnWarehouseBinProduct_AddBySKUOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the outcome is discarded.
            If (Not (Me.WarehouseBinProduct_AddBySKUCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WarehouseBinProduct_AddBySKUCompleted(Me, New WarehouseBinProduct_AddBySKUCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_GetOrderIDs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_GetOrderIDs(ByVal RMAStatus As Integer, ByVal CustomerNAme As String, ByVal ProductId As String, ByVal Reason As Integer, ByVal FromDate As String, ByVal ToDate As String, ByVal OrderNumber As Integer, ByVal orderSource As Integer, ByVal RMANumber As Integer, ByVal Resolution As Integer, ByVal ReceiveStatus As Integer) As Integer()
            ' Sends eleven filter arguments in this order. FromDate and ToDate are plain strings,
            ' so the proxy applies no date format or check and passes the caller's text through
            ' unchanged.
            Dim results() As Object = Me.Invoke("RMA_GetOrderIDs", New Object() {RMAStatus, CustomerNAme, ProductId, Reason, FromDate, ToDate, OrderNumber, orderSource, RMANumber, Resolution, ReceiveStatus})
            ' Returns the integer array from element 0. A Nothing result stays Nothing, so check
            ' it before reading Length.
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_GetOrderIDsAsync(ByVal RMAStatus As Integer, ByVal CustomerNAme As String, ByVal ProductId As String, ByVal Reason As Integer, ByVal FromDate As String, ByVal ToDate As String, ByVal OrderNumber As Integer, ByVal orderSource As Integer, ByVal RMANumber As Integer, ByVal Resolution As Integer, ByVal ReceiveStatus As Integer)
            ' Forwards to the twelve-argument overload with Nothing as the user state.
            Me.RMA_GetOrderIDsAsync(RMAStatus, CustomerNAme, ProductId, Reason, FromDate, ToDate, OrderNumber, orderSource, RMANumber, Resolution, ReceiveStatus, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_GetOrderIDsAsync(ByVal RMAStatus As Integer, ByVal CustomerNAme As String, ByVal ProductId As String, ByVal Reason As Integer, ByVal FromDate As String, ByVal ToDate As String, ByVal OrderNumber As Integer, ByVal orderSource As Integer, ByVal RMANumber As Integer, ByVal Resolution As Integer, ByVal ReceiveStatus As Integer, ByVal userState As Object)
            ' As with the other operations, the completion delegate is created on first use and
            ' then reused.
            If (Me.RMA_GetOrderIDsOperationCompleted Is Nothing) Then
                Me.RMA_GetOrderIDsOperationCompleted = AddressOf Me.OnRMA_GetOrderIDsOperationCompleted
            End If
            ' The eleven values must keep the same order as in the blocking RMA_GetOrderIDs call,
            ' because the base class maps them to request elements by position.
            Me.InvokeAsync("RMA_GetOrderIDs", New Object() {RMAStatus, CustomerNAme, ProductId, Reason, FromDate, ToDate, OrderNumber, orderSource, RMANumber, Resolution, ReceiveStatus}, Me.RMA_GetOrderIDsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
