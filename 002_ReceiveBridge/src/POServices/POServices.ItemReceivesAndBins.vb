' These are client-side SOAP proxy members for purchase-item receives and warehouse bins. Each
' remote operation appears as a blocking function, one or two Async overloads and a private
' completion callback. The blocking function passes its arguments, in declared order, to Invoke.
' Invoke serializes them as a document/literal wrapped request and returns the response values,
' and the first value is cast to the declared result type. The Async overloads create a callback
' delegate once, store it in a per-operation field and pass it with userState to InvokeAsync. When
' the call ends, the base class runs that callback, which re-wraps the outcome and raises the
' matching Completed event. Every request carries the header held in AuthHeaderValue, and the bin
' lookup also carries ServiceOptionsValue, so those members need values before any call.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the AddNew3 operation without blocking the caller. The userState object is not
        ''' sent to the server; InvokeAsync keeps it and hands it back in the completion args, so a
        ''' caller that has several receives in flight can match each result to its request.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew3Async(ByVal receive As PurchaseItemReceiveRequest, ByVal userState As Object)
            ' The completion delegate is built only on the first async call and then reused from
            ' the field. Every later call of this operation passes the same delegate instance to
            ' InvokeAsync.
            If (Me.PurchaseItemReceive_AddNew3OperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_AddNew3OperationCompleted = AddressOf Me.OnPurchaseItemReceive_AddNew3OperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context through the asynchronous
            ' operation manager, so the completion callback is posted back to that context, for
            ' example a UI thread, rather than run on a worker thread.
            Me.InvokeAsync("PurchaseItemReceive_AddNew3", New Object() {receive}, Me.PurchaseItemReceive_AddNew3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion notice for AddNew3 and turns it into the typed
        ''' PurchaseItemReceive_AddNew3Completed event.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_AddNew3OperationCompleted(ByVal arg As Object)
            ' The hidden field that Visual Basic creates behind each event is Nothing when no
            ' handler is attached. In that case the typed args object is never built and the
            ' result is silently dropped.
            If (Not (Me.PurchaseItemReceive_AddNew3CompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' matches what the base class supplies. Results, Error, Cancelled and UserState
                ' are copied into the typed args one for one.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the call failed, Error holds the exception and Results may be empty, so
                ' handlers should check Error and Cancelled before reading a result.
                RaiseEvent PurchaseItemReceive_AddNew3Completed(Me, New PurchaseItemReceive_AddNew3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AuthHeaderValue names the member whose current value is written as a SOAP header on each
        ''' call. The action string becomes the SOAPAction HTTP header. In the wrapped style, each
        ''' parameter name becomes an XML element name inside the request, so renaming a parameter
        ''' changes what is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_Pallet", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_Pallet(ByVal POID As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal PalletReference As String) As PurchaseItemReceivePallet_Response
            ' Invoke finds the method's SOAP metadata by this string, so the string must match the
            ' method's own name. The array must follow the declared parameter order. For POID 5,
            ' bin "A1", warehouse 2 and reference "P9", the array is {5, "A1", 2, "P9"}. A SOAP
            ' fault from the server surfaces here as an exception, and nothing is returned.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_Pallet", New Object() {POID, DestinationBinName, WarehouseID, PalletReference})
            ' Invoke returns the response's output values with the return value at index 0. The
            ' cast yields Nothing when the response carries no result element.
            Return CType(results(0),PurchaseItemReceivePallet_Response)
        End Function
        
        ''' <summary>
        ''' Convenience form that starts the pallet receive with no userState. Completions of
        ''' concurrent calls made this way cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_PalletAsync(ByVal POID As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal PalletReference As String)
            Me.PurchaseItemReceive_PalletAsync(POID, DestinationBinName, WarehouseID, PalletReference, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking counterpart of PurchaseItemReceive_Pallet. The four arguments go into the
        ''' same positions as in the blocking call.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_PalletAsync(ByVal POID As Integer, ByVal DestinationBinName As String, ByVal WarehouseID As Integer, ByVal PalletReference As String, ByVal userState As Object)
            If (Me.PurchaseItemReceive_PalletOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_PalletOperationCompleted = AddressOf Me.OnPurchaseItemReceive_PalletOperationCompleted
            End If
            ' The outcome arrives only through PurchaseItemReceive_PalletCompleted. This method
            ' returns before the request is answered.
            Me.InvokeAsync("PurchaseItemReceive_Pallet", New Object() {POID, DestinationBinName, WarehouseID, PalletReference}, Me.PurchaseItemReceive_PalletOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when a pallet request finishes, succeeds, fails or is
        ''' cancelled. It raises PurchaseItemReceive_PalletCompleted only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_PalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_PalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_PalletCompleted(Me, New PurchaseItemReceive_PalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same header and wire conventions as the other receive calls. Here the single request
        ''' object is wrapped as one element named after the parameter "receive".
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_AddNew_Bulk", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_AddNew_Bulk(ByVal receive As PurchaseItemReceiveRequest) As PurchaseItemReceive()
            ' The whole request travels as one serialized object. A receive passed as Nothing is
            ' still sent; what the server does with it depends on the server.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_AddNew_Bulk", New Object() {receive})
            ' The response is read as an array of PurchaseItemReceive, so one request can yield
            ' several receive records. The cast gives Nothing when the response has no array
            ' element.
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew_BulkAsync(ByVal receive As PurchaseItemReceiveRequest)
            Me.PurchaseItemReceive_AddNew_BulkAsync(receive, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate for the bulk operation on first use, then starts the
        ''' call. The typed result is delivered through PurchaseItemReceive_AddNew_BulkCompleted.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew_BulkAsync(ByVal receive As PurchaseItemReceiveRequest, ByVal userState As Object)
            If (Me.PurchaseItemReceive_AddNew_BulkOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_AddNew_BulkOperationCompleted = AddressOf Me.OnPurchaseItemReceive_AddNew_BulkOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_AddNew_Bulk", New Object() {receive}, Me.PurchaseItemReceive_AddNew_BulkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base-class completion into PurchaseItemReceive_AddNew_BulkCompleted.
        ''' Without a subscriber the outcome, including any error, is discarded.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_AddNew_BulkOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_AddNew_BulkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_AddNew_BulkCompleted(Me, New PurchaseItemReceive_AddNew_BulkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one product line plus a SerialsList string instead of a full request object. Both
        ''' parameter names become element names in the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_AddNew_Single", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_AddNew_Single(ByVal product As PurchaseItemReceiveRequestProduct, ByVal SerialsList As String) As PurchaseItemReceive()
            ' The product goes first and the serial string second, matching the declared parameter
            ' order that Invoke relies on.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_AddNew_Single", New Object() {product, SerialsList})
            ' The result is an array even for a single product, so callers should expect zero, one
            ' or more records.
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew_SingleAsync(ByVal product As PurchaseItemReceiveRequestProduct, ByVal SerialsList As String)
            Me.PurchaseItemReceive_AddNew_SingleAsync(product, SerialsList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the single-product receive. It builds the argument array the same
        ''' way as the blocking call and completes through
        ''' PurchaseItemReceive_AddNew_SingleCompleted.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew_SingleAsync(ByVal product As PurchaseItemReceiveRequestProduct, ByVal SerialsList As String, ByVal userState As Object)
            If (Me.PurchaseItemReceive_AddNew_SingleOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_AddNew_SingleOperationCompleted = AddressOf Me.OnPurchaseItemReceive_AddNew_SingleOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_AddNew_Single", New Object() {product, SerialsList}, Me.PurchaseItemReceive_AddNew_SingleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Re-raises the single-product completion as its typed event, copying error, cancel flag
        ''' and userState unchanged.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_AddNew_SingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_AddNew_SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_AddNew_SingleCompleted(Me, New PurchaseItemReceive_AddNew_SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same request type and returns the same array type as the bulk call, but it
        ''' targets the separate remote operation named PurchaseItemReceive_AddNew4.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_AddNew4", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_AddNew4(ByVal receive As PurchaseItemReceiveRequest) As PurchaseItemReceive()
            ' The operation name string and the array element both have to stay in step with this
            ' method's name and parameter list.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_AddNew4", New Object() {receive})
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew4Async(ByVal receive As PurchaseItemReceiveRequest)
            Me.PurchaseItemReceive_AddNew4Async(receive, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts PurchaseItemReceive_AddNew4 asynchronously after making sure its completion
        ''' delegate field is filled.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew4Async(ByVal receive As PurchaseItemReceiveRequest, ByVal userState As Object)
            If (Me.PurchaseItemReceive_AddNew4OperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_AddNew4OperationCompleted = AddressOf Me.OnPurchaseItemReceive_AddNew4OperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_AddNew4", New Object() {receive}, Me.PurchaseItemReceive_AddNew4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseItemReceive_AddNew4Completed with the result array, or with the error,
        ''' once the call ends.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_AddNew4OperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_AddNew4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_AddNew4Completed(Me, New PurchaseItemReceive_AddNew4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other add operations, this one sends one PurchaseItemReceive and returns one
        ''' PurchaseItemReceive rather than a request object and an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_AddNew", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_AddNew(ByVal receive As PurchaseItemReceive) As PurchaseItemReceive
            ' The receive object is serialized as the single wrapped parameter "receive".
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_AddNew", New Object() {receive})
            ' The returned record is a new object deserialized from the response, not the instance
            ' passed in. Changes the server makes show up only in the return value.
            Return CType(results(0),PurchaseItemReceive)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNewAsync(ByVal receive As PurchaseItemReceive)
            Me.PurchaseItemReceive_AddNewAsync(receive, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of PurchaseItemReceive_AddNew, using its own cached completion
        ''' delegate.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNewAsync(ByVal receive As PurchaseItemReceive, ByVal userState As Object)
            If (Me.PurchaseItemReceive_AddNewOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_AddNewOperationCompleted = AddressOf Me.OnPurchaseItemReceive_AddNewOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_AddNew", New Object() {receive}, Me.PurchaseItemReceive_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for PurchaseItemReceive_AddNew; it raises the typed event only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_AddNewCompleted(Me, New PurchaseItemReceive_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Moves an existing receive to another bin, identified by number. The Boolean result is
        ''' the server's answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_UpdateLocationBin", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_UpdateLocationBin(ByVal PurchaseItemReceiveID As Integer, ByVal NewLocationBinID As Integer) As Boolean
            ' The receive ID goes first and the bin ID second. Swapping the two integers would
            ' still compile and serialize, but it would send the values in each other's elements.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_UpdateLocationBin", New Object() {PurchaseItemReceiveID, NewLocationBinID})
            ' Visual Basic converts Nothing to False in CType to Boolean. A response without a
            ' result value therefore reads the same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBinAsync(ByVal PurchaseItemReceiveID As Integer, ByVal NewLocationBinID As Integer)
            Me.PurchaseItemReceive_UpdateLocationBinAsync(PurchaseItemReceiveID, NewLocationBinID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the bin update by ID asynchronously; the Boolean arrives in
        ''' PurchaseItemReceive_UpdateLocationBinCompleted.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBinAsync(ByVal PurchaseItemReceiveID As Integer, ByVal NewLocationBinID As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_UpdateLocationBinOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_UpdateLocationBinOperationCompleted = AddressOf Me.OnPurchaseItemReceive_UpdateLocationBinOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_UpdateLocationBin", New Object() {PurchaseItemReceiveID, NewLocationBinID}, Me.PurchaseItemReceive_UpdateLocationBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished bin-by-ID update into its typed completion event.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_UpdateLocationBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_UpdateLocationBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_UpdateLocationBinCompleted(Me, New PurchaseItemReceive_UpdateLocationBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as the ID-based bin update, except the target bin is sent by name. Resolving the
        ''' name is left to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_UpdateLocationBin_ByName", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_UpdateLocationBin_ByName(ByVal PurchaseItemReceiveID As Integer, ByVal NewLocationBinName As String) As Boolean
            ' The argument order is receive ID, then bin name.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_UpdateLocationBin_ByName", New Object() {PurchaseItemReceiveID, NewLocationBinName})
            ' As with the ID form, a missing result becomes False through the Visual Basic
            ' conversion of Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBin_ByNameAsync(ByVal PurchaseItemReceiveID As Integer, ByVal NewLocationBinName As String)
            Me.PurchaseItemReceive_UpdateLocationBin_ByNameAsync(PurchaseItemReceiveID, NewLocationBinName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous bin update by name; the result comes back through
        ''' PurchaseItemReceive_UpdateLocationBin_ByNameCompleted.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBin_ByNameAsync(ByVal PurchaseItemReceiveID As Integer, ByVal NewLocationBinName As String, ByVal userState As Object)
            If (Me.PurchaseItemReceive_UpdateLocationBin_ByNameOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_UpdateLocationBin_ByNameOperationCompleted = AddressOf Me.OnPurchaseItemReceive_UpdateLocationBin_ByNameOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_UpdateLocationBin_ByName", New Object() {PurchaseItemReceiveID, NewLocationBinName}, Me.PurchaseItemReceive_UpdateLocationBin_ByNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion for the by-name bin update when a handler is subscribed.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_UpdateLocationBin_ByNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_UpdateLocationBin_ByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_UpdateLocationBin_ByNameCompleted(Me, New PurchaseItemReceive_UpdateLocationBin_ByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies the stock to move by purchase, item, warehouse, product and original bin
        ''' instead of by receive ID. It sends both the new bin's ID and its name, plus the
        ''' quantity, and returns a structured result instead of a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_UpdateLocationBin_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_UpdateLocationBin_New(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal OriginalLocationBinID As Integer, ByVal NewLocationBinID As Integer, ByVal NewLocationBinName As String, ByVal QtyReceived As Integer) As PurchaseItemReceive_UpdateLocationBin_Result
            ' The eight values must stay in declared order. For example, purchase 10, item 3,
            ' warehouse 1, product "X", from bin 4 to bin 7 named "B7", quantity 2 becomes {10, 3,
            ' 1, "X", 4, 7, "B7", 2}.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_UpdateLocationBin_New", New Object() {PurchaseID, PurchaseItemID, WarehouseID, ProductID, OriginalLocationBinID, NewLocationBinID, NewLocationBinName, QtyReceived})
            ' The cast yields Nothing if the response has no result element, so callers should
            ' test for Nothing before reading fields.
            Return CType(results(0),PurchaseItemReceive_UpdateLocationBin_Result)
        End Function
        
        ''' <summary>
        ''' Forwards all eight values plus a Nothing userState to the full async overload.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBin_NewAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal OriginalLocationBinID As Integer, ByVal NewLocationBinID As Integer, ByVal NewLocationBinName As String, ByVal QtyReceived As Integer)
            Me.PurchaseItemReceive_UpdateLocationBin_NewAsync(PurchaseID, PurchaseItemID, WarehouseID, ProductID, OriginalLocationBinID, NewLocationBinID, NewLocationBinName, QtyReceived, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the detailed bin move. It builds the same eight-element array as
        ''' the blocking call.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBin_NewAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal OriginalLocationBinID As Integer, ByVal NewLocationBinID As Integer, ByVal NewLocationBinName As String, ByVal QtyReceived As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_UpdateLocationBin_NewOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_UpdateLocationBin_NewOperationCompleted = AddressOf Me.OnPurchaseItemReceive_UpdateLocationBin_NewOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_UpdateLocationBin_New", New Object() {PurchaseID, PurchaseItemID, WarehouseID, ProductID, OriginalLocationBinID, NewLocationBinID, NewLocationBinName, QtyReceived}, Me.PurchaseItemReceive_UpdateLocationBin_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the detailed bin-move result, or its error, through
        ''' PurchaseItemReceive_UpdateLocationBin_NewCompleted.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_UpdateLocationBin_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_UpdateLocationBin_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_UpdateLocationBin_NewCompleted(Me, New PurchaseItemReceive_UpdateLocationBin_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the detailed move above, but the destination is given only by name, so the argument
        ''' list has seven entries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_UpdateLocationBin_ByName_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_UpdateLocationBin_ByName_New(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal OriginalLocationBinID As Integer, ByVal NewLocationBinName As String, ByVal QtyReceived As Integer) As PurchaseItemReceive_UpdateLocationBin_Result
            ' Here the new bin name takes the sixth position, directly after the original bin ID.
            ' Positions from the ID-based variant do not carry over.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_UpdateLocationBin_ByName_New", New Object() {PurchaseID, PurchaseItemID, WarehouseID, ProductID, OriginalLocationBinID, NewLocationBinName, QtyReceived})
            Return CType(results(0),PurchaseItemReceive_UpdateLocationBin_Result)
        End Function
        
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBin_ByName_NewAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal OriginalLocationBinID As Integer, ByVal NewLocationBinName As String, ByVal QtyReceived As Integer)
            Me.PurchaseItemReceive_UpdateLocationBin_ByName_NewAsync(PurchaseID, PurchaseItemID, WarehouseID, ProductID, OriginalLocationBinID, NewLocationBinName, QtyReceived, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the by-name detailed move, using its own cached completion
        ''' delegate.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateLocationBin_ByName_NewAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal WarehouseID As Integer, ByVal ProductID As String, ByVal OriginalLocationBinID As Integer, ByVal NewLocationBinName As String, ByVal QtyReceived As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_UpdateLocationBin_ByName_NewOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_UpdateLocationBin_ByName_NewOperationCompleted = AddressOf Me.OnPurchaseItemReceive_UpdateLocationBin_ByName_NewOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_UpdateLocationBin_ByName_New", New Object() {PurchaseID, PurchaseItemID, WarehouseID, ProductID, OriginalLocationBinID, NewLocationBinName, QtyReceived}, Me.PurchaseItemReceive_UpdateLocationBin_ByName_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseItemReceive_UpdateLocationBin_ByName_NewCompleted with the structured
        ''' result once the call ends.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_UpdateLocationBin_ByName_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_UpdateLocationBin_ByName_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_UpdateLocationBin_ByName_NewCompleted(Me, New PurchaseItemReceive_UpdateLocationBin_ByName_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Among the calls here, only this one also sends the ServiceOptionsValue header, so both
        ''' that member and AuthHeaderValue are read for each lookup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/WarehouseBin_GetByName", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WarehouseBin_GetByName(ByVal BinName As String, ByVal WarehouseID As Integer) As WarehouseBin
            ' The bin name goes first and the warehouse ID second, so the same name can be looked
            ' up in different warehouses.
            Dim results() As Object = Me.Invoke("WarehouseBin_GetByName", New Object() {BinName, WarehouseID})
            ' When the server returns no bin element, the cast gives Nothing, so a missing bin
            ' shows up as Nothing rather than as an exception.
            Return CType(results(0),WarehouseBin)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WarehouseBin_GetByNameAsync(ByVal BinName As String, ByVal WarehouseID As Integer)
            Me.WarehouseBin_GetByNameAsync(BinName, WarehouseID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the bin lookup asynchronously; the bin, or Nothing, arrives in
        ''' WarehouseBin_GetByNameCompleted.
        ''' </summary>
        Public Overloads Sub WarehouseBin_GetByNameAsync(ByVal BinName As String, ByVal WarehouseID As Integer, ByVal userState As Object)
            If (Me.WarehouseBin_GetByNameOperationCompleted Is Nothing) Then
                Me.WarehouseBin_GetByNameOperationCompleted = AddressOf Me.OnWarehouseBin_GetByNameOperationCompleted
            End If
            Me.InvokeAsync("WarehouseBin_GetByName", New Object() {BinName, WarehouseID}, Me.WarehouseBin_GetByNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for the bin lookup. The result stays inside the typed args built from
        ''' Results.
        ''' </summary>
        Private Sub OnWarehouseBin_GetByNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.WarehouseBin_GetByNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WarehouseBin_GetByNameCompleted(Me, New WarehouseBin_GetByNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a list of receive IDs with company and client IDs and gets an Integer back from
        ''' the queueing operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_QueueJobForAverageCostCalculation", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_QueueJobForAverageCostCalculation(ByVal receiveIDList() As Integer, ByVal companyId As Integer, ByVal clientId As Integer) As Integer
            ' The integer array is serialized as one wrapped element holding one child per ID. An
            ' empty array still produces the element, with no children.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_QueueJobForAverageCostCalculation", New Object() {receiveIDList, companyId, clientId})
            ' CType of Nothing to Integer yields 0 in Visual Basic, so a response without a value
            ' reads as 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_QueueJobForAverageCostCalculationAsync(ByVal receiveIDList() As Integer, ByVal companyId As Integer, ByVal clientId As Integer)
            Me.PurchaseItemReceive_QueueJobForAverageCostCalculationAsync(receiveIDList, companyId, clientId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the queueing call asynchronously. The array reference is captured when the call
        ''' starts, so changing its contents before the request is serialized can change what is
        ''' sent.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_QueueJobForAverageCostCalculationAsync(ByVal receiveIDList() As Integer, ByVal companyId As Integer, ByVal clientId As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_QueueJobForAverageCostCalculationOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_QueueJobForAverageCostCalculationOperationCompleted = AddressOf Me.OnPurchaseItemReceive_QueueJobForAverageCostCalculationOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_QueueJobForAverageCostCalculation", New Object() {receiveIDList, companyId, clientId}, Me.PurchaseItemReceive_QueueJobForAverageCostCalculationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseItemReceive_QueueJobForAverageCostCalculationCompleted with the returned
        ''' Integer, or with the error.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_QueueJobForAverageCostCalculationOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_QueueJobForAverageCostCalculationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_QueueJobForAverageCostCalculationCompleted(Me, New PurchaseItemReceive_QueueJobForAverageCostCalculationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes one receive by its integer ID and returns the server's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_Delete(ByVal id As Integer) As Boolean
            ' The ID is the only wrapped parameter. A fault or transport failure is thrown from
            ' here instead of being reported as False.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_Delete", New Object() {id})
            ' A response without a value converts to False, the same as an explicit refusal.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument delete overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_DeleteAsync(ByVal id As Integer)
            Me.PurchaseItemReceive_DeleteAsync(id, Nothing)
        End Sub
        
    End Class
    
End Namespace
