Option Strict Off
Option Explicit On


Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' A userState other than Nothing must be unique among the calls still pending on this
        ''' instance. Reusing one while its call is outstanding makes InvokeAsync throw. It is also
        ''' the key that CancelAsync takes to abort that particular call.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_ListAllAsync(ByVal PurchaseItemID As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and then reused for
            ' every later call of this operation.
            If (Me.PurchaseOrderItemKit_ListAllOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this proxy instance. Each POServices object
                ' therefore keeps its own delegate and its own completed event, and a handler
                ' attached to one instance never hears about calls started on another.
                Me.PurchaseOrderItemKit_ListAllOperationCompleted = AddressOf Me.OnPurchaseOrderItemKit_ListAllOperationCompleted
            End If
            ' InvokeAsync returns at once. Completion is posted back through the synchronization
            ' context that was current at this call, so a call started on the Windows Forms UI
            ' thread raises its completed event on that thread, and handlers may update controls.
            Me.InvokeAsync("PurchaseOrderItemKit_ListAll", New Object() {PurchaseItemID}, Me.PurchaseOrderItemKit_ListAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished ListAll call, whether it succeeded, failed or was cancelled.
        ''' It turns the untyped completion state into this operation's own event arguments.
        ''' </summary>
        Private Sub OnPurchaseOrderItemKit_ListAllOperationCompleted(ByVal arg As Object)
            ' The hidden CompletedEvent field stays Nothing while no handler is attached. In that
            ' case the outcome, including any error, is dropped without being raised.
            If (Not (Me.PurchaseOrderItemKit_ListAllCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' holds for calls started by the method above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along rather than thrown, so a handler has to
                ' check them before it reads the result.
                RaiseEvent PurchaseOrderItemKit_ListAllCompleted(Me, New PurchaseOrderItemKit_ListAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In the wrapped, literal style each parameter's name becomes the XML element name on the
        ''' wire. Renaming kit, Session or any other parameter in these signatures changes the
        ''' request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItemKit_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItemKit_Update(ByVal kit As PurchaseItemKit) As PurchaseItemKit
            ' Invoke looks up the operation by this string, so it must stay identical to the
            ' method name. The array carries the arguments in declaration order.
            Dim results() As Object = Me.Invoke("PurchaseOrderItemKit_Update", New Object() {kit})
            ' Element 0 of the results array is the operation's return value. A SOAP fault does
            ' not reach this line, because Invoke throws it as an exception.
            Return CType(results(0),PurchaseItemKit)
        End Function
        
        ''' <summary>
        ''' Calling this overload again while an earlier call is still pending does not trip the
        ''' uniqueness rule on userState. That rule applies only to a userState other than Nothing.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_UpdateAsync(ByVal kit As PurchaseItemKit)
            ' Passing Nothing as userState leaves the handler no way to tell apart several
            ' outstanding calls of this operation.
            Me.PurchaseOrderItemKit_UpdateAsync(kit, Nothing)
        End Sub
        
        ''' <summary>
        ''' This follows the ListAll pair: the delegate field is filled lazily and then reused. The
        ''' userState identifies the call in the completed event and is the key that CancelAsync
        ''' takes to abort it.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_UpdateAsync(ByVal kit As PurchaseItemKit, ByVal userState As Object)
            ' The field starts as Nothing on every new proxy. Only the first asynchronous Update
            ' on an instance creates the delegate, and later calls skip this branch.
            If (Me.PurchaseOrderItemKit_UpdateOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItemKit_UpdateOperationCompleted = AddressOf Me.OnPurchaseOrderItemKit_UpdateOperationCompleted
            End If
            ' InvokeAsync finds the wire format by looking up the synchronous method with this
            ' name. The attributes and parameter names of PurchaseOrderItemKit_Update therefore
            ' also govern this asynchronous request.
            Me.InvokeAsync("PurchaseOrderItemKit_Update", New Object() {kit}, Me.PurchaseOrderItemKit_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Its only caller is the delegate created in the Update async method. It behaves like the
        ''' ListAll completion handler, including dropping the outcome when no handler is attached.
        ''' </summary>
        Private Sub OnPurchaseOrderItemKit_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItemKit_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the whole Results array. Element 0 holds the
                ' returned PurchaseItemKit, the same slot the synchronous Update reads.
                RaiseEvent PurchaseOrderItemKit_UpdateCompleted(Me, New PurchaseOrderItemKit_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Before each call, the current value of the AuthHeaderValue member is written into the
        ''' SOAP header, so set it on the proxy before invoking. Every operation in this class
        ''' carries the same header attribute, so one value serves them all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveSession_AddNew", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveSession_AddNew(ByVal Session As PurchaseItemReceiveSession) As PurchaseItemReceiveSession
            ' Invoke blocks the calling thread until the response is read or the proxy's Timeout
            ' expires. Called from a UI thread, it freezes the interface for the whole round trip,
            ' which the Async overloads avoid.
            Dim results() As Object = Me.Invoke("ReceiveSession_AddNew", New Object() {Session})
            ' The returned session is a new instance deserialized from the response, not the
            ' object passed in. Anything the service fills in or changes appears only in the
            ' returned object.
            Return CType(results(0),PurchaseItemReceiveSession)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState. The completed handler then sees Nothing in
        ''' UserState and cannot match the event to a particular session it submitted.
        ''' </summary>
        Public Overloads Sub ReceiveSession_AddNewAsync(ByVal Session As PurchaseItemReceiveSession)
            Me.ReceiveSession_AddNewAsync(Session, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts AddNew without blocking. The session as the service returns it arrives later
        ''' through ReceiveSession_AddNewCompleted rather than as a return value, so code that needs
        ''' the stored session must wait for that event.
        ''' </summary>
        Public Overloads Sub ReceiveSession_AddNewAsync(ByVal Session As PurchaseItemReceiveSession, ByVal userState As Object)
            If (Me.ReceiveSession_AddNewOperationCompleted Is Nothing) Then
                Me.ReceiveSession_AddNewOperationCompleted = AddressOf Me.OnReceiveSession_AddNewOperationCompleted
            End If
            ' The name passed here must match the synchronous ReceiveSession_AddNew, whose SOAP
            ' attributes define the request that InvokeAsync builds and sends.
            Me.InvokeAsync("ReceiveSession_AddNew", New Object() {Session}, Me.ReceiveSession_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A handler must be attached to ReceiveSession_AddNewCompleted before the call finishes.
        ''' One attached afterwards does not receive the earlier outcome, because nothing is stored
        ''' once the check below finds no handler.
        ''' </summary>
        Private Sub OnReceiveSession_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveSession_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments keep Error and Cancelled beside Results. For a failed
                ' AddNew, the handler learns of the failure here rather than through an exception.
                RaiseEvent ReceiveSession_AddNewCompleted(Me, New ReceiveSession_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Integer goes out as an element named SessionID. Renaming the parameter changes the
        ''' request, as with every wrapped operation in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveSession_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveSession_Delete(ByVal SessionID As Integer) As Boolean
            ' SessionID is boxed into the argument array and sent unchanged. Nothing in this
            ' method checks its range, so zero or a negative value reaches the service as given.
            Dim results() As Object = Me.Invoke("ReceiveSession_Delete", New Object() {SessionID})
            ' The flag is the service's own answer to the delete. A failure reported as a SOAP
            ' fault arrives as an exception from Invoke instead.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Like the other single-argument overloads, this passes Nothing as userState. Two deletes
        ''' started through it for different sessions cannot be told apart when they complete.
        ''' </summary>
        Public Overloads Sub ReceiveSession_DeleteAsync(ByVal SessionID As Integer)
            Me.ReceiveSession_DeleteAsync(SessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Supplying the session ID itself as userState lets the completed handler see which delete
        ''' finished. For example, passing 42 for both arguments makes UserState 42 in the event,
        ''' provided no other call with 42 is still pending.
        ''' </summary>
        Public Overloads Sub ReceiveSession_DeleteAsync(ByVal SessionID As Integer, ByVal userState As Object)
            If (Me.ReceiveSession_DeleteOperationCompleted Is Nothing) Then
                Me.ReceiveSession_DeleteOperationCompleted = AddressOf Me.OnReceiveSession_DeleteOperationCompleted
            End If
            ' The argument array must keep SessionID as its only element, matching the synchronous
            ' ReceiveSession_Delete that this name refers to.
            Me.InvokeAsync("ReceiveSession_Delete", New Object() {SessionID}, Me.ReceiveSession_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised on the context captured when the delete started. The Boolean the service returned
        ''' travels inside Results and is not checked here.
        ''' </summary>
        Private Sub OnReceiveSession_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveSession_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is True when CancelAsync was called with this call's userState. A
                ' handler should then ignore Results, just as it should when Error is set.
                RaiseEvent ReceiveSession_DeleteCompleted(Me, New ReceiveSession_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole session object is serialized as the Session element. The service receives
        ''' every value the serializer writes for it, not only the fields the caller changed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveSession_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveSession_Update(ByVal Session As PurchaseItemReceiveSession) As PurchaseItemReceiveSession
            ' The same name string ties this call to the SoapDocumentMethod attribute above, which
            ' selects the action and namespaces of the request.
            Dim results() As Object = Me.Invoke("ReceiveSession_Update", New Object() {Session})
            ' The result is a separate deserialized instance, as with AddNew. A caller that holds
            ' a reference to the argument has to replace it with this value to see the service's
            ' version of the session.
            Return CType(results(0),PurchaseItemReceiveSession)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState, so updates started through it cannot be singled
        ''' out in the completed handler or by CancelAsync.
        ''' </summary>
        Public Overloads Sub ReceiveSession_UpdateAsync(ByVal Session As PurchaseItemReceiveSession)
            Me.ReceiveSession_UpdateAsync(Session, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveSession_UpdateAsync(ByVal Session As PurchaseItemReceiveSession, ByVal userState As Object)
            If (Me.ReceiveSession_UpdateOperationCompleted Is Nothing) Then
                Me.ReceiveSession_UpdateOperationCompleted = AddressOf Me.OnReceiveSession_UpdateOperationCompleted
            End If
            ' InvokeAsync returns before the update reaches the service. Changes the caller makes
            ' to Session after this line are not covered by the completed event.
            Me.InvokeAsync("ReceiveSession_Update", New Object() {Session}, Me.ReceiveSession_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveSession_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveSession_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error here carries a failure that would have been thrown by the synchronous
                ' ReceiveSession_Update.
                RaiseEvent ReceiveSession_UpdateCompleted(Me, New ReceiveSession_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveSession_GetSession", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveSession_GetSession(ByVal ID As Integer) As PurchaseItemReceiveSession
            ' ID is sent as an element named ID. It is the only input, so the service identifies
            ' the session by this value alone.
            Dim results() As Object = Me.Invoke("ReceiveSession_GetSession", New Object() {ID})
            ' CType passes Nothing through for a reference type. If the response carries no
            ' session, the caller gets Nothing and must check for it before reading members.
            Return CType(results(0),PurchaseItemReceiveSession)
        End Function
        
        Public Overloads Sub ReceiveSession_GetSessionAsync(ByVal ID As Integer)
            Me.ReceiveSession_GetSessionAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A GetSession started here returns its session only through
        ''' ReceiveSession_GetSessionCompleted. The userState lets one handler serve several lookups
        ''' that are pending at once.
        ''' </summary>
        Public Overloads Sub ReceiveSession_GetSessionAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.ReceiveSession_GetSessionOperationCompleted Is Nothing) Then
                Me.ReceiveSession_GetSessionOperationCompleted = AddressOf Me.OnReceiveSession_GetSessionOperationCompleted
            End If
            Me.InvokeAsync("ReceiveSession_GetSession", New Object() {ID}, Me.ReceiveSession_GetSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveSession_GetSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveSession_GetSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is passed through unchanged. Element 0 is the session, or
                ' Nothing when the response had none.
                RaiseEvent ReceiveSession_GetSessionCompleted(Me, New ReceiveSession_GetSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveSession_GetAllSession", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveSession_GetAllSession(ByVal PurchaseID As Integer) As PurchaseItemReceiveSession()
            ' PurchaseID selects the purchase whose sessions are requested. It is the only value
            ' sent, so no paging or filtering happens on this side.
            Dim results() As Object = Me.Invoke("ReceiveSession_GetAllSession", New Object() {PurchaseID})
            ' The cast yields a typed array. A response with no array element deserializes to
            ' Nothing rather than an empty array, so callers should check for Nothing before
            ' reading Length.
            Return CType(results(0),PurchaseItemReceiveSession())
        End Function
        
        Public Overloads Sub ReceiveSession_GetAllSessionAsync(ByVal PurchaseID As Integer)
            Me.ReceiveSession_GetAllSessionAsync(PurchaseID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array result arrives later in ReceiveSession_GetAllSessionCompleted. Its element 0
        ''' holds the whole PurchaseItemReceiveSession array, not one session.
        ''' </summary>
        Public Overloads Sub ReceiveSession_GetAllSessionAsync(ByVal PurchaseID As Integer, ByVal userState As Object)
            If (Me.ReceiveSession_GetAllSessionOperationCompleted Is Nothing) Then
                Me.ReceiveSession_GetAllSessionOperationCompleted = AddressOf Me.OnReceiveSession_GetAllSessionOperationCompleted
            End If
            Me.InvokeAsync("ReceiveSession_GetAllSession", New Object() {PurchaseID}, Me.ReceiveSession_GetAllSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveSession_GetAllSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveSession_GetAllSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array is handed over as element 0 of Results. Results itself has one entry
                ' however many sessions the service returned.
                RaiseEvent ReceiveSession_GetAllSessionCompleted(Me, New ReceiveSession_GetAllSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveSession_GetLastSession", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveSession_GetLastSession(ByVal PurchaseID As Integer) As PurchaseItemReceiveSession
            ' This takes the same PurchaseID input as GetAllSession but is a separate operation
            ' with its own action string. It returns one session object rather than an array.
            Dim results() As Object = Me.Invoke("ReceiveSession_GetLastSession", New Object() {PurchaseID})
            ' As with GetSession, Nothing comes back unchanged when the response holds no session.
            ' A purchase with no sessions should be expected to give Nothing here.
            Return CType(results(0),PurchaseItemReceiveSession)
        End Function
        
        Public Overloads Sub ReceiveSession_GetLastSessionAsync(ByVal PurchaseID As Integer)
            Me.ReceiveSession_GetLastSessionAsync(PurchaseID, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveSession_GetLastSessionAsync(ByVal PurchaseID As Integer, ByVal userState As Object)
            If (Me.ReceiveSession_GetLastSessionOperationCompleted Is Nothing) Then
                Me.ReceiveSession_GetLastSessionOperationCompleted = AddressOf Me.OnReceiveSession_GetLastSessionOperationCompleted
            End If
            ' The operation name and the empty-or-single argument array must match the synchronous
            ' GetLastSession exactly, or InvokeAsync cannot find its SOAP description.
            Me.InvokeAsync("ReceiveSession_GetLastSession", New Object() {PurchaseID}, Me.ReceiveSession_GetLastSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveSession_GetLastSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveSession_GetLastSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceiveSession_GetLastSessionCompleted(Me, New ReceiveSession_GetLastSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string, the Invoke name and the method name must all match the service's
        ''' operation name exactly, spelling included. Otherwise the service does not recognize the
        ''' call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/QueueJobForInventoryCalcuationWhenReceivingPOinRB", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QueueJobForInventoryCalcuationWhenReceivingPOinRB() As Boolean
            ' New Object(-1) {} is an empty array, since an upper bound of -1 gives zero elements.
            ' This matches an operation that takes no parameters, so the request carries only the
            ' wrapper element.
            Dim results() As Object = Me.Invoke("QueueJobForInventoryCalcuationWhenReceivingPOinRB", New Object(-1) {})
            ' CType unboxes the deserialized Boolean. The flag is all this operation returns,
            ' unlike the SKUs and WithInfo operations, which return an RBQueuedJobDetails.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The no-argument overload supplies Nothing as userState. It is the only input left, since
        ''' the operation itself takes no parameters.
        ''' </summary>
        Public Overloads Sub QueueJobForInventoryCalcuationWhenReceivingPOinRBAsync()
            Me.QueueJobForInventoryCalcuationWhenReceivingPOinRBAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only userState distinguishes calls of this parameterless operation. Without it, several
        ''' queued requests look identical in the completed handler.
        ''' </summary>
        Public Overloads Sub QueueJobForInventoryCalcuationWhenReceivingPOinRBAsync(ByVal userState As Object)
            If (Me.QueueJobForInventoryCalcuationWhenReceivingPOinRBOperationCompleted Is Nothing) Then
                Me.QueueJobForInventoryCalcuationWhenReceivingPOinRBOperationCompleted = AddressOf Me.OnQueueJobForInventoryCalcuationWhenReceivingPOinRBOperationCompleted
            End If
            ' A fresh empty argument array is built for each call, matching the synchronous
            ' method's zero-parameter request.
            Me.InvokeAsync("QueueJobForInventoryCalcuationWhenReceivingPOinRB", New Object(-1) {}, Me.QueueJobForInventoryCalcuationWhenReceivingPOinRBOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueueJobForInventoryCalcuationWhenReceivingPOinRBOperationCompleted(ByVal arg As Object)
            If (Not (Me.QueueJobForInventoryCalcuationWhenReceivingPOinRBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean flag travels in Results(0). Check Error and Cancelled before using
                ' it, because a failed call carries no meaningful flag.
                RaiseEvent QueueJobForInventoryCalcuationWhenReceivingPOinRBCompleted(Me, New QueueJobForInventoryCalcuationWhenReceivingPOinRBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/QueueJobForInventoryCalcuation", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QueueJobForInventoryCalcuation(ByVal PONumber As Integer) As Integer
            ' PONumber goes out as the only element of the wrapped request, named PONumber as in
            ' the signature.
            Dim results() As Object = Me.Invoke("QueueJobForInventoryCalcuation", New Object() {PONumber})
            ' The Integer is returned exactly as the service sent it. Nothing in this method
            ' interprets or range-checks it.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub QueueJobForInventoryCalcuationAsync(ByVal PONumber As Integer)
            Me.QueueJobForInventoryCalcuationAsync(PONumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState could be the PONumber itself, so the handler knows which order's job was
        ''' queued. This holds as long as the same number is not queued twice while one call is
        ''' still pending.
        ''' </summary>
        Public Overloads Sub QueueJobForInventoryCalcuationAsync(ByVal PONumber As Integer, ByVal userState As Object)
            If (Me.QueueJobForInventoryCalcuationOperationCompleted Is Nothing) Then
                Me.QueueJobForInventoryCalcuationOperationCompleted = AddressOf Me.OnQueueJobForInventoryCalcuationOperationCompleted
            End If
            Me.InvokeAsync("QueueJobForInventoryCalcuation", New Object() {PONumber}, Me.QueueJobForInventoryCalcuationOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueueJobForInventoryCalcuationOperationCompleted(ByVal arg As Object)
            If (Not (Me.QueueJobForInventoryCalcuationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays boxed inside Results until the typed event arguments or
                ' the handler read it.
                RaiseEvent QueueJobForInventoryCalcuationCompleted(Me, New QueueJobForInventoryCalcuationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/QueueJobForInventoryCalculationSKUs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QueueJobForInventoryCalculationSKUs(ByVal SKUs() As String) As RBQueuedJobDetails
            ' SKUs is placed as the only element of the argument array, so the whole string array
            ' goes out as one SOAP parameter. Passing the strings themselves as the Object array
            ' would not match the operation's single parameter.
            Dim results() As Object = Me.Invoke("QueueJobForInventoryCalculationSKUs", New Object() {SKUs})
            ' RBQueuedJobDetails is a class, so CType passes Nothing through if the response
            ' carries no details object.
            Return CType(results(0),RBQueuedJobDetails)
        End Function
        
        Public Overloads Sub QueueJobForInventoryCalculationSKUsAsync(ByVal SKUs() As String)
            Me.QueueJobForInventoryCalculationSKUsAsync(SKUs, Nothing)
        End Sub
        
        ''' <summary>
        ''' SKUs is placed in the argument array as one element, as in the synchronous method. The
        ''' string array is sent as the single SKUs parameter.
        ''' </summary>
        Public Overloads Sub QueueJobForInventoryCalculationSKUsAsync(ByVal SKUs() As String, ByVal userState As Object)
            If (Me.QueueJobForInventoryCalculationSKUsOperationCompleted Is Nothing) Then
                Me.QueueJobForInventoryCalculationSKUsOperationCompleted = AddressOf Me.OnQueueJobForInventoryCalculationSKUsOperationCompleted
            End If
            ' Passing {SKUs} rather than the SKUs array itself keeps the argument count at one.
            ' For example, three SKUs still give an argument array of length 1 whose only element
            ' holds all three strings.
            Me.InvokeAsync("QueueJobForInventoryCalculationSKUs", New Object() {SKUs}, Me.QueueJobForInventoryCalculationSKUsOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueueJobForInventoryCalculationSKUsOperationCompleted(ByVal arg As Object)
            If (Not (Me.QueueJobForInventoryCalculationSKUsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueueJobForInventoryCalculationSKUsCompleted(Me, New QueueJobForInventoryCalculationSKUsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/QueueJobForInventoryCalculationWithInfo", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function QueueJobForInventoryCalculationWithInfo(ByVal PONumber As Integer) As RBQueuedJobDetails
            ' This has the same input as QueueJobForInventoryCalcuation but is a different
            ' operation with its own action. It returns the job details rather than an Integer.
            Dim results() As Object = Me.Invoke("QueueJobForInventoryCalculationWithInfo", New Object() {PONumber})
            ' The cast needs the response to deserialize into RBQueuedJobDetails. A missing
            ' element gives Nothing, which CType passes through.
            Return CType(results(0),RBQueuedJobDetails)
        End Function
        
        Public Overloads Sub QueueJobForInventoryCalculationWithInfoAsync(ByVal PONumber As Integer)
            Me.QueueJobForInventoryCalculationWithInfoAsync(PONumber, Nothing)
        End Sub
        
        Public Overloads Sub QueueJobForInventoryCalculationWithInfoAsync(ByVal PONumber As Integer, ByVal userState As Object)
            If (Me.QueueJobForInventoryCalculationWithInfoOperationCompleted Is Nothing) Then
                Me.QueueJobForInventoryCalculationWithInfoOperationCompleted = AddressOf Me.OnQueueJobForInventoryCalculationWithInfoOperationCompleted
            End If
            ' The single PONumber argument must stay the only array element to match the
            ' synchronous WithInfo method that InvokeAsync looks up by this name.
            Me.InvokeAsync("QueueJobForInventoryCalculationWithInfo", New Object() {PONumber}, Me.QueueJobForInventoryCalculationWithInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnQueueJobForInventoryCalculationWithInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.QueueJobForInventoryCalculationWithInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent QueueJobForInventoryCalculationWithInfoCompleted(Me, New QueueJobForInventoryCalculationWithInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceiveSingle", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceiveSingle(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal QtyReceived As Integer, ByVal WarehouseID As Integer, ByVal BinName As String) As PurchaseItemReceive
            ' The five values must stay in the signature's order, because Invoke maps them to the
            ' operation's parameters by position.
            Dim results() As Object = Me.Invoke("PurchaseItemReceiveSingle", New Object() {PurchaseID, PurchaseItemID, QtyReceived, WarehouseID, BinName})
            ' One PurchaseItemReceive comes back, unlike AddNew2 and AddNew3, which return arrays.
            Return CType(results(0),PurchaseItemReceive)
        End Function
        
        Public Overloads Sub PurchaseItemReceiveSingleAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal QtyReceived As Integer, ByVal WarehouseID As Integer, ByVal BinName As String)
            ' Argument order is kept when forwarding. Calling with (12, 34, 5, 2, "A1") sends
            ' PurchaseID 12, PurchaseItemID 34, QtyReceived 5, WarehouseID 2 and BinName "A1".
            Me.PurchaseItemReceiveSingleAsync(PurchaseID, PurchaseItemID, QtyReceived, WarehouseID, BinName, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItemReceiveSingleAsync(ByVal PurchaseID As Integer, ByVal PurchaseItemID As Integer, ByVal QtyReceived As Integer, ByVal WarehouseID As Integer, ByVal BinName As String, ByVal userState As Object)
            If (Me.PurchaseItemReceiveSingleOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceiveSingleOperationCompleted = AddressOf Me.OnPurchaseItemReceiveSingleOperationCompleted
            End If
            ' Because the Integers are matched by position, swapping QtyReceived and WarehouseID
            ' in this array would compile and send 2 as the quantity and 5 as the warehouse in the
            ' example above.
            Me.InvokeAsync("PurchaseItemReceiveSingle", New Object() {PurchaseID, PurchaseItemID, QtyReceived, WarehouseID, BinName}, Me.PurchaseItemReceiveSingleOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItemReceiveSingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceiveSingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the PurchaseItemReceive in Results(0) only when Error is
                ' Nothing and Cancelled is False.
                RaiseEvent PurchaseItemReceiveSingleCompleted(Me, New PurchaseItemReceiveSingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_AddNew2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_AddNew2(ByVal receive As PurchaseItemReceiveRequest) As PurchaseItemReceive()
            ' AddNew2 and AddNew3 are separate operations on the service even though both take a
            ' PurchaseItemReceiveRequest. Switching a caller from one to the other changes which
            ' server operation runs.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_AddNew2", New Object() {receive})
            ' The receive request yields an array of PurchaseItemReceive objects. A response
            ' without the array element gives Nothing rather than an empty array.
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        Public Overloads Sub PurchaseItemReceive_AddNew2Async(ByVal receive As PurchaseItemReceiveRequest)
            Me.PurchaseItemReceive_AddNew2Async(receive, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array result is delivered only through PurchaseItemReceive_AddNew2Completed. A
        ''' userState lets the handler match each array to the request that produced it.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew2Async(ByVal receive As PurchaseItemReceiveRequest, ByVal userState As Object)
            If (Me.PurchaseItemReceive_AddNew2OperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_AddNew2OperationCompleted = AddressOf Me.OnPurchaseItemReceive_AddNew2OperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_AddNew2", New Object() {receive}, Me.PurchaseItemReceive_AddNew2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItemReceive_AddNew2OperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_AddNew2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the whole PurchaseItemReceive array for this one request.
                RaiseEvent PurchaseItemReceive_AddNew2Completed(Me, New PurchaseItemReceive_AddNew2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_AddNew3", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_AddNew3(ByVal receive As PurchaseItemReceiveRequest) As PurchaseItemReceive()
            ' The name AddNew3 selects its own action string, so the service runs a different
            ' operation from AddNew2 for the same request object.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_AddNew3", New Object() {receive})
            ' The cast to a PurchaseItemReceive array mirrors AddNew2. Callers should handle
            ' Nothing as well as an array with zero elements.
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState, so concurrent calls made through it cannot be
        ''' told apart in the completed handler.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_AddNew3Async(ByVal receive As PurchaseItemReceiveRequest)
            Me.PurchaseItemReceive_AddNew3Async(receive, Nothing)
        End Sub
        
    End Class
    
End Namespace
