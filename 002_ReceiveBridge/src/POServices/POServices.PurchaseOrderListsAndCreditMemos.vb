' Exposes remote SOAP operations as ordinary methods on a SoapHttpClientProtocol subclass,
' covering purchase order lists and searches, product lookup, buyer tables and credit memo
' picking. Each operation has a blocking function that calls Invoke and casts the first result. It
' also has a short Async overload that forwards a null userState, and a full Async overload that
' creates its completion callback once and then calls InvokeAsync. When an asynchronous call
' finishes, the base class passes an InvokeCompletedEventArgs to the private handler named in that
' callback. The handler wraps the results, error, cancel flag and userState in a typed event-args
' object and raises the operation's event. The attributes on each blocking function set the SOAP
' action, the namespaces, the literal wrapped style and the header members sent with the request.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListAllCurrentPurchaseOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListAllCurrentPurchaseOrders() As Purchase()
            ' Invoke looks up the proxy method named by this string to read its SOAP attributes,
            ' so the string must stay equal to the function's own name. New Object(-1) {} has an
            ' upper bound of -1 and length 0, which matches an operation with no parameters.
            Dim results() As Object = Me.Invoke("ListAllCurrentPurchaseOrders", New Object(-1) {})
            ' In the wrapped parameter style the return value is element 0 of the results array.
            ' If that element is Nothing, CType to an array type also gives Nothing, so callers
            ' should check before iterating.
            Return CType(results(0),Purchase())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListAllCurrentPurchaseOrdersAsync()
            ' Forwards with a null userState. Callers that start several overlapping calls should
            ' use the other overload with a distinct userState so they can tell the completions
            ' apart.
            Me.ListAllCurrentPurchaseOrdersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListAllCurrentPurchaseOrdersAsync(ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and reused
            ' after that. Overlapping calls of this operation all share it and are told apart only
            ' by their userState.
            If (Me.ListAllCurrentPurchaseOrdersOperationCompleted Is Nothing) Then
                ' The delegate points at the private handler below. The base class posts
                ' completion through the captured synchronization context, so in a UI application
                ' the event arrives on the thread that started the call.
                Me.ListAllCurrentPurchaseOrdersOperationCompleted = AddressOf Me.OnListAllCurrentPurchaseOrdersOperationCompleted
            End If
            ' InvokeAsync returns at once. A SOAP fault or a cancellation is not thrown here; it
            ' is reported later through the Error and Cancelled values that reach the handler.
            Me.InvokeAsync("ListAllCurrentPurchaseOrders", New Object(-1) {}, Me.ListAllCurrentPurchaseOrdersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument is typed as Object because the stored callback is a SendOrPostCallback,
        ''' which takes a single Object.
        ''' </summary>
        Private Sub OnListAllCurrentPurchaseOrdersOperationCompleted(ByVal arg As Object)
            ' The Event-suffixed name is the hidden backing field VB creates for the event. It is
            ' Nothing while no handler is attached, and in that case the finished result is
            ' dropped without raising anything.
            If (Not (Me.ListAllCurrentPurchaseOrdersCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync posts an InvokeCompletedEventArgs to the
                ' callback it was given.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array together with Error, Cancelled and
                ' UserState. A subscriber should check Error and Cancelled before using the
                ' result.
                RaiseEvent ListAllCurrentPurchaseOrdersCompleted(Me, New ListAllCurrentPurchaseOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListAllCurrentOpenPurchaseOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListAllCurrentOpenPurchaseOrders() As Purchase()
            ' Same rule as the other operations: the string must match this function's name, and
            ' the empty array sends no parameters.
            Dim results() As Object = Me.Invoke("ListAllCurrentOpenPurchaseOrders", New Object(-1) {})
            ' Has the same Purchase array shape as ListAllCurrentPurchaseOrders. Only the SOAP
            ' action in the attribute differs, so which orders come back is decided entirely by
            ' the server.
            Return CType(results(0),Purchase())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListAllCurrentOpenPurchaseOrdersAsync()
            ' Forwards with a null userState to the full overload.
            Me.ListAllCurrentOpenPurchaseOrdersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListAllCurrentOpenPurchaseOrdersAsync(ByVal userState As Object)
            ' Creates the completion delegate once per proxy instance, then reuses it for every
            ' later call of this operation.
            If (Me.ListAllCurrentOpenPurchaseOrdersOperationCompleted Is Nothing) Then
                Me.ListAllCurrentOpenPurchaseOrdersOperationCompleted = AddressOf Me.OnListAllCurrentOpenPurchaseOrdersOperationCompleted
            End If
            ' Starts the request and returns immediately. The outcome arrives only through the
            ' completed event.
            Me.InvokeAsync("ListAllCurrentOpenPurchaseOrders", New Object(-1) {}, Me.ListAllCurrentOpenPurchaseOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnListAllCurrentOpenPurchaseOrdersOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the completion is silently ignored.
            If (Not (Me.ListAllCurrentOpenPurchaseOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packs the outcome into the operation-specific args type so the subscriber can
                ' read it as typed data.
                RaiseEvent ListAllCurrentOpenPurchaseOrdersCompleted(Me, New ListAllCurrentOpenPurchaseOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListAllCurrentOpenPurchaseOrderIDs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListAllCurrentOpenPurchaseOrderIDs() As Integer()
            ' No parameters are sent. The reply is a bare list of integers rather than Purchase
            ' objects.
            Dim results() As Object = Me.Invoke("ListAllCurrentOpenPurchaseOrderIDs", New Object(-1) {})
            ' Element 0 is cast to Integer(). A Nothing element stays Nothing, not an empty array.
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListAllCurrentOpenPurchaseOrderIDsAsync()
            ' Forwards with a null userState.
            Me.ListAllCurrentOpenPurchaseOrderIDsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListAllCurrentOpenPurchaseOrderIDsAsync(ByVal userState As Object)
            If (Me.ListAllCurrentOpenPurchaseOrderIDsOperationCompleted Is Nothing) Then
                Me.ListAllCurrentOpenPurchaseOrderIDsOperationCompleted = AddressOf Me.OnListAllCurrentOpenPurchaseOrderIDsOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking call, so both paths issue an
            ' identical request.
            Me.InvokeAsync("ListAllCurrentOpenPurchaseOrderIDs", New Object(-1) {}, Me.ListAllCurrentOpenPurchaseOrderIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnListAllCurrentOpenPurchaseOrderIDsOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached.
            If (Not (Me.ListAllCurrentOpenPurchaseOrderIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListAllCurrentOpenPurchaseOrderIDsCompleted(Me, New ListAllCurrentOpenPurchaseOrderIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListAllOpenPurchaseOrderIDs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListAllOpenPurchaseOrderIDs(ByVal CompanyID As Integer) As Integer()
            ' CompanyID is the only element of the argument array. Invoke pairs array positions
            ' with the parameters of this function, so reordering or adding parameters means
            ' updating this array to match.
            Dim results() As Object = Me.Invoke("ListAllOpenPurchaseOrderIDs", New Object() {CompanyID})
            ' Same Integer() shape as the parameterless ID list. This call differs only in sending
            ' a CompanyID.
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListAllOpenPurchaseOrderIDsAsync(ByVal CompanyID As Integer)
            ' Passes CompanyID through unchanged with a null userState.
            Me.ListAllOpenPurchaseOrderIDsAsync(CompanyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListAllOpenPurchaseOrderIDsAsync(ByVal CompanyID As Integer, ByVal userState As Object)
            If (Me.ListAllOpenPurchaseOrderIDsOperationCompleted Is Nothing) Then
                Me.ListAllOpenPurchaseOrderIDsOperationCompleted = AddressOf Me.OnListAllOpenPurchaseOrderIDsOperationCompleted
            End If
            ' CompanyID is boxed into the array when the call starts, so later changes to the
            ' caller's variable do not affect the request.
            Me.InvokeAsync("ListAllOpenPurchaseOrderIDs", New Object() {CompanyID}, Me.ListAllOpenPurchaseOrderIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnListAllOpenPurchaseOrderIDsOperationCompleted(ByVal arg As Object)
            ' The event fires only if a handler was attached before completion.
            If (Not (Me.ListAllOpenPurchaseOrderIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListAllOpenPurchaseOrderIDsCompleted(Me, New ListAllOpenPurchaseOrderIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Test5", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Test5(ByVal Options As PurchaseOrderSearchOptions) As Integer()
            ' Sends one PurchaseOrderSearchOptions object, which XmlSerializer writes out from the
            ' type's serializable members. The reply is a list of integers.
            Dim results() As Object = Me.Invoke("Test5", New Object() {Options})
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Test5Async(ByVal Options As PurchaseOrderSearchOptions)
            ' Forwards the options with a null userState.
            Me.Test5Async(Options, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Test5Async(ByVal Options As PurchaseOrderSearchOptions, ByVal userState As Object)
            If (Me.Test5OperationCompleted Is Nothing) Then
                Me.Test5OperationCompleted = AddressOf Me.OnTest5OperationCompleted
            End If
            ' Takes the same PurchaseOrderSearchOptions argument as FindPurchaseOrdersLite and
            ' FindPurchaseOrders, so one options object can be passed to any of the three.
            Me.InvokeAsync("Test5", New Object() {Options}, Me.Test5OperationCompleted, userState)
        End Sub
        
        Private Sub OnTest5OperationCompleted(ByVal arg As Object)
            If (Not (Me.Test5CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in Test5CompletedEventArgs for subscribers.
                RaiseEvent Test5Completed(Me, New Test5CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetProducts", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProducts(ByVal keywords As String, ByVal AmazonMerchantID As Integer) As String()
            ' The arguments go in the order keywords then merchant ID, matching the declared
            ' parameters. Swapping them in the signature without the array would send wrong values
            ' and still compile, because Option Strict Off permits the implicit conversions.
            Dim results() As Object = Me.Invoke("GetProducts", New Object() {keywords, AmazonMerchantID})
            ' The reply is a String array. Any structure inside each string is defined by the
            ' server, not by this proxy.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetProductsAsync(ByVal keywords As String, ByVal AmazonMerchantID As Integer)
            ' Forwards both arguments with a null userState.
            Me.GetProductsAsync(keywords, AmazonMerchantID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetProductsAsync(ByVal keywords As String, ByVal AmazonMerchantID As Integer, ByVal userState As Object)
            If (Me.GetProductsOperationCompleted Is Nothing) Then
                Me.GetProductsOperationCompleted = AddressOf Me.OnGetProductsOperationCompleted
            End If
            ' Passes the same two-element array as the blocking call, in the same order.
            Me.InvokeAsync("GetProducts", New Object() {keywords, AmazonMerchantID}, Me.GetProductsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductsOperationCompleted(ByVal arg As Object)
            ' Ignores the completion when nothing is subscribed.
            If (Not (Me.GetProductsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductsCompleted(Me, New GetProductsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/FindPurchaseOrdersLite", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindPurchaseOrdersLite(ByVal Options As PurchaseOrderSearchOptions) As FindPurchaseOrdersLiteResponse()
            ' Takes the same options as FindPurchaseOrders. It returns an array of
            ' FindPurchaseOrdersLiteResponse objects instead of bare integers.
            Dim results() As Object = Me.Invoke("FindPurchaseOrdersLite", New Object() {Options})
            ' Element 0 is cast to the response array type. A Nothing element yields Nothing.
            Return CType(results(0),FindPurchaseOrdersLiteResponse())
        End Function
        
        '''<remarks/>
        Public Overloads Sub FindPurchaseOrdersLiteAsync(ByVal Options As PurchaseOrderSearchOptions)
            ' Forwards the options with a null userState.
            Me.FindPurchaseOrdersLiteAsync(Options, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FindPurchaseOrdersLiteAsync(ByVal Options As PurchaseOrderSearchOptions, ByVal userState As Object)
            If (Me.FindPurchaseOrdersLiteOperationCompleted Is Nothing) Then
                ' Creates the delegate once and keeps it in the shared completion field for all
                ' later calls.
                Me.FindPurchaseOrdersLiteOperationCompleted = AddressOf Me.OnFindPurchaseOrdersLiteOperationCompleted
            End If
            ' The options object goes by reference into the argument array and is serialized when
            ' the request is written.
            Me.InvokeAsync("FindPurchaseOrdersLite", New Object() {Options}, Me.FindPurchaseOrdersLiteOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindPurchaseOrdersLiteOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindPurchaseOrdersLiteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the outcome to subscribers as FindPurchaseOrdersLiteCompletedEventArgs.
                RaiseEvent FindPurchaseOrdersLiteCompleted(Me, New FindPurchaseOrdersLiteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/FindPurchaseOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindPurchaseOrders(ByVal Options As PurchaseOrderSearchOptions) As Integer()
            ' The search returns only integer identifiers for the matching orders.
            Dim results() As Object = Me.Invoke("FindPurchaseOrders", New Object() {Options})
            ' A Nothing result stays Nothing after the cast, so an empty search and a missing
            ' element both need a null check.
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub FindPurchaseOrdersAsync(ByVal Options As PurchaseOrderSearchOptions)
            ' Forwards with a null userState.
            Me.FindPurchaseOrdersAsync(Options, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FindPurchaseOrdersAsync(ByVal Options As PurchaseOrderSearchOptions, ByVal userState As Object)
            If (Me.FindPurchaseOrdersOperationCompleted Is Nothing) Then
                Me.FindPurchaseOrdersOperationCompleted = AddressOf Me.OnFindPurchaseOrdersOperationCompleted
            End If
            ' Same single-element argument array as the blocking search.
            Me.InvokeAsync("FindPurchaseOrders", New Object() {Options}, Me.FindPurchaseOrdersOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindPurchaseOrdersOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached.
            If (Not (Me.FindPurchaseOrdersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindPurchaseOrdersCompleted(Me, New FindPurchaseOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetBuyers", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuyers() As System.Data.DataTable
            ' Takes no arguments. It differs from GetBuyersAll only in the SOAP action named by
            ' its attribute.
            Dim results() As Object = Me.Invoke("GetBuyers", New Object(-1) {})
            ' XmlSerializer rebuilds the DataTable from the schema and rows carried in the reply.
            ' Column names and types therefore come from the server at run time rather than from a
            ' compiled class.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBuyersAsync()
            ' Forwards with a null userState.
            Me.GetBuyersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBuyersAsync(ByVal userState As Object)
            If (Me.GetBuyersOperationCompleted Is Nothing) Then
                Me.GetBuyersOperationCompleted = AddressOf Me.OnGetBuyersOperationCompleted
            End If
            ' Starts the buyer request without blocking. The DataTable arrives in the completed
            ' event.
            Me.InvokeAsync("GetBuyers", New Object(-1) {}, Me.GetBuyersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBuyersOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetBuyersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBuyersCompleted(Me, New GetBuyersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetBuyersAll", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuyersAll() As System.Data.DataTable
            ' Same empty argument array and DataTable result as GetBuyers.
            Dim results() As Object = Me.Invoke("GetBuyersAll", New Object(-1) {})
            ' Casts element 0 to DataTable. A Nothing element gives Nothing.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBuyersAllAsync()
            ' Forwards with a null userState.
            Me.GetBuyersAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBuyersAllAsync(ByVal userState As Object)
            If (Me.GetBuyersAllOperationCompleted Is Nothing) Then
                Me.GetBuyersAllOperationCompleted = AddressOf Me.OnGetBuyersAllOperationCompleted
            End If
            ' Uses the shared completion delegate prepared just above.
            Me.InvokeAsync("GetBuyersAll", New Object(-1) {}, Me.GetBuyersAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBuyersAllOperationCompleted(ByVal arg As Object)
            ' Drops the result when unsubscribed.
            If (Not (Me.GetBuyersAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBuyersAllCompleted(Me, New GetBuyersAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/CreditMemoItem_PickProduct", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditMemoItem_PickProduct(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal BinNameOriginal As String, ByVal QtyToPick As Integer, ByVal SerialsList As String, ByVal LotNumber As String, ByVal ExpiryDate As Date) As Boolean
            ' The credit memo operations carry two SOAP headers, ServiceOptionsValue and
            ' AuthHeaderValue, so the server receives whatever those two members hold at call
            ' time. The nine values must stay in the exact order of the parameters.
            Dim results() As Object = Me.Invoke("CreditMemoItem_PickProduct", New Object() {PurchaseID, PurchaseItemID, WarehouseID, ProductID, BinNameOriginal, QtyToPick, SerialsList, LotNumber, ExpiryDate})
            ' CType converts a boxed Boolean. If element 0 were Nothing, VB would turn it into
            ' False, so a False return and an empty reply look the same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreditMemoItem_PickProductAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal BinNameOriginal As String, ByVal QtyToPick As Integer, ByVal SerialsList As String, ByVal LotNumber As String, ByVal ExpiryDate As Date)
            ' ExpiryDate is a non-nullable Date, so a value is always sent. A caller with no
            ' expiry still passes some Date, such as the type's default.
            Me.CreditMemoItem_PickProductAsync(PurchaseID, PurchaseItemID, WarehouseID, ProductID, BinNameOriginal, QtyToPick, SerialsList, LotNumber, ExpiryDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreditMemoItem_PickProductAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal BinNameOriginal As String, ByVal QtyToPick As Integer, ByVal SerialsList As String, ByVal LotNumber As String, ByVal ExpiryDate As Date, ByVal userState As Object)
            If (Me.CreditMemoItem_PickProductOperationCompleted Is Nothing) Then
                Me.CreditMemoItem_PickProductOperationCompleted = AddressOf Me.OnCreditMemoItem_PickProductOperationCompleted
            End If
            ' Builds the same nine-element array as the blocking call. Both must stay in step with
            ' the signature, because swapping two Integer or two String arguments would still
            ' compile and send the wrong values.
            Me.InvokeAsync("CreditMemoItem_PickProduct", New Object() {PurchaseID, PurchaseItemID, WarehouseID, ProductID, BinNameOriginal, QtyToPick, SerialsList, LotNumber, ExpiryDate}, Me.CreditMemoItem_PickProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreditMemoItem_PickProductOperationCompleted(ByVal arg As Object)
            ' Ignores completion when no handler is attached.
            If (Not (Me.CreditMemoItem_PickProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome so subscribers get the Boolean through the typed args.
                RaiseEvent CreditMemoItem_PickProductCompleted(Me, New CreditMemoItem_PickProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/CreditMemo_PickPallet", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditMemo_PickPallet(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal BinNameOriginal As String, ByVal ReferenceNumber As String) As Pallet
            ' Returns a single Pallet object, not an array. The four arguments are sent in
            ' parameter order, purchase ID first and reference number last.
            Dim results() As Object = Me.Invoke("CreditMemo_PickPallet", New Object() {PurchaseID, WarehouseID, BinNameOriginal, ReferenceNumber})
            ' Casts element 0 to Pallet. A Nothing element gives Nothing.
            Return CType(results(0),Pallet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreditMemo_PickPalletAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal BinNameOriginal As String, ByVal ReferenceNumber As String)
            ' Forwards all four arguments with a null userState.
            Me.CreditMemo_PickPalletAsync(PurchaseID, WarehouseID, BinNameOriginal, ReferenceNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreditMemo_PickPalletAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal BinNameOriginal As String, ByVal ReferenceNumber As String, ByVal userState As Object)
            If (Me.CreditMemo_PickPalletOperationCompleted Is Nothing) Then
                Me.CreditMemo_PickPalletOperationCompleted = AddressOf Me.OnCreditMemo_PickPalletOperationCompleted
            End If
            ' Sends the same four values in the same order as the blocking call.
            Me.InvokeAsync("CreditMemo_PickPallet", New Object() {PurchaseID, WarehouseID, BinNameOriginal, ReferenceNumber}, Me.CreditMemo_PickPalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreditMemo_PickPalletOperationCompleted(ByVal arg As Object)
            ' Raises nothing when unsubscribed.
            If (Not (Me.CreditMemo_PickPalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreditMemo_PickPalletCompleted(Me, New CreditMemo_PickPalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetCreditMemoInfo_withPickedFilter", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCreditMemoInfo_withPickedFilter(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal PickedFilter As Integer) As PurchaseOrderInfo
            ' PickedFilter is passed through as a plain Integer. Its meaning is defined by the
            ' server, and this proxy does no range check on it.
            Dim results() As Object = Me.Invoke("GetCreditMemoInfo_withPickedFilter", New Object() {PurchaseID, WarehouseID, PickedFilter})
            ' Casts element 0 to PurchaseOrderInfo.
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCreditMemoInfo_withPickedFilterAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal PickedFilter As Integer)
            ' Forwards the three filters with a null userState.
            Me.GetCreditMemoInfo_withPickedFilterAsync(PurchaseID, WarehouseID, PickedFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCreditMemoInfo_withPickedFilterAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal PickedFilter As Integer, ByVal userState As Object)
            If (Me.GetCreditMemoInfo_withPickedFilterOperationCompleted Is Nothing) Then
                Me.GetCreditMemoInfo_withPickedFilterOperationCompleted = AddressOf Me.OnGetCreditMemoInfo_withPickedFilterOperationCompleted
            End If
            ' Sends the same three-element array as the blocking call.
            Me.InvokeAsync("GetCreditMemoInfo_withPickedFilter", New Object() {PurchaseID, WarehouseID, PickedFilter}, Me.GetCreditMemoInfo_withPickedFilterOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCreditMemoInfo_withPickedFilterOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetCreditMemoInfo_withPickedFilterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCreditMemoInfo_withPickedFilterCompleted(Me, New GetCreditMemoInfo_withPickedFilterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetCreditMemoInfo_withPickedFilter_andPagination", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCreditMemoInfo_withPickedFilter_andPagination(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal PickedFilter As Integer, ByVal ProductIDFilter As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal WarehouseRegionFilter As System.Nullable(Of Integer)) As PurchaseOrderInfo
            ' WarehouseRegionFilter is a Nullable(Of Integer) whose XML element has IsNullable
            ' set. Nothing is sent as an explicit nil element instead of being omitted, while a
            ' value such as 3 is sent as that number. PageNumber comes first in the argument
            ' order.
            Dim results() As Object = Me.Invoke("GetCreditMemoInfo_withPickedFilter_andPagination", New Object() {PageNumber, PurchaseID, WarehouseID, PickedFilter, ProductIDFilter, WarehouseRegionFilter})
            ' Returns the same PurchaseOrderInfo type as the unpaged variant, holding one page as
            ' selected by PageNumber and the filters.
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCreditMemoInfo_withPickedFilter_andPaginationAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal PickedFilter As Integer, ByVal ProductIDFilter As String, ByVal WarehouseRegionFilter As System.Nullable(Of Integer))
            ' Forwards all six filter values unchanged with a null userState.
            Me.GetCreditMemoInfo_withPickedFilter_andPaginationAsync(PageNumber, PurchaseID, WarehouseID, PickedFilter, ProductIDFilter, WarehouseRegionFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCreditMemoInfo_withPickedFilter_andPaginationAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal PickedFilter As Integer, ByVal ProductIDFilter As String, ByVal WarehouseRegionFilter As System.Nullable(Of Integer), ByVal userState As Object)
            ' Creates the completion delegate once, as every other operation does, and reuses it
            ' for later calls.
            If (Me.GetCreditMemoInfo_withPickedFilter_andPaginationOperationCompleted Is Nothing) Then
                Me.GetCreditMemoInfo_withPickedFilter_andPaginationOperationCompleted = AddressOf Me.OnGetCreditMemoInfo_withPickedFilter_andPaginationOperationCompleted
            End If
            ' Boxing WarehouseRegionFilter into the Object array turns an empty Nullable into
            ' Nothing and a filled one into a boxed Integer, which is the form the serializer
            ' expects for this nillable element.
            Me.InvokeAsync("GetCreditMemoInfo_withPickedFilter_andPagination", New Object() {PageNumber, PurchaseID, WarehouseID, PickedFilter, ProductIDFilter, WarehouseRegionFilter}, Me.GetCreditMemoInfo_withPickedFilter_andPaginationOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
