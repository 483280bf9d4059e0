' Turns remote SOAP operations on purchase notes, received serial numbers and manual product
' serials into client calls, each offered as a blocking function, a pair of asynchronous overloads
' and a private completion handler. A blocking function packs its arguments into an object array
' in parameter order, hands it to the base class Invoke under its own method name, and casts the
' first result element to the declared return type. The asynchronous overloads forward to
' InvokeAsync with a completion delegate that is built once and cached. The base class later calls
' that delegate, and it raises a typed event only when a handler is attached. Header values come
' from whatever the members named in the SoapHeader attributes hold at the moment of the call.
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
        ''' Completion handler for the Add_New2 operation. The base class calls it after the
        ''' asynchronous request ends.
        ''' </summary>
        Private Sub OnPurchaseNote_Add_New2OperationCompleted(ByVal arg As Object)
            ' In Visual Basic the PurchaseNote_Add_New2CompletedEvent field is the event's backing
            ' delegate, and it is Nothing while no handler is attached. In that case the result is
            ' dropped with no cast and no new event args object.
            If (Not (Me.PurchaseNote_Add_New2CompletedEvent) Is Nothing) Then
                ' The parameter is typed Object because the callback is a SendOrPostCallback.
                ' InvokeAsync passes an InvokeCompletedEventArgs here, so the cast succeeds on
                ' that path.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on unchanged. A failed or
                ' cancelled request therefore reaches the handler through Error or Cancelled
                ' instead of as a thrown exception.
                RaiseEvent PurchaseNote_Add_New2Completed(Me, New PurchaseNote_Add_New2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SoapHeader attribute sends the AuthHeaderValue member as a SOAP header with this
        ''' call. With literal use and wrapped style, NoteId goes inside one request element named
        ''' after the operation in the service namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseNote_Delete_ById", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseNote_Delete_ById(ByVal NoteId As Integer) As Boolean
            ' Invoke finds this method's attributes by the name string, so the string has to stay
            ' equal to the method name when either is renamed. Transport errors and SOAP faults
            ' are thrown from this call, so no Boolean is returned in those cases.
            Dim results() As Object = Me.Invoke("PurchaseNote_Delete_ById", New Object() {NoteId})
            ' Element 0 of the results array is the operation's return value. For example, a reply
            ' carrying true makes this function return True.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion handler sees UserState as Nothing and
        ''' cannot tell overlapping delete calls apart by state.
        ''' </summary>
        Public Overloads Sub PurchaseNote_Delete_ByIdAsync(ByVal NoteId As Integer)
            Me.PurchaseNote_Delete_ByIdAsync(NoteId, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseNote_Delete_ByIdAsync(ByVal NoteId As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and cached in this field. Every
            ' later delete call reuses the same instance instead of allocating a new one.
            If (Me.PurchaseNote_Delete_ByIdOperationCompleted Is Nothing) Then
                Me.PurchaseNote_Delete_ByIdOperationCompleted = AddressOf Me.OnPurchaseNote_Delete_ByIdOperationCompleted
            End If
            ' Returns before the reply arrives, so the outcome is only available through the
            ' PurchaseNote_Delete_ByIdCompleted event. The same userState object can be given to
            ' the base class CancelAsync to cancel this call.
            Me.InvokeAsync("PurchaseNote_Delete_ById", New Object() {NoteId}, Me.PurchaseNote_Delete_ByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseNote_Delete_ByIdOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached. An asynchronous delete started with no
            ' listener therefore still runs on the service, but its outcome is discarded.
            If (Not (Me.PurchaseNote_Delete_ByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseNote_Delete_ByIdCompleted(Me, New PurchaseNote_Delete_ByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the whole PurchaseNote as one argument. XmlSerializer writes its public fields and
        ''' properties into the wrapped request element, and the service answers with a single
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Purchase_Notes_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Purchase_Notes_Update(ByVal note As PurchaseNote) As Boolean
            ' The one-element array carries the note object itself, which the serializer walks
            ' member by member.
            Dim results() As Object = Me.Invoke("Purchase_Notes_Update", New Object() {note})
            ' A reply of false comes back as False without an exception; only transport or SOAP
            ' faults throw.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload. It forwards with Nothing as userState, so the Completed handler
        ''' receives no caller state.
        ''' </summary>
        Public Overloads Sub Purchase_Notes_UpdateAsync(ByVal note As PurchaseNote)
            Me.Purchase_Notes_UpdateAsync(note, Nothing)
        End Sub
        
        Public Overloads Sub Purchase_Notes_UpdateAsync(ByVal note As PurchaseNote, ByVal userState As Object)
            ' Lazily builds the update completion delegate once and keeps it for all later update
            ' calls on this proxy instance.
            If (Me.Purchase_Notes_UpdateOperationCompleted Is Nothing) Then
                Me.Purchase_Notes_UpdateOperationCompleted = AddressOf Me.OnPurchase_Notes_UpdateOperationCompleted
            End If
            ' The note is serialized when the request is sent. Changing the same object before the
            ' send happens can change what goes out.
            Me.InvokeAsync("Purchase_Notes_Update", New Object() {note}, Me.Purchase_Notes_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchase_Notes_UpdateOperationCompleted(ByVal arg As Object)
            ' Skips event args creation when no Purchase_Notes_UpdateCompleted handler is
            ' attached.
            If (Not (Me.Purchase_Notes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args wrap the InvokeCompletedEventArgs values, so Results holds
                ' the Boolean reply in element 0 when the call succeeded.
                RaiseEvent Purchase_Notes_UpdateCompleted(Me, New Purchase_Notes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the notes of one purchase order by its integer id. The reply is an array of
        ''' PurchaseNote objects rebuilt by XmlSerializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseNote_GetAll", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseNote_GetAll(ByVal PurchaseOrderId As Integer) As PurchaseNote()
            ' PurchaseOrderId is boxed into the argument array. The wrapped style sends it as a
            ' child element named after the parameter.
            Dim results() As Object = Me.Invoke("PurchaseNote_GetAll", New Object() {PurchaseOrderId})
            ' CType turns a Nothing element into a Nothing array, so a caller may receive Nothing
            ' rather than an empty array.
            Return CType(results(0),PurchaseNote())
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PurchaseNote_GetAllAsync(ByVal PurchaseOrderId As Integer)
            Me.PurchaseNote_GetAllAsync(PurchaseOrderId, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseNote_GetAllAsync(ByVal PurchaseOrderId As Integer, ByVal userState As Object)
            ' Caches the GetAll completion delegate on first use. Later calls skip this
            ' allocation.
            If (Me.PurchaseNote_GetAllOperationCompleted Is Nothing) Then
                Me.PurchaseNote_GetAllOperationCompleted = AddressOf Me.OnPurchaseNote_GetAllOperationCompleted
            End If
            ' The list of notes arrives later through PurchaseNote_GetAllCompleted and is never
            ' returned from this Sub.
            Me.InvokeAsync("PurchaseNote_GetAll", New Object() {PurchaseOrderId}, Me.PurchaseNote_GetAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseNote_GetAllOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a completed GetAll reply is not delivered anywhere.
            If (Not (Me.PurchaseNote_GetAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseNote_GetAllCompleted(Me, New PurchaseNote_GetAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a batch of serial numbers for one product. The request sends a product id
        ''' string and a string array, and the reply is an array of LookedUpSerialNumber entries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_LookUp", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_LookUp(ByVal ProductID As String, ByVal SerialNumbers() As String) As LookedUpSerialNumber()
            ' The serial array stays a single argument rather than being spread. For example,
            ' ProductID "A" with serials {"S1","S2"} becomes the two-element array {"A",
            ' {"S1","S2"}}, matching the two method parameters.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_LookUp", New Object() {ProductID, SerialNumbers})
            ' The element is cast to a LookedUpSerialNumber array; any other type in element 0
            ' makes CType throw InvalidCastException.
            Return CType(results(0),LookedUpSerialNumber())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState; the SerialNumbers array is passed along by
        ''' reference.
        ''' </summary>
        Public Overloads Sub PurchaseItem_SerialNumbersNew_LookUpAsync(ByVal ProductID As String, ByVal SerialNumbers() As String)
            Me.PurchaseItem_SerialNumbersNew_LookUpAsync(ProductID, SerialNumbers, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_LookUpAsync(ByVal ProductID As String, ByVal SerialNumbers() As String, ByVal userState As Object)
            ' Builds the lookup completion delegate once per proxy instance and reuses it on every
            ' later lookup.
            If (Me.PurchaseItem_SerialNumbersNew_LookUpOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_LookUpOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_LookUpOperationCompleted
            End If
            ' The argument array is built in the same order as the blocking form. The base class
            ' maps each element to the matching parameter of the method named by the string.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_LookUp", New Object() {ProductID, SerialNumbers}, Me.PurchaseItem_SerialNumbersNew_LookUpOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_LookUpOperationCompleted(ByVal arg As Object)
            ' Delivers the lookup reply only when PurchaseItem_SerialNumbersNew_LookUpCompleted
            ' has a handler.
            If (Not (Me.PurchaseItem_SerialNumbersNew_LookUpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_LookUpCompleted(Me, New PurchaseItem_SerialNumbersNew_LookUpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the serial records stored for one receive id and one product id. Both values go as
        ''' separate request elements, and the reply is an array of PurchaseItemReceiveSerial.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_Get", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_Get(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String) As PurchaseItemReceiveSerial()
            ' The order PurchaseReceiveID then ProductID must match the parameter list, because
            ' the elements are matched by position.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_Get", New Object() {PurchaseReceiveID, ProductID})
            ' A Nothing element passes through CType as a Nothing array.
            Return CType(results(0),PurchaseItemReceiveSerial())
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_GetAsync(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String)
            ' Forwards with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_GetAsync(PurchaseReceiveID, ProductID, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_GetAsync(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String, ByVal userState As Object)
            If (Me.PurchaseItem_SerialNumbersNew_GetOperationCompleted Is Nothing) Then
                ' Lazily sets the Get completion delegate so repeated Get calls share one
                ' instance.
                Me.PurchaseItem_SerialNumbersNew_GetOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_GetOperationCompleted
            End If
            ' The records arrive through PurchaseItem_SerialNumbersNew_GetCompleted once the reply
            ' is parsed.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_Get", New Object() {PurchaseReceiveID, ProductID}, Me.PurchaseItem_SerialNumbersNew_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_GetOperationCompleted(ByVal arg As Object)
            ' Drops the reply when no handler is attached to the Get completion event.
            If (Not (Me.PurchaseItem_SerialNumbersNew_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_GetCompleted(Me, New PurchaseItem_SerialNumbersNew_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string is split across two lines and joined with the &amp; operator into one
        ''' constant. The joined action ends in the full operation name, which must stay in step
        ''' with the method name and the Invoke string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseRe"& _ 
            "ceive", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceive(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String) As Boolean
            ' Unlike the attribute, this name is one unbroken literal, and it is the name Invoke
            ' uses to find this method. The arguments are the same receive id and product id pair
            ' that the Get operation takes.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceive", New Object() {PurchaseReceiveID, ProductID})
            ' The Boolean reply covers the whole request; it does not report how many records were
            ' removed.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveAsync(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String)
            ' Forwards with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveAsync(PurchaseReceiveID, ProductID, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveAsync(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String, ByVal userState As Object)
            ' Creates the completion delegate for the delete-all operation once and reuses it
            ' afterwards.
            If (Me.PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveOperationCompleted
            End If
            ' Returns at once. The Boolean reply is delivered only through the matching Completed
            ' event.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceive", New Object() {PurchaseReceiveID, ProductID}, Me.PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveOperationCompleted(ByVal arg As Object)
            ' No event args object is built when nobody listens for the delete-all completion.
            If (Not (Me.PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompleted(Me, New PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes one serial, identified by the receive id, the product id and the serial string
        ''' together, sent as three request elements in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_Delete(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String, ByVal SerialNumber As String) As Boolean
            ' Three arguments are boxed in parameter order. Swapping ProductID and SerialNumber
            ' would still compile, since both are strings, but would send the values under the
            ' wrong element names.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_Delete", New Object() {PurchaseReceiveID, ProductID, SerialNumber})
            ' False from the service is returned as False; faults throw instead.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_DeleteAsync(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String, ByVal SerialNumber As String)
            ' Forwards with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_DeleteAsync(PurchaseReceiveID, ProductID, SerialNumber, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_DeleteAsync(ByVal PurchaseReceiveID As Integer, ByVal ProductID As String, ByVal SerialNumber As String, ByVal userState As Object)
            ' Caches the single-delete completion delegate on first use.
            If (Me.PurchaseItem_SerialNumbersNew_DeleteOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_DeleteOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_DeleteOperationCompleted
            End If
            ' The argument array matches the blocking form element for element, so both forms send
            ' identical requests.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_Delete", New Object() {PurchaseReceiveID, ProductID, SerialNumber}, Me.PurchaseItem_SerialNumbersNew_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_DeleteOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the single-delete reply is discarded.
            If (Not (Me.PurchaseItem_SerialNumbersNew_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_DeleteCompleted(Me, New PurchaseItem_SerialNumbersNew_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole array of PurchaseItemReceiveSerial records in one request and gets one
        ''' Boolean for the batch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_DeleteMultiple", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_DeleteMultiple(ByVal list() As PurchaseItemReceiveSerial) As Boolean
            ' The records array is wrapped as the only argument. An array of five records is still
            ' a one-element argument array.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_DeleteMultiple", New Object() {list})
            ' One Boolean covers the whole batch, so a single False does not say which record was
            ' affected.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_DeleteMultipleAsync(ByVal list() As PurchaseItemReceiveSerial)
            ' Forwards with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_DeleteMultipleAsync(list, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_DeleteMultipleAsync(ByVal list() As PurchaseItemReceiveSerial, ByVal userState As Object)
            ' Builds the batch-delete completion delegate once and reuses it for later batch
            ' deletes.
            If (Me.PurchaseItem_SerialNumbersNew_DeleteMultipleOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_DeleteMultipleOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_DeleteMultipleOperationCompleted
            End If
            ' The array is serialized when the request is sent, so changing it before then can
            ' change what goes out.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_DeleteMultiple", New Object() {list}, Me.PurchaseItem_SerialNumbersNew_DeleteMultipleOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_DeleteMultipleOperationCompleted(ByVal arg As Object)
            ' The batch-delete outcome reaches callers only if a handler is attached to the
            ' matching Completed event.
            If (Not (Me.PurchaseItem_SerialNumbersNew_DeleteMultipleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_DeleteMultipleCompleted(Me, New PurchaseItem_SerialNumbersNew_DeleteMultipleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two record arrays in one request, toDelete first and toReAdd second, and receives
        ''' one Boolean for both.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_UpdateMultiple", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_UpdateMultiple(ByVal toDelete() As PurchaseItemReceiveSerial, ByVal toReAdd() As PurchaseItemReceiveSerial) As Boolean
            ' For example, toDelete with 2 records and toReAdd with 3 records become a two-element
            ' argument array holding both arrays. Swapping the two parameters would compile but
            ' exchange their roles on the service.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_UpdateMultiple", New Object() {toDelete, toReAdd})
            ' The single Boolean covers both arrays together; it does not report on each array
            ' separately.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_UpdateMultipleAsync(ByVal toDelete() As PurchaseItemReceiveSerial, ByVal toReAdd() As PurchaseItemReceiveSerial)
            ' Forwards both arrays with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_UpdateMultipleAsync(toDelete, toReAdd, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_UpdateMultipleAsync(ByVal toDelete() As PurchaseItemReceiveSerial, ByVal toReAdd() As PurchaseItemReceiveSerial, ByVal userState As Object)
            If (Me.PurchaseItem_SerialNumbersNew_UpdateMultipleOperationCompleted Is Nothing) Then
                ' Caches the update-multiple completion delegate on first use.
                Me.PurchaseItem_SerialNumbersNew_UpdateMultipleOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_UpdateMultipleOperationCompleted
            End If
            ' The arguments are ordered exactly as in the blocking form, so both forms send the
            ' same two arrays in the same roles.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_UpdateMultiple", New Object() {toDelete, toReAdd}, Me.PurchaseItem_SerialNumbersNew_UpdateMultipleOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_UpdateMultipleOperationCompleted(ByVal arg As Object)
            ' Raises the update-multiple completion event only when a handler is attached.
            If (Not (Me.PurchaseItem_SerialNumbersNew_UpdateMultipleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_UpdateMultipleCompleted(Me, New PurchaseItem_SerialNumbersNew_UpdateMultipleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves one PurchaseItemReceiveSerial record. The whole object is serialized into the
        ''' request, and a Boolean comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_Save", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_Save(ByVal serial As PurchaseItemReceiveSerial) As Boolean
            ' The record is the only argument; its public members define the XML that is sent.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_Save", New Object() {serial})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_SaveAsync(ByVal serial As PurchaseItemReceiveSerial)
            ' Forwards with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_SaveAsync(serial, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_SaveAsync(ByVal serial As PurchaseItemReceiveSerial, ByVal userState As Object)
            ' Creates the single-save completion delegate once per proxy instance.
            If (Me.PurchaseItem_SerialNumbersNew_SaveOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_SaveOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_SaveOperationCompleted
            End If
            ' The Boolean result comes back through PurchaseItem_SerialNumbersNew_SaveCompleted,
            ' not from this Sub.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_Save", New Object() {serial}, Me.PurchaseItem_SerialNumbersNew_SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_SaveOperationCompleted(ByVal arg As Object)
            ' A completed save with no attached handler raises nothing.
            If (Not (Me.PurchaseItem_SerialNumbersNew_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_SaveCompleted(Me, New PurchaseItem_SerialNumbersNew_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves an array of records in one request and returns one Boolean for the whole batch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_SaveMultiple", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_SaveMultiple(ByVal serials() As PurchaseItemReceiveSerial) As Boolean
            ' The array is one argument, so a batch of any size still makes a single round trip.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_SaveMultiple", New Object() {serials})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_SaveMultipleAsync(ByVal serials() As PurchaseItemReceiveSerial)
            ' Forwards with Nothing as userState.
            Me.PurchaseItem_SerialNumbersNew_SaveMultipleAsync(serials, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_SaveMultipleAsync(ByVal serials() As PurchaseItemReceiveSerial, ByVal userState As Object)
            ' Caches the batch-save completion delegate on first use.
            If (Me.PurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted
            End If
            ' Same argument array as the blocking form, sent asynchronously.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_SaveMultiple", New Object() {serials}, Me.PurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted(ByVal arg As Object)
            ' Drops the batch-save reply when no handler is attached.
            If (Not (Me.PurchaseItem_SerialNumbersNew_SaveMultipleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_SerialNumbersNew_SaveMultipleCompleted(Me, New PurchaseItem_SerialNumbersNew_SaveMultipleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends two SOAP headers, the ServiceOptionsValue member as well as
        ''' AuthHeaderValue. Its outcome can therefore depend on the options member's value at call
        ''' time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Product_AddManualSerial_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Product_AddManualSerial_New(ByVal ProductID As String, ByVal SerialsList As String, ByVal disableInventoryCount As Boolean, ByVal BinName As String, ByVal WarehouseID As Integer) As Boolean
            ' Five arguments are boxed in parameter order, and SerialsList is a single string
            ' rather than an array. For example, ("P1", list, False, "BinA", 4) becomes a
            ' five-element array with the Boolean and the integer boxed in place.
            Dim results() As Object = Me.Invoke("Product_AddManualSerial_New", New Object() {ProductID, SerialsList, disableInventoryCount, BinName, WarehouseID})
            ' The Boolean in element 0 is returned; faults throw before this line.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Product_AddManualSerial_NewAsync(ByVal ProductID As String, ByVal SerialsList As String, ByVal disableInventoryCount As Boolean, ByVal BinName As String, ByVal WarehouseID As Integer)
            ' Forwards all five arguments with Nothing as userState.
            Me.Product_AddManualSerial_NewAsync(ProductID, SerialsList, disableInventoryCount, BinName, WarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub Product_AddManualSerial_NewAsync(ByVal ProductID As String, ByVal SerialsList As String, ByVal disableInventoryCount As Boolean, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal userState As Object)
            ' Builds the manual-serial completion delegate once and reuses it for later calls.
            If (Me.Product_AddManualSerial_NewOperationCompleted Is Nothing) Then
                Me.Product_AddManualSerial_NewOperationCompleted = AddressOf Me.OnProduct_AddManualSerial_NewOperationCompleted
            End If
            ' The argument order matches the blocking form, so both forms send identical requests,
            ' and both headers are attached by the same attributes.
            Me.InvokeAsync("Product_AddManualSerial_New", New Object() {ProductID, SerialsList, disableInventoryCount, BinName, WarehouseID}, Me.Product_AddManualSerial_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnProduct_AddManualSerial_NewOperationCompleted(ByVal arg As Object)
            ' Raises the manual-serial completion event only when a handler is attached; otherwise
            ' the reply is discarded.
            If (Not (Me.Product_AddManualSerial_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Product_AddManualSerial_NewCompleted(Me, New Product_AddManualSerial_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
