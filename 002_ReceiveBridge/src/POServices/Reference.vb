' Client side of a SOAP web service for recording goods received against purchase items and kit
' items. Each operation follows one of three paths. A blocking method passes its arguments to
' Invoke and casts element 0 of the results. An asynchronous overload caches a completion delegate
' and calls InvokeAsync. A private handler turns the base class's InvokeCompletedEventArgs into a
' typed event. ServiceOptions is a SOAP header object made of flags, and the other two classes
' carry data that XmlSerializer maps to and from the message body.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the delete call without blocking and returns at once. The outcome arrives later
        ''' through the PurchaseItemReceive_DeleteCompleted event. userState comes back unchanged in
        ''' the event arguments and is also the key that CancelAsync uses to find this call, so a
        ''' second call with the same userState while the first is still pending raises an error.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_DeleteAsync(ByVal id As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and reused after
            ' that. Without this check a new delegate would be allocated on every call, but the
            ' result would be the same.
            If (Me.PurchaseItemReceive_DeleteOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_DeleteOperationCompleted = AddressOf Me.OnPurchaseItemReceive_DeleteOperationCompleted
            End If
            ' The string must equal the name of a method on this class that carries the SOAP
            ' method attribute, because the base class reads the message layout from that method.
            ' The array elements must be in the order of that method's parameters.
            Me.InvokeAsync("PurchaseItemReceive_Delete", New Object() {id}, Me.PurchaseItemReceive_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this handler when the response, a fault or a cancellation arrives,
        ''' on the synchronization context captured when InvokeAsync started. If no handler is
        ''' attached, the outcome is dropped silently, and that includes any exception.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_DeleteOperationCompleted(ByVal arg As Object)
            ' VB keeps a hidden field named after each event with the suffix Event, and it is
            ' Nothing while no handler is attached, so this test skips building arguments nobody
            ' would read.
            If (Not (Me.PurchaseItemReceive_DeleteCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' only fails if the handler is wired to some other caller.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged, so a subscriber must
                ' check Error and Cancelled before it uses any result taken from Results.
                RaiseEvent PurchaseItemReceive_DeleteCompleted(Me, New PurchaseItemReceive_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP header held in the member named AuthHeaderValue travels with this call. Wrapped
        ''' literal style puts the arguments inside an element named after the operation, with one
        ''' child element per parameter name, so renaming the parameter r changes the XML the
        ''' service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_Update(ByVal r As PurchaseItemReceive) As PurchaseItemReceive
            ' Invoke blocks until the response arrives. A fault returned by the service surfaces
            ' here as a SoapException rather than as a return value.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_Update", New Object() {r})
            ' Element 0 holds the return value; ByRef parameters, if there were any, would follow
            ' it. If the service answered with a different type, the cast throws
            ' InvalidCastException.
            Return CType(results(0),PurchaseItemReceive)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so only one such call without state can be
        ''' pending on this instance at a time.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateAsync(ByVal r As PurchaseItemReceive)
            Me.PurchaseItemReceive_UpdateAsync(r, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same path as the delete overload, except that the whole PurchaseItemReceive object is
        ''' serialized into the request. The object is read at the time of this call, so changing it
        ''' afterwards does not alter a request already sent.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_UpdateAsync(ByVal r As PurchaseItemReceive, ByVal userState As Object)
            If (Me.PurchaseItemReceive_UpdateOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_UpdateOperationCompleted = AddressOf Me.OnPurchaseItemReceive_UpdateOperationCompleted
            End If
            ' The operation name given here selects the SOAP action and request layout from the
            ' attributes on PurchaseItemReceive_Update.
            Me.InvokeAsync("PurchaseItemReceive_Update", New Object() {r}, Me.PurchaseItemReceive_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseItemReceive_UpdateCompleted. Its arguments carry the updated
        ''' PurchaseItemReceive returned by the service inside Results.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments wrap the raw Results array. Element 0 there corresponds to
                ' the value the blocking Update method would have returned.
                RaiseEvent PurchaseItemReceive_UpdateCompleted(Me, New PurchaseItemReceive_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one receive record by key. The parameter is named ID, and with wrapped style it
        ''' is sent as an element named ID, so the letter case of the name matters on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_Get", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_Get(ByVal ID As Integer) As PurchaseItemReceive
            ' The integer is boxed into the argument array and serialized as the ID element.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_Get", New Object() {ID})
            ' The single return value is cast to PurchaseItemReceive. What comes back for a key
            ' that does not exist is decided by the service.
            Return CType(results(0),PurchaseItemReceive)
        End Function
        
        ''' <summary>
        ''' Single-argument form with Nothing as userState, and so subject to the limit of one
        ''' pending call without state.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_GetAsync(ByVal ID As Integer)
            Me.PurchaseItemReceive_GetAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached in PurchaseItemReceive_GetOperationCompleted, and each Get call
        ''' after the first reuses it.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_GetAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_GetOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_GetOperationCompleted = AddressOf Me.OnPurchaseItemReceive_GetOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_Get", New Object() {ID}, Me.PurchaseItemReceive_GetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the Get operation; it follows the same subscriber check and
        ''' forwarding as the other handlers.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_GetCompleted(Me, New PurchaseItemReceive_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns every receive record tied to one purchase item as an array. XmlSerializer builds
        ''' the array from the repeated child elements in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_ListAllByPurchaseItemID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_ListAllByPurchaseItemID(ByVal PurchaseItemID As Integer) As PurchaseItemReceive()
            ' PurchaseItemID is the only argument, sent under its own parameter name.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_ListAllByPurchaseItemID", New Object() {PurchaseItemID})
            ' The cast is to an array type, so the response must deserialize as
            ' PurchaseItemReceive(). Callers should allow for an empty or Nothing array, depending
            ' on what the service sends.
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        ''' <summary>
        ''' Overload that uses Nothing as its state object.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_ListAllByPurchaseItemIDAsync(ByVal PurchaseItemID As Integer)
            Me.PurchaseItemReceive_ListAllByPurchaseItemIDAsync(PurchaseItemID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached the first time this list operation is called asynchronously.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_ListAllByPurchaseItemIDAsync(ByVal PurchaseItemID As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_ListAllByPurchaseItemIDOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_ListAllByPurchaseItemIDOperationCompleted = AddressOf Me.OnPurchaseItemReceive_ListAllByPurchaseItemIDOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_ListAllByPurchaseItemID", New Object() {PurchaseItemID}, Me.PurchaseItemReceive_ListAllByPurchaseItemIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completed event for the purchase-item list. Its arguments expose the array
        ''' that the blocking method would have returned.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_ListAllByPurchaseItemIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_ListAllByPurchaseItemIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_ListAllByPurchaseItemIDCompleted(Me, New PurchaseItemReceive_ListAllByPurchaseItemIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists receive records by receive session. Apart from the parameter and operation name,
        ''' the message shape is the same as for the purchase-item list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_ListAllBySessionID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_ListAllBySessionID(ByVal ReceiveSessionID As Integer) As PurchaseItemReceive()
            ' The single argument is named ReceiveSessionID on the wire.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_ListAllBySessionID", New Object() {ReceiveSessionID})
            ' Element 0 is cast to an array of PurchaseItemReceive.
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        Public Overloads Sub PurchaseItemReceive_ListAllBySessionIDAsync(ByVal ReceiveSessionID As Integer)
            Me.PurchaseItemReceive_ListAllBySessionIDAsync(ReceiveSessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate for this operation and starts the call.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_ListAllBySessionIDAsync(ByVal ReceiveSessionID As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_ListAllBySessionIDOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_ListAllBySessionIDOperationCompleted = AddressOf Me.OnPurchaseItemReceive_ListAllBySessionIDOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_ListAllBySessionID", New Object() {ReceiveSessionID}, Me.PurchaseItemReceive_ListAllBySessionIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips building the event arguments when nothing listens to
        ''' PurchaseItemReceive_ListAllBySessionIDCompleted.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_ListAllBySessionIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_ListAllBySessionIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_ListAllBySessionIDCompleted(Me, New PurchaseItemReceive_ListAllBySessionIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists receive records across a whole purchase, keyed by PurchaseID rather than by a
        ''' single item.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_ListAllByPurchaseID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_ListAllByPurchaseID(ByVal PurchaseID As Integer) As PurchaseItemReceive()
            ' PurchaseID is boxed into the one-element argument array.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_ListAllByPurchaseID", New Object() {PurchaseID})
            Return CType(results(0),PurchaseItemReceive())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_ListAllByPurchaseIDAsync(ByVal PurchaseID As Integer)
            Me.PurchaseItemReceive_ListAllByPurchaseIDAsync(PurchaseID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate set-up as the other list operations, stored in its own field so the
        ''' operations do not share callbacks.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_ListAllByPurchaseIDAsync(ByVal PurchaseID As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_ListAllByPurchaseIDOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_ListAllByPurchaseIDOperationCompleted = AddressOf Me.OnPurchaseItemReceive_ListAllByPurchaseIDOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_ListAllByPurchaseID", New Object() {PurchaseID}, Me.PurchaseItemReceive_ListAllByPurchaseIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completed event for the purchase-wide list.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_ListAllByPurchaseIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_ListAllByPurchaseIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_ListAllByPurchaseIDCompleted(Me, New PurchaseItemReceive_ListAllByPurchaseIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a purchase key and returns one PurchaseItemReceive, not an array. Which record
        ''' counts as the last session is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceive_GetLastSession", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceive_GetLastSession(ByVal PurchaseID As Integer) As PurchaseItemReceive
            ' The service method has the same name as the string given here.
            Dim results() As Object = Me.Invoke("PurchaseItemReceive_GetLastSession", New Object() {PurchaseID})
            ' Element 0 is cast to a single PurchaseItemReceive.
            Return CType(results(0),PurchaseItemReceive)
        End Function
        
        Public Overloads Sub PurchaseItemReceive_GetLastSessionAsync(ByVal PurchaseID As Integer)
            Me.PurchaseItemReceive_GetLastSessionAsync(PurchaseID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetLastSession. Its completion arrives through
        ''' PurchaseItemReceive_GetLastSessionCompleted.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceive_GetLastSessionAsync(ByVal PurchaseID As Integer, ByVal userState As Object)
            If (Me.PurchaseItemReceive_GetLastSessionOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceive_GetLastSessionOperationCompleted = AddressOf Me.OnPurchaseItemReceive_GetLastSessionOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceive_GetLastSession", New Object() {PurchaseID}, Me.PurchaseItemReceive_GetLastSessionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the GetLastSession completion. A missing subscriber means the result is
        ''' discarded.
        ''' </summary>
        Private Sub OnPurchaseItemReceive_GetLastSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceive_GetLastSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceive_GetLastSessionCompleted(Me, New PurchaseItemReceive_GetLastSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a new kit receive record and returns the PurchaseItemKitReceive that the service
        ''' sends back. Callers should use the returned object rather than the one they passed in,
        ''' since it reflects what the service stored.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemKitReceive_AddNew", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemKitReceive_AddNew(ByVal receive As PurchaseItemKitReceive) As PurchaseItemKitReceive
            ' The parameter name receive becomes the child element name inside the wrapped
            ' request.
            Dim results() As Object = Me.Invoke("PurchaseItemKitReceive_AddNew", New Object() {receive})
            ' Element 0 is cast to PurchaseItemKitReceive.
            Return CType(results(0),PurchaseItemKitReceive)
        End Function
        
        Public Overloads Sub PurchaseItemKitReceive_AddNewAsync(ByVal receive As PurchaseItemKitReceive)
            Me.PurchaseItemKitReceive_AddNewAsync(receive, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the kit add without blocking; userState follows the same uniqueness rule as every
        ''' other asynchronous call on this instance.
        ''' </summary>
        Public Overloads Sub PurchaseItemKitReceive_AddNewAsync(ByVal receive As PurchaseItemKitReceive, ByVal userState As Object)
            If (Me.PurchaseItemKitReceive_AddNewOperationCompleted Is Nothing) Then
                Me.PurchaseItemKitReceive_AddNewOperationCompleted = AddressOf Me.OnPurchaseItemKitReceive_AddNewOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemKitReceive_AddNew", New Object() {receive}, Me.PurchaseItemKitReceive_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseItemKitReceive_AddNewCompleted with the returned kit record in Results.
        ''' </summary>
        Private Sub OnPurchaseItemKitReceive_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemKitReceive_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemKitReceive_AddNewCompleted(Me, New PurchaseItemKitReceive_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes a kit receive by key and returns the Boolean that the service reports.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemKitReceive_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemKitReceive_Delete(ByVal id As Integer) As Boolean
            ' id is sent as an element named id, in lower case, unlike the ID parameter of Get.
            Dim results() As Object = Me.Invoke("PurchaseItemKitReceive_Delete", New Object() {id})
            ' CType unboxes the Boolean in element 0. A missing result element would make this
            ' conversion yield False rather than throw, because CType converts Nothing to the
            ' Boolean default.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItemKitReceive_DeleteAsync(ByVal id As Integer)
            Me.PurchaseItemKitReceive_DeleteAsync(id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous kit delete. Its completion arrives through
        ''' PurchaseItemKitReceive_DeleteCompleted.
        ''' </summary>
        Public Overloads Sub PurchaseItemKitReceive_DeleteAsync(ByVal id As Integer, ByVal userState As Object)
            If (Me.PurchaseItemKitReceive_DeleteOperationCompleted Is Nothing) Then
                Me.PurchaseItemKitReceive_DeleteOperationCompleted = AddressOf Me.OnPurchaseItemKitReceive_DeleteOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemKitReceive_Delete", New Object() {id}, Me.PurchaseItemKitReceive_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the kit delete completed event with the Boolean outcome inside Results.
        ''' </summary>
        Private Sub OnPurchaseItemKitReceive_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemKitReceive_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemKitReceive_DeleteCompleted(Me, New PurchaseItemKitReceive_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call whose userState matches the argument. Its
        ''' completed event still fires, with Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the URL's host is localhost, in any letter case, and its port is
        ''' 1024 or above. For example, host localhost on port 8080 gives True, while the same host
        ''' with no port uses port 80 and gives False. A loopback IP address does not match, because
        ''' the host is compared as text.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the String.Empty instance return False before any parsing. Any other
            ' string goes on to the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes this constructor throw UriFormatException, so
            ' callers get an exception rather than False for such input.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' AndAlso checks the port first, so the host comparison is skipped for ports below
            ' 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' A SOAP header object made of option flags plus one text field. XmlRoot with IsNullable False
    ''' means a Nothing header is simply left out rather than sent as a nil element. The service
    ''' decides what each flag does, and this class only carries the values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://api.evnolia.com/", IsNullable:=false)>  _
    Public Class ServiceOptions
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Each private field backs the public property of the same name. XmlSerializer reads and
        ''' writes only the public properties, in the order they are declared, so reordering them
        ''' changes the element order in the header.
        ''' </summary>
        Private alwaysRecalculateWeightField As Boolean
        
        Private calculateWeightIgnoreZeroWeightProductsField As Boolean
        
        Private allowAnyProductShippingMethodsField As Boolean
        
        Private fetchUserDefinedColumnsForProductsField As Boolean
        
        Private fetchUserDefinedColumnsForOrderField As Boolean
        
        Private skipBundleItemQtyUpdatingField As Boolean
        
        Private doNotGetClientUserField As Boolean
        
        Private skipCWAShippingRulesField As Boolean
        
        Private dontIncludePORMAImagesField As Boolean
        
        Private includeClientUserAddressBookField As Boolean
        
        Private saveOrderPackageDimensionsField As Boolean
        
        Private includeClientUserDocumentsField As Boolean
        
        Private includeOrderTargetInfoField As Boolean
        
        Private includeWalmartOrderSpecificDataField As Boolean
        
        Private skipProductMetadataField As Boolean
        
        Private includePODetailsField As Boolean
        
        Private includeShippingSuggestionsField As Boolean
        
        Private useOptimizedProductLoadingField As Boolean
        
        Private createNewProductsField As Boolean
        
        Private splitItemsField As Boolean
        
        Private paymentNotNeededField As Boolean
        
        ''' <summary>
        ''' The only String among the options. It stays Nothing unless it is set, and a Nothing
        ''' value produces no element in the header.
        ''' </summary>
        Private debugInfoField As String
        
        Private doNotDownloadImageDataField As Boolean
        
        Private bulkWipeRelationshipsField As Boolean
        
        Private bulkDeleteShadowsField As Boolean
        
        Private bulkResetOffsetQtyField As Boolean
        
        Private useCacheField As Boolean
        
        Private dontNeedCompanyProfileField As Boolean
        
        ''' <summary>
        ''' Holds the attributes on the header element that match no property, so they survive a
        ''' round trip through this object.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        ''' <summary>
        ''' Boolean properties have no companion Specified flag, so each one is always written. An
        ''' untouched instance therefore sends every flag as false rather than leaving it out.
        ''' </summary>
        Public Property AlwaysRecalculateWeight() As Boolean
            Get
                Return Me.alwaysRecalculateWeightField
            End Get
            Set
                Me.alwaysRecalculateWeightField = value
            End Set
        End Property
        
        Public Property CalculateWeightIgnoreZeroWeightProducts() As Boolean
            Get
                Return Me.calculateWeightIgnoreZeroWeightProductsField
            End Get
            Set
                Me.calculateWeightIgnoreZeroWeightProductsField = value
            End Set
        End Property
        
        Public Property AllowAnyProductShippingMethods() As Boolean
            Get
                Return Me.allowAnyProductShippingMethodsField
            End Get
            Set
                Me.allowAnyProductShippingMethodsField = value
            End Set
        End Property
        
        Public Property FetchUserDefinedColumnsForProducts() As Boolean
            Get
                Return Me.fetchUserDefinedColumnsForProductsField
            End Get
            Set
                Me.fetchUserDefinedColumnsForProductsField = value
            End Set
        End Property
        
        Public Property FetchUserDefinedColumnsForOrder() As Boolean
            Get
                Return Me.fetchUserDefinedColumnsForOrderField
            End Get
            Set
                Me.fetchUserDefinedColumnsForOrderField = value
            End Set
        End Property
        
        Public Property SkipBundleItemQtyUpdating() As Boolean
            Get
                Return Me.skipBundleItemQtyUpdatingField
            End Get
            Set
                Me.skipBundleItemQtyUpdatingField = value
            End Set
        End Property
        
        Public Property DoNotGetClientUser() As Boolean
            Get
                Return Me.doNotGetClientUserField
            End Get
            Set
                Me.doNotGetClientUserField = value
            End Set
        End Property
        
        Public Property SkipCWAShippingRules() As Boolean
            Get
                Return Me.skipCWAShippingRulesField
            End Get
            Set
                Me.skipCWAShippingRulesField = value
            End Set
        End Property
        
        Public Property DontIncludePORMAImages() As Boolean
            Get
                Return Me.dontIncludePORMAImagesField
            End Get
            Set
                Me.dontIncludePORMAImagesField = value
            End Set
        End Property
        
        Public Property IncludeClientUserAddressBook() As Boolean
            Get
                Return Me.includeClientUserAddressBookField
            End Get
            Set
                Me.includeClientUserAddressBookField = value
            End Set
        End Property
        
        Public Property SaveOrderPackageDimensions() As Boolean
            Get
                Return Me.saveOrderPackageDimensionsField
            End Get
            Set
                Me.saveOrderPackageDimensionsField = value
            End Set
        End Property
        
        Public Property IncludeClientUserDocuments() As Boolean
            Get
                Return Me.includeClientUserDocumentsField
            End Get
            Set
                Me.includeClientUserDocumentsField = value
            End Set
        End Property
        
        Public Property IncludeOrderTargetInfo() As Boolean
            Get
                Return Me.includeOrderTargetInfoField
            End Get
            Set
                Me.includeOrderTargetInfoField = value
            End Set
        End Property
        
        Public Property IncludeWalmartOrderSpecificData() As Boolean
            Get
                Return Me.includeWalmartOrderSpecificDataField
            End Get
            Set
                Me.includeWalmartOrderSpecificDataField = value
            End Set
        End Property
        
        Public Property SkipProductMetadata() As Boolean
            Get
                Return Me.skipProductMetadataField
            End Get
            Set
                Me.skipProductMetadataField = value
            End Set
        End Property
        
        Public Property IncludePODetails() As Boolean
            Get
                Return Me.includePODetailsField
            End Get
            Set
                Me.includePODetailsField = value
            End Set
        End Property
        
        Public Property IncludeShippingSuggestions() As Boolean
            Get
                Return Me.includeShippingSuggestionsField
            End Get
            Set
                Me.includeShippingSuggestionsField = value
            End Set
        End Property
        
        Public Property UseOptimizedProductLoading() As Boolean
            Get
                Return Me.useOptimizedProductLoadingField
            End Get
            Set
                Me.useOptimizedProductLoadingField = value
            End Set
        End Property
        
        Public Property CreateNewProducts() As Boolean
            Get
                Return Me.createNewProductsField
            End Get
            Set
                Me.createNewProductsField = value
            End Set
        End Property
        
        Public Property SplitItems() As Boolean
            Get
                Return Me.splitItemsField
            End Get
            Set
                Me.splitItemsField = value
            End Set
        End Property
        
        Public Property PaymentNotNeeded() As Boolean
            Get
                Return Me.paymentNotNeededField
            End Get
            Set
                Me.paymentNotNeededField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any text assigned here is sent as is, with XML escaping done by the serializer.
        ''' </summary>
        Public Property DebugInfo() As String
            Get
                Return Me.debugInfoField
            End Get
            Set
                Me.debugInfoField = value
            End Set
        End Property
        
        Public Property DoNotDownloadImageData() As Boolean
            Get
                Return Me.doNotDownloadImageDataField
            End Get
            Set
                Me.doNotDownloadImageDataField = value
            End Set
        End Property
        
        Public Property BulkWipeRelationships() As Boolean
            Get
                Return Me.bulkWipeRelationshipsField
            End Get
            Set
                Me.bulkWipeRelationshipsField = value
            End Set
        End Property
        
        Public Property BulkDeleteShadows() As Boolean
            Get
                Return Me.bulkDeleteShadowsField
            End Get
            Set
                Me.bulkDeleteShadowsField = value
            End Set
        End Property
        
        Public Property BulkResetOffsetQty() As Boolean
            Get
                Return Me.bulkResetOffsetQtyField
            End Get
            Set
                Me.bulkResetOffsetQtyField = value
            End Set
        End Property
        
        Public Property UseCache() As Boolean
            Get
                Return Me.useCacheField
            End Get
            Set
                Me.useCacheField = value
            End Set
        End Property
        
        Public Property DontNeedCompanyProfile() As Boolean
            Get
                Return Me.dontNeedCompanyProfileField
            End Get
            Set
                Me.dontNeedCompanyProfileField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlAnyAttribute gathers the unknown attributes into this array when reading and writes
        ''' them back out when the header is serialized. It stays Nothing if there were none.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one warehouse bin as a plain data carrier. It has no XmlRoot, so it appears only
    ''' as an element nested in other messages. None of its properties check or compute anything;
    ''' each stores exactly what it is given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class WarehouseBin
        
        ''' <summary>
        ''' Every field backs the property of the same name and holds its type's default until the
        ''' service or the caller fills it.
        ''' </summary>
        Private locationRegionIDField As Integer
        
        ''' <summary>
        ''' Serialized by enum member name. A name from the service that WarehouseBinTypeType does
        ''' not define makes deserialization fail with an InvalidOperationException.
        ''' </summary>
        Private binTypeField As WarehouseBinTypeType
        
        ''' <summary>
        ''' The three dimensions and CubicInches are separate Decimal values. Changing Width, Height
        ''' or Length does not update CubicInches, so code that edits the dimensions must set the
        ''' volume itself.
        ''' </summary>
        Private widthField As Decimal
        
        Private heightField As Decimal
        
        Private lengthField As Decimal
        
        Private cubicInchesField As Decimal
        
        Private sellableField As Boolean
        
        Private totalBinSpaceFilledField As Decimal
        
        ''' <summary>
        ''' Date is not nullable here, so a bin that was never counted reads as Date.MinValue. The
        ''' value is always written to the XML, even when it was never set.
        ''' </summary>
        Private lastCycleCountField As Date
        
        ''' <summary>
        ''' Stored as the service reports it. Nothing in this class increments it or resets it when
        ''' LastCycleCount changes.
        ''' </summary>
        Private numberOfMovementsSinceLastCycleCountField As Integer
        
        Private lastPhysicalDateField As Date
        
        Private lastPhysicalQtyField As Integer
        
        Private locationNotesField As String
        
        Private unitCapacityField As Integer
        
        Private isPrimaryField As Boolean
        
        ''' <summary>
        ''' The second enum on the bin, with the same rule on unknown names as BinType.
        ''' </summary>
        Private locationTypeField As WarehouseBinLocationType
        
        ''' <summary>
        ''' Defaults to 0 when a bin is built locally, and the property does not prevent that.
        ''' </summary>
        Private idField As Integer
        
        Private binNameField As String
        
        Private warehouseIDField As Integer
        
        Private isDisabledField As Boolean
        
        Public Property LocationRegionID() As Integer
            Get
                Return Me.locationRegionIDField
            End Get
            Set
                Me.locationRegionIDField = value
            End Set
        End Property
        
        Public Property BinType() As WarehouseBinTypeType
            Get
                Return Me.binTypeField
            End Get
            Set
                Me.binTypeField = value
            End Set
        End Property
        
        Public Property Width() As Decimal
            Get
                Return Me.widthField
            End Get
            Set
                Me.widthField = value
            End Set
        End Property
        
        Public Property Height() As Decimal
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
            End Set
        End Property
        
        Public Property Length() As Decimal
            Get
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The stored value, not Width times Height times Length. For example, a bin of 10 by 10 by
        ''' 10 can still report a CubicInches of 0 if the field was never filled.
        ''' </summary>
        Public Property CubicInches() As Decimal
            Get
                Return Me.cubicInchesField
            End Get
            Set
                Me.cubicInchesField = value
            End Set
        End Property
        
        Public Property Sellable() As Boolean
            Get
                Return Me.sellableField
            End Get
            Set
                Me.sellableField = value
            End Set
        End Property
        
        Public Property TotalBinSpaceFilled() As Decimal
            Get
                Return Me.totalBinSpaceFilledField
            End Get
            Set
                Me.totalBinSpaceFilledField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads as Date.MinValue when the service supplied no date, so callers can test for that
        ''' value before using it as a real count date.
        ''' </summary>
        Public Property LastCycleCount() As Date
            Get
                Return Me.lastCycleCountField
            End Get
            Set
                Me.lastCycleCountField = value
            End Set
        End Property
        
        Public Property NumberOfMovementsSinceLastCycleCount() As Integer
            Get
                Return Me.numberOfMovementsSinceLastCycleCountField
            End Get
            Set
                Me.numberOfMovementsSinceLastCycleCountField = value
            End Set
        End Property
        
        Public Property LastPhysicalDate() As Date
            Get
                Return Me.lastPhysicalDateField
            End Get
            Set
                Me.lastPhysicalDateField = value
            End Set
        End Property
        
        Public Property LastPhysicalQty() As Integer
            Get
                Return Me.lastPhysicalQtyField
            End Get
            Set
                Me.lastPhysicalQtyField = value
            End Set
        End Property
        
        Public Property LocationNotes() As String
            Get
                Return Me.locationNotesField
            End Get
            Set
                Me.locationNotesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer with no range check, so negative or zero capacities pass through unchanged.
        ''' </summary>
        Public Property UnitCapacity() As Integer
            Get
                Return Me.unitCapacityField
            End Get
            Set
                Me.unitCapacityField = value
            End Set
        End Property
        
        Public Property IsPrimary() As Boolean
            Get
                Return Me.isPrimaryField
            End Get
            Set
                Me.isPrimaryField = value
            End Set
        End Property
        
        Public Property LocationType() As WarehouseBinLocationType
            Get
                Return Me.locationTypeField
            End Get
            Set
                Me.locationTypeField = value
            End Set
        End Property
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property BinName() As String
            Get
                Return Me.binNameField
            End Get
            Set
                Me.binNameField = value
            End Set
        End Property
        
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Boolean. A bin that was never set reads as False, which means it is treated as
        ''' enabled.
        ''' </summary>
        Public Property IsDisabled() As Boolean
            Get
                Return Me.isDisabledField
            End Get
            Set
                Me.isDisabledField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result of a bin relocation call, as three independent values. Success defaults to False,
    ''' NewBinID to 0 and NewBinName to Nothing until the response fills them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseItemReceive_UpdateLocationBin_Result
        
        Private successField As Boolean
        
        ''' <summary>
        ''' Has meaning only alongside Success. A value of 0 combined with Success False is the same
        ''' as a default, unfilled instance.
        ''' </summary>
        Private newBinIDField As Integer
        
        Private newBinNameField As String
        
        ''' <summary>
        ''' Callers should read Success before trusting NewBinID or NewBinName, since the class does
        ''' not tie them together.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property NewBinID() As Integer
            Get
                Return Me.newBinIDField
            End Get
            Set
                Me.newBinIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing value is left out of the XML when the result is serialized.
        ''' </summary>
        Public Property NewBinName() As String
            Get
                Return Me.newBinNameField
            End Get
            Set
                Me.newBinNameField = value
            End Set
        End Property
    End Class
End Namespace
