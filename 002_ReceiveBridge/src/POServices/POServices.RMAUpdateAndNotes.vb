' Wraps remote SOAP operations on RMA records, RMA items and RMA notes as typed calls on a partial
' client class derived from SoapHttpClientProtocol. Most operations appear in three forms. A
' blocking function packs its arguments into an object array, hands it to Invoke under its own
' method name and casts the first result. A short async overload forwards with a Nothing user
' state, and a full async overload lazily creates a cached completion delegate and calls
' InvokeAsync. When a reply arrives, the matching private On…OperationCompleted handler copies the
' framework's InvokeCompletedEventArgs into a typed args object and raises the operation's
' Completed event, but only when a handler is attached; header members named in each SoapHeader
' attribute are read at call time.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs built by the framework once an RMA_GetOrderIDs
        ''' request ends, on the synchronization context that was current when the async call began.
        ''' </summary>
        Private Sub OnRMA_GetOrderIDsOperationCompleted(ByVal arg As Object)
            ' RMA_GetOrderIDsCompletedEvent is the hidden delegate field Visual Basic creates for
            ' the RMA_GetOrderIDsCompleted event; while it is Nothing no one is listening, so the
            ' reply is discarded without building event args.
            If (Not (Me.RMA_GetOrderIDsCompletedEvent) Is Nothing) Then
                ' The cast narrows the Object argument so that its Results, Error, Cancelled and
                ' UserState can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values pass through unchanged; a fault or network failure arrives in
                ' Error instead of being thrown, so handlers need to look at Error before trusting
                ' the result.
                RaiseEvent RMA_GetOrderIDsCompleted(Me, New RMA_GetOrderIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_GetIDs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_GetIDs(ByVal options As RMAGetIDsOptions) As Integer()
            ' Invoke finds the SOAP metadata by this function's name, so the string must stay
            ' equal to it; the call blocks, sends the AuthHeaderValue header with options as the
            ' single wrapped parameter, and throws on a SOAP fault or transport failure.
            Dim results() As Object = Me.Invoke("RMA_GetIDs", New Object() {options})
            ' results(0) holds the deserialized return value; CType on Nothing gives Nothing for
            ' an array type, so callers should handle Nothing as well as an empty array.
            Return CType(results(0),Integer())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_GetIDsAsync(ByVal options As RMAGetIDsOptions)
            ' Passes Nothing as the user state, so completions of overlapping calls made through
            ' this overload cannot be told apart by their UserState.
            Me.RMA_GetIDsAsync(options, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_GetIDsAsync(ByVal options As RMAGetIDsOptions, ByVal userState As Object)
            ' The delegate is built on the first async call and kept in a field, so every later
            ' call reuses the same instance instead of allocating a new one.
            If (Me.RMA_GetIDsOperationCompleted Is Nothing) Then
                Me.RMA_GetIDsOperationCompleted = AddressOf Me.OnRMA_GetIDsOperationCompleted
            End If
            ' InvokeAsync returns at once and takes its metadata from the synchronous RMA_GetIDs
            ' function by name, so that function's attributes also govern this request; userState
            ' is handed back in the completion args and can identify the call to CancelAsync.
            Me.InvokeAsync("RMA_GetIDs", New Object() {options}, Me.RMA_GetIDsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_GetIDsAsync, reached only through the delegate cached in
        ''' RMA_GetIDsOperationCompleted.
        ''' </summary>
        Private Sub OnRMA_GetIDsOperationCompleted(ByVal arg As Object)
            ' When no handler is attached at completion time, the integer array the service
            ' returned is simply dropped.
            If (Not (Me.RMA_GetIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed RMA_GetIDsCompletedEventArgs from the raw Results array and
                ' raises the event with this proxy as sender.
                RaiseEvent RMA_GetIDsCompleted(Me, New RMA_GetIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_GetRMA", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_GetRMA(ByVal RMAId As Integer) As RMAData
            ' RMA_GetRMA and RMA_GetRMAs are the only operations in this file that also send the
            ' ServiceOptionsValue header, so whatever that member holds at call time goes out with
            ' these two requests and no others.
            Dim results() As Object = Me.Invoke("RMA_GetRMA", New Object() {RMAId})
            ' CType to RMAData accepts Nothing, so a reply without a record reaches the caller as
            ' Nothing rather than as an exception.
            Return CType(results(0),RMAData)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_GetRMAAsync(ByVal RMAId As Integer)
            ' Forwards with a Nothing user state, which is allowed even while other calls of this
            ' overload are still pending.
            Me.RMA_GetRMAAsync(RMAId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_GetRMAAsync(ByVal RMAId As Integer, ByVal userState As Object)
            ' Same lazy setup as the other operations; the check keeps one delegate for the life
            ' of the proxy.
            If (Me.RMA_GetRMAOperationCompleted Is Nothing) Then
                Me.RMA_GetRMAOperationCompleted = AddressOf Me.OnRMA_GetRMAOperationCompleted
            End If
            ' The element name RMAId comes from the parameter name under the wrapped style, and
            ' because XML names are case-sensitive it is not interchangeable with the RMAID
            ' spelling used by the notes operations.
            Me.InvokeAsync("RMA_GetRMA", New Object() {RMAId}, Me.RMA_GetRMAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after an RMA_GetRMA async call finishes, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnRMA_GetRMAOperationCompleted(ByVal arg As Object)
            ' Only raises when RMA_GetRMACompleted has subscribers.
            If (Not (Me.RMA_GetRMACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The single RMAData result stays inside the Results array; the typed args object
                ' is responsible for exposing it.
                RaiseEvent RMA_GetRMACompleted(Me, New RMA_GetRMACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_GetRMAs", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_GetRMAs(ByVal IDs() As Integer) As RMAData()
            ' The whole IDs array travels as one wrapped parameter, the sole entry of the object
            ' array; an empty array is not short-circuited here and still produces a round trip.
            Dim results() As Object = Me.Invoke("RMA_GetRMAs", New Object() {IDs})
            ' The code does not compare the length of the returned RMAData array with the number
            ' of requested IDs, so callers should not assume a one-to-one match by position.
            Return CType(results(0),RMAData())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_GetRMAsAsync(ByVal IDs() As Integer)
            ' Short form of the batch fetch with no user state.
            Me.RMA_GetRMAsAsync(IDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_GetRMAsAsync(ByVal IDs() As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use, as the other async overloads do.
            If (Me.RMA_GetRMAsOperationCompleted Is Nothing) Then
                Me.RMA_GetRMAsOperationCompleted = AddressOf Me.OnRMA_GetRMAsOperationCompleted
            End If
            ' Serialization uses the RMA_GetRMAs metadata, so both the ServiceOptionsValue and
            ' AuthHeaderValue headers are sent here too.
            Me.InvokeAsync("RMA_GetRMAs", New Object() {IDs}, Me.RMA_GetRMAsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_GetRMAsAsync.
        ''' </summary>
        Private Sub OnRMA_GetRMAsOperationCompleted(ByVal arg As Object)
            ' Skips the event entirely when no listener is attached.
            If (Not (Me.RMA_GetRMAsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results, error, cancel flag and user token to the typed args
                ' object without inspecting them.
                RaiseEvent RMA_GetRMAsCompleted(Me, New RMA_GetRMAsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_UpdateRMA", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_UpdateRMA(ByVal RMA As RMAData, ByVal UpdateItems As Boolean, ByVal SendEmail As Boolean) As Boolean
            ' Invoke pairs the object array with the method's parameters by position, so the order
            ' RMA, UpdateItems, SendEmail must match the parameter list exactly; only
            ' AuthHeaderValue is sent.
            Dim results() As Object = Me.Invoke("RMA_UpdateRMA", New Object() {RMA, UpdateItems, SendEmail})
            ' CType on Nothing yields False, so a reply carrying no value would look the same as
            ' the service answering False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_UpdateRMAAsync(ByVal RMA As RMAData, ByVal UpdateItems As Boolean, ByVal SendEmail As Boolean)
            ' Forwards all three inputs unchanged with a Nothing user state.
            Me.RMA_UpdateRMAAsync(RMA, UpdateItems, SendEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_UpdateRMAAsync(ByVal RMA As RMAData, ByVal UpdateItems As Boolean, ByVal SendEmail As Boolean, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for this operation.
            If (Me.RMA_UpdateRMAOperationCompleted Is Nothing) Then
                Me.RMA_UpdateRMAOperationCompleted = AddressOf Me.OnRMA_UpdateRMAOperationCompleted
            End If
            ' The three values go in the same positional order as in the synchronous call.
            Me.InvokeAsync("RMA_UpdateRMA", New Object() {RMA, UpdateItems, SendEmail}, Me.RMA_UpdateRMAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_UpdateRMAAsync.
        ''' </summary>
        Private Sub OnRMA_UpdateRMAOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is subscribed to RMA_UpdateRMACompleted.
            If (Not (Me.RMA_UpdateRMACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome stays inside Results; a failed call leaves it unset and
                ' reports the problem through Error.
                RaiseEvent RMA_UpdateRMACompleted(Me, New RMA_UpdateRMACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_UpdateRMAEx", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_UpdateRMAEx(ByVal RMA As RMAData, ByVal UpdateItems As Boolean, ByVal SendEmail As Boolean, ByVal InitiateInvRecalcNow As Boolean) As Boolean
            ' Same call as RMA_UpdateRMA with InitiateInvRecalcNow appended; for example, (rma,
            ' True, False, True) goes out as UpdateItems True, SendEmail False and
            ' InitiateInvRecalcNow True.
            Dim results() As Object = Me.Invoke("RMA_UpdateRMAEx", New Object() {RMA, UpdateItems, SendEmail, InitiateInvRecalcNow})
            ' As with the other Boolean returns, a Nothing result would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_UpdateRMAExAsync(ByVal RMA As RMAData, ByVal UpdateItems As Boolean, ByVal SendEmail As Boolean, ByVal InitiateInvRecalcNow As Boolean)
            ' Forwards the four values with no user state.
            Me.RMA_UpdateRMAExAsync(RMA, UpdateItems, SendEmail, InitiateInvRecalcNow, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_UpdateRMAExAsync(ByVal RMA As RMAData, ByVal UpdateItems As Boolean, ByVal SendEmail As Boolean, ByVal InitiateInvRecalcNow As Boolean, ByVal userState As Object)
            ' First call creates the delegate; later calls reuse it.
            If (Me.RMA_UpdateRMAExOperationCompleted Is Nothing) Then
                Me.RMA_UpdateRMAExOperationCompleted = AddressOf Me.OnRMA_UpdateRMAExOperationCompleted
            End If
            ' Keeps the same four-value order as the synchronous function; inserting a value
            ' anywhere but the end would shift every later argument.
            Me.InvokeAsync("RMA_UpdateRMAEx", New Object() {RMA, UpdateItems, SendEmail, InitiateInvRecalcNow}, Me.RMA_UpdateRMAExOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_UpdateRMAExAsync.
        ''' </summary>
        Private Sub OnRMA_UpdateRMAExOperationCompleted(ByVal arg As Object)
            ' Only builds event args when a listener exists.
            If (Not (Me.RMA_UpdateRMAExCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RMA_UpdateRMAExCompleted with this proxy as sender.
                RaiseEvent RMA_UpdateRMAExCompleted(Me, New RMA_UpdateRMAExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_UpdateRMAItem", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_UpdateRMAItem(ByVal i As RMAItem) As Boolean
            ' Under the wrapped style the parameter name i becomes the request element name, so
            ' renaming the parameter changes the XML the service receives.
            Dim results() As Object = Me.Invoke("RMA_UpdateRMAItem", New Object() {i})
            ' The Boolean cast follows the same rule as the other update calls, with Nothing
            ' reading as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_UpdateRMAItemAsync(ByVal i As RMAItem)
            ' Short overload that supplies a Nothing user state.
            Me.RMA_UpdateRMAItemAsync(i, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_UpdateRMAItemAsync(ByVal i As RMAItem, ByVal userState As Object)
            ' Creates the completion delegate only once.
            If (Me.RMA_UpdateRMAItemOperationCompleted Is Nothing) Then
                Me.RMA_UpdateRMAItemOperationCompleted = AddressOf Me.OnRMA_UpdateRMAItemOperationCompleted
            End If
            ' The item is sent as the single wrapped parameter with the AuthHeaderValue header.
            Me.InvokeAsync("RMA_UpdateRMAItem", New Object() {i}, Me.RMA_UpdateRMAItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_UpdateRMAItemAsync.
        ''' </summary>
        Private Sub OnRMA_UpdateRMAItemOperationCompleted(ByVal arg As Object)
            ' Returns quietly when RMA_UpdateRMAItemCompleted has no subscribers.
            If (Not (Me.RMA_UpdateRMAItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in the typed args for this operation.
                RaiseEvent RMA_UpdateRMAItemCompleted(Me, New RMA_UpdateRMAItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_GetNotes", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_GetNotes(ByVal RMAID As Integer) As RMANote()
            ' Returns the notes as a plain RMANote array, while RMA_GetNotes_New takes the same
            ' RMAID input but returns an RMAGetNotes_Response object.
            Dim results() As Object = Me.Invoke("RMA_GetNotes", New Object() {RMAID})
            ' An empty reply may arrive as Nothing rather than as a zero-length array.
            Return CType(results(0),RMANote())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_GetNotesAsync(ByVal RMAID As Integer)
            ' Forwards RMAID with a Nothing user state.
            Me.RMA_GetNotesAsync(RMAID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_GetNotesAsync(ByVal RMAID As Integer, ByVal userState As Object)
            ' Lazily creates the delegate shared by all RMA_GetNotes async calls.
            If (Me.RMA_GetNotesOperationCompleted Is Nothing) Then
                Me.RMA_GetNotesOperationCompleted = AddressOf Me.OnRMA_GetNotesOperationCompleted
            End If
            ' Sends RMAID under the element name RMAID, matching the synchronous function's
            ' parameter.
            Me.InvokeAsync("RMA_GetNotes", New Object() {RMAID}, Me.RMA_GetNotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_GetNotesAsync.
        ''' </summary>
        Private Sub OnRMA_GetNotesOperationCompleted(ByVal arg As Object)
            ' Without a handler the fetched notes are discarded.
            If (Not (Me.RMA_GetNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the result array and status through to the typed event args.
                RaiseEvent RMA_GetNotesCompleted(Me, New RMA_GetNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_GetNotes_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_GetNotes_New(ByVal RMAID As Integer) As RMAGetNotes_Response
            ' The reply is deserialized into the RMAGetNotes_Response type instead of an RMANote
            ' array, so callers of the two note readers cannot share result-handling code
            ' directly.
            Dim results() As Object = Me.Invoke("RMA_GetNotes_New", New Object() {RMAID})
            ' CType accepts Nothing here, so a missing response object reaches the caller as
            ' Nothing.
            Return CType(results(0),RMAGetNotes_Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_GetNotes_NewAsync(ByVal RMAID As Integer)
            ' Short form with no user state.
            Me.RMA_GetNotes_NewAsync(RMAID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_GetNotes_NewAsync(ByVal RMAID As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.RMA_GetNotes_NewOperationCompleted Is Nothing) Then
                Me.RMA_GetNotes_NewOperationCompleted = AddressOf Me.OnRMA_GetNotes_NewOperationCompleted
            End If
            ' Metadata, including the AuthHeaderValue header, comes from the RMA_GetNotes_New
            ' function.
            Me.InvokeAsync("RMA_GetNotes_New", New Object() {RMAID}, Me.RMA_GetNotes_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_GetNotes_NewAsync.
        ''' </summary>
        Private Sub OnRMA_GetNotes_NewOperationCompleted(ByVal arg As Object)
            ' Skips the work when no listener is attached.
            If (Not (Me.RMA_GetNotes_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RMA_GetNotes_NewCompleted with the copied completion data.
                RaiseEvent RMA_GetNotes_NewCompleted(Me, New RMA_GetNotes_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_Notes_Create", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_Notes_Create(ByVal note As RMANote) As Boolean
            ' Sends a complete RMANote object as one wrapped parameter and reads back only a
            ' Boolean.
            Dim results() As Object = Me.Invoke("RMA_Notes_Create", New Object() {note})
            ' A Nothing result would convert to False here as well.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_Notes_CreateAsync(ByVal note As RMANote)
            ' Forwards the note with a Nothing user state.
            Me.RMA_Notes_CreateAsync(note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_Notes_CreateAsync(ByVal note As RMANote, ByVal userState As Object)
            ' One delegate per proxy, created on the first async call.
            If (Me.RMA_Notes_CreateOperationCompleted Is Nothing) Then
                Me.RMA_Notes_CreateOperationCompleted = AddressOf Me.OnRMA_Notes_CreateOperationCompleted
            End If
            ' Queues the request and returns without waiting for the service.
            Me.InvokeAsync("RMA_Notes_Create", New Object() {note}, Me.RMA_Notes_CreateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_Notes_CreateAsync.
        ''' </summary>
        Private Sub OnRMA_Notes_CreateOperationCompleted(ByVal arg As Object)
            ' Only proceeds when RMA_Notes_CreateCompleted has handlers.
            If (Not (Me.RMA_Notes_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the completion data into the typed args and raises the event.
                RaiseEvent RMA_Notes_CreateCompleted(Me, New RMA_Notes_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_AddNote", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_AddNote(ByVal RMAID As Integer, ByVal Note As String, ByVal Color As String) As Integer
            ' Takes the note as separate text and colour strings rather than an RMANote; the
            ' values are positional, so swapping Note and Color would send the text as the colour
            ' without any error.
            Dim results() As Object = Me.Invoke("RMA_AddNote", New Object() {RMAID, Note, Color})
            ' The Integer is whatever the service returns; CType on Nothing would give 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNoteAsync(ByVal RMAID As Integer, ByVal Note As String, ByVal Color As String)
            ' Forwards all three inputs with no user state.
            Me.RMA_AddNoteAsync(RMAID, Note, Color, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNoteAsync(ByVal RMAID As Integer, ByVal Note As String, ByVal Color As String, ByVal userState As Object)
            ' Creates the shared completion delegate only once.
            If (Me.RMA_AddNoteOperationCompleted Is Nothing) Then
                Me.RMA_AddNoteOperationCompleted = AddressOf Me.OnRMA_AddNoteOperationCompleted
            End If
            ' Same positional order RMAID, Note, Color as the synchronous call.
            Me.InvokeAsync("RMA_AddNote", New Object() {RMAID, Note, Color}, Me.RMA_AddNoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_AddNoteAsync.
        ''' </summary>
        Private Sub OnRMA_AddNoteOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the returned Integer is dropped.
            If (Not (Me.RMA_AddNoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RMA_AddNoteCompleted with this proxy as sender.
                RaiseEvent RMA_AddNoteCompleted(Me, New RMA_AddNoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_AddNote_Return", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_AddNote_Return(ByVal RMAID As Integer, ByVal Note As String, ByVal Color As String) As RMANote
            ' Same three inputs as RMA_AddNote, but the reply is deserialized as an RMANote
            ' instead of an Integer.
            Dim results() As Object = Me.Invoke("RMA_AddNote_Return", New Object() {RMAID, Note, Color})
            ' A missing note in the reply comes back as Nothing.
            Return CType(results(0),RMANote)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNote_ReturnAsync(ByVal RMAID As Integer, ByVal Note As String, ByVal Color As String)
            ' Short overload with a Nothing user state.
            Me.RMA_AddNote_ReturnAsync(RMAID, Note, Color, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNote_ReturnAsync(ByVal RMAID As Integer, ByVal Note As String, ByVal Color As String, ByVal userState As Object)
            ' Lazily caches the delegate for this operation.
            If (Me.RMA_AddNote_ReturnOperationCompleted Is Nothing) Then
                Me.RMA_AddNote_ReturnOperationCompleted = AddressOf Me.OnRMA_AddNote_ReturnOperationCompleted
            End If
            ' Uses the RMA_AddNote_Return metadata, so only the AuthHeaderValue header is
            ' attached.
            Me.InvokeAsync("RMA_AddNote_Return", New Object() {RMAID, Note, Color}, Me.RMA_AddNote_ReturnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_AddNote_ReturnAsync.
        ''' </summary>
        Private Sub OnRMA_AddNote_ReturnOperationCompleted(ByVal arg As Object)
            ' Returns without raising when nobody is subscribed.
            If (Not (Me.RMA_AddNote_ReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the RMANote result, inside Results, to the typed args.
                RaiseEvent RMA_AddNote_ReturnCompleted(Me, New RMA_AddNote_ReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_AddNote_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_AddNote_New(ByVal note As RMANote) As Integer
            ' RMA_AddNote_New and RMA_AddNote_New2 both send one RMANote; they differ only in
            ' whether the reply is read as an Integer or as an RMANote.
            Dim results() As Object = Me.Invoke("RMA_AddNote_New", New Object() {note})
            ' CType on Nothing would produce 0 for this Integer return.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNote_NewAsync(ByVal note As RMANote)
            ' Forwards the note with no user state.
            Me.RMA_AddNote_NewAsync(note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNote_NewAsync(ByVal note As RMANote, ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.RMA_AddNote_NewOperationCompleted Is Nothing) Then
                Me.RMA_AddNote_NewOperationCompleted = AddressOf Me.OnRMA_AddNote_NewOperationCompleted
            End If
            ' The note travels as the only wrapped parameter.
            Me.InvokeAsync("RMA_AddNote_New", New Object() {note}, Me.RMA_AddNote_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_AddNote_NewAsync.
        ''' </summary>
        Private Sub OnRMA_AddNote_NewOperationCompleted(ByVal arg As Object)
            ' Skips building args when no handler is attached.
            If (Not (Me.RMA_AddNote_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RMA_AddNote_NewCompleted with the raw completion values.
                RaiseEvent RMA_AddNote_NewCompleted(Me, New RMA_AddNote_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_AddNote_New2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_AddNote_New2(ByVal note As RMANote) As RMANote
            ' Reads the reply as an RMANote object rather than the Integer returned by
            ' RMA_AddNote_New.
            Dim results() As Object = Me.Invoke("RMA_AddNote_New2", New Object() {note})
            ' A reply without a note reaches the caller as Nothing.
            Return CType(results(0),RMANote)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNote_New2Async(ByVal note As RMANote)
            ' Short form with a Nothing user state.
            Me.RMA_AddNote_New2Async(note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_AddNote_New2Async(ByVal note As RMANote, ByVal userState As Object)
            ' One cached delegate serves every call of this operation.
            If (Me.RMA_AddNote_New2OperationCompleted Is Nothing) Then
                Me.RMA_AddNote_New2OperationCompleted = AddressOf Me.OnRMA_AddNote_New2OperationCompleted
            End If
            ' Request metadata is taken from RMA_AddNote_New2 by name.
            Me.InvokeAsync("RMA_AddNote_New2", New Object() {note}, Me.RMA_AddNote_New2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_AddNote_New2Async.
        ''' </summary>
        Private Sub OnRMA_AddNote_New2OperationCompleted(ByVal arg As Object)
            ' Nothing happens when no listener exists.
            If (Not (Me.RMA_AddNote_New2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the result and status into the typed args.
                RaiseEvent RMA_AddNote_New2Completed(Me, New RMA_AddNote_New2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_Notes_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_Notes_Delete(ByVal note As RMANote) As Boolean
            ' Sends the whole RMANote, while RMA_Notes_Delete_ById sends only an Integer NoteId.
            Dim results() As Object = Me.Invoke("RMA_Notes_Delete", New Object() {note})
            ' A Nothing result would read as False, the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_Notes_DeleteAsync(ByVal note As RMANote)
            ' Forwards the note with no user state.
            Me.RMA_Notes_DeleteAsync(note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_Notes_DeleteAsync(ByVal note As RMANote, ByVal userState As Object)
            ' Lazily creates the delegate for delete completions.
            If (Me.RMA_Notes_DeleteOperationCompleted Is Nothing) Then
                Me.RMA_Notes_DeleteOperationCompleted = AddressOf Me.OnRMA_Notes_DeleteOperationCompleted
            End If
            ' Queues the delete request and returns immediately.
            Me.InvokeAsync("RMA_Notes_Delete", New Object() {note}, Me.RMA_Notes_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_Notes_DeleteAsync.
        ''' </summary>
        Private Sub OnRMA_Notes_DeleteOperationCompleted(ByVal arg As Object)
            ' Only raises when RMA_Notes_DeleteCompleted has handlers.
            If (Not (Me.RMA_Notes_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the Boolean result and status through unchanged.
                RaiseEvent RMA_Notes_DeleteCompleted(Me, New RMA_Notes_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_Notes_Delete_ById", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_Notes_Delete_ById(ByVal NoteId As Integer) As Boolean
            ' Sends NoteId under that element name; only the AuthHeaderValue header is attached.
            Dim results() As Object = Me.Invoke("RMA_Notes_Delete_ById", New Object() {NoteId})
            ' As with the other Boolean calls, Nothing would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RMA_Notes_Delete_ByIdAsync(ByVal NoteId As Integer)
            ' Short overload that passes Nothing as the user state.
            Me.RMA_Notes_Delete_ByIdAsync(NoteId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RMA_Notes_Delete_ByIdAsync(ByVal NoteId As Integer, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it.
            If (Me.RMA_Notes_Delete_ByIdOperationCompleted Is Nothing) Then
                Me.RMA_Notes_Delete_ByIdOperationCompleted = AddressOf Me.OnRMA_Notes_Delete_ByIdOperationCompleted
            End If
            ' Serialization follows the RMA_Notes_Delete_ById metadata, looked up by name.
            Me.InvokeAsync("RMA_Notes_Delete_ById", New Object() {NoteId}, Me.RMA_Notes_Delete_ByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion target for RMA_Notes_Delete_ByIdAsync.
        ''' </summary>
        Private Sub OnRMA_Notes_Delete_ByIdOperationCompleted(ByVal arg As Object)
            ' Returns quietly when RMA_Notes_Delete_ByIdCompleted has no subscribers.
            If (Not (Me.RMA_Notes_Delete_ByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with this proxy as sender and the copied completion data.
                RaiseEvent RMA_Notes_Delete_ByIdCompleted(Me, New RMA_Notes_Delete_ByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
