' Calls remote SOAP operations for RMA notes, note tags and tag subtypes, user e-mail and name
' lookups, a serial-scan setting, and receive locks keyed by POId, all through the
' SoapHttpClientProtocol base class. Each operation has a blocking method and a pair of Async
' overloads. The blocking method hands its arguments to Invoke and casts the first returned
' element to the declared type. The Async overloads start the same call with InvokeAsync and
' report back through a private completion handler that raises a matching event. Each completion
' delegate is created on first use and kept in a member of the class. The AuthHeaderValue member,
' plus ServiceOptionsValue for the serial-scan and lock operations, is read at call time, so it
' must hold the intended header before any call.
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
        ''' The SoapHeader attribute sends the value of the AuthHeaderValue member as a SOAP header
        ''' on this request. The SoapDocumentMethod attribute supplies the SOAPAction value and,
        ''' through Literal use and Wrapped style, nests the arguments inside one element named
        ''' after the operation in the given request namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_Notes_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_Notes_Update(ByVal note As RMANote) As Boolean
            ' Invoke looks the operation up by this exact name on the client type and serializes
            ' the array in declared parameter order, so the string and the array must follow the
            ' method signature if either changes. It blocks until the reply arrives and throws a
            ' SoapException when the server returns a fault.
            Dim results() As Object = Me.Invoke("RMA_Notes_Update", New Object() {note})
            ' The first element of the results array holds the reply value; with Option Strict
            ' Off, CType turns a Nothing there into False instead of throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so completion handlers cannot tell this call from
        ''' other pending calls by their state.
        ''' </summary>
        Public Overloads Sub RMA_Notes_UpdateAsync(ByVal note As RMANote)
            Me.RMA_Notes_UpdateAsync(note, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking; userState comes back unchanged in the completion
        ''' arguments and is the key CancelAsync takes to cancel this particular call.
        ''' </summary>
        Public Overloads Sub RMA_Notes_UpdateAsync(ByVal note As RMANote, ByVal userState As Object)
            ' The SendOrPostCallback is built only when the member is still Nothing and is then
            ' reused by every later call to this operation.
            If (Me.RMA_Notes_UpdateOperationCompleted Is Nothing) Then
                Me.RMA_Notes_UpdateOperationCompleted = AddressOf Me.OnRMA_Notes_UpdateOperationCompleted
            End If
            ' InvokeAsync raises the callback through the synchronization context captured when
            ' the call starts, so in a UI application the handler below runs on the thread that
            ' began the call.
            Me.InvokeAsync("RMA_Notes_Update", New Object() {note}, Me.RMA_Notes_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished asynchronous call, whether it succeeded, failed or was cancelled;
        ''' arg is the InvokeCompletedEventArgs built by the base class.
        ''' </summary>
        Private Sub OnRMA_Notes_UpdateOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing when no handler is attached, and then
            ' the outcome, including any error, is dropped without notice.
            If (Not (Me.RMA_Notes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into this operation's own
                ' argument type so handlers get a result typed for RMA_Notes_Update.
                RaiseEvent RMA_Notes_UpdateCompleted(Me, New RMA_Notes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as RMA_Notes_Update, one RMANote in and a Boolean out, but with its
        ''' own operation name and SOAPAction, so the server dispatches the two separately.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_Notes_Update_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_Notes_Update_New(ByVal note As RMANote) As Boolean
            ' The RMANote is written with XmlSerializer, so only its public read/write fields and
            ' properties reach the server.
            Dim results() As Object = Me.Invoke("RMA_Notes_Update_New", New Object() {note})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RMA_Notes_Update_NewAsync(ByVal note As RMANote)
            Me.RMA_Notes_Update_NewAsync(note, Nothing)
        End Sub
        
        Public Overloads Sub RMA_Notes_Update_NewAsync(ByVal note As RMANote, ByVal userState As Object)
            ' Kept in its own member, apart from the RMA_Notes_Update delegate, so each
            ' operation's completion raises only its own event.
            If (Me.RMA_Notes_Update_NewOperationCompleted Is Nothing) Then
                Me.RMA_Notes_Update_NewOperationCompleted = AddressOf Me.OnRMA_Notes_Update_NewOperationCompleted
            End If
            Me.InvokeAsync("RMA_Notes_Update_New", New Object() {note}, Me.RMA_Notes_Update_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_Notes_Update_NewOperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed to RMA_Notes_Update_NewCompleted, an asynchronous call
            ' still runs on the server, but its reply is discarded here.
            If (Not (Me.RMA_Notes_Update_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_Notes_Update_NewCompleted(Me, New RMA_Notes_Update_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the two calls above, this one sends the id, text and color as three separate
        ''' elements rather than an RMANote, and gets an RMANote back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_Notes_Update_ById", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_Notes_Update_ById(ByVal NoteId As Integer, ByVal NoteText As String, ByVal Color As String) As RMANote
            ' For example, NoteId 42 builds the array {42, NoteText, Color}; Invoke matches
            ' entries to parameters by position, so reordering the array would send the text under
            ' the NoteId element.
            Dim results() As Object = Me.Invoke("RMA_Notes_Update_ById", New Object() {NoteId, NoteText, Color})
            ' Here CType is a reference conversion: a Nothing first element stays Nothing, so
            ' callers must check the returned note before using it.
            Return CType(results(0),RMANote)
        End Function
        
        Public Overloads Sub RMA_Notes_Update_ByIdAsync(ByVal NoteId As Integer, ByVal NoteText As String, ByVal Color As String)
            ' Forwards all three arguments unchanged and adds Nothing as the state.
            Me.RMA_Notes_Update_ByIdAsync(NoteId, NoteText, Color, Nothing)
        End Sub
        
        Public Overloads Sub RMA_Notes_Update_ByIdAsync(ByVal NoteId As Integer, ByVal NoteText As String, ByVal Color As String, ByVal userState As Object)
            If (Me.RMA_Notes_Update_ByIdOperationCompleted Is Nothing) Then
                Me.RMA_Notes_Update_ByIdOperationCompleted = AddressOf Me.OnRMA_Notes_Update_ByIdOperationCompleted
            End If
            ' The state is passed to InvokeAsync apart from the argument array and is never sent
            ' to the server.
            Me.InvokeAsync("RMA_Notes_Update_ById", New Object() {NoteId, NoteText, Color}, Me.RMA_Notes_Update_ByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_Notes_Update_ByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMA_Notes_Update_ByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the RMANote reply from the typed argument object built from
                ' invokeArgs.Results.
                RaiseEvent RMA_Notes_Update_ByIdCompleted(Me, New RMA_Notes_Update_ByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One integer NoteId goes out and an Integer comes back; the method passes the server's
        ''' number through unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_ArchiveNote", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_ArchiveNote(ByVal NoteId As Integer) As Integer
            Dim results() As Object = Me.Invoke("RMA_ArchiveNote", New Object() {NoteId})
            ' A Nothing first element would become 0 through CType, which cannot be told apart
            ' from a reply of 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub RMA_ArchiveNoteAsync(ByVal NoteId As Integer)
            ' Forwards NoteId with Nothing as the state.
            Me.RMA_ArchiveNoteAsync(NoteId, Nothing)
        End Sub
        
        Public Overloads Sub RMA_ArchiveNoteAsync(ByVal NoteId As Integer, ByVal userState As Object)
            If (Me.RMA_ArchiveNoteOperationCompleted Is Nothing) Then
                ' As with every operation here, the cached delegate points at this operation's own
                ' handler, so completions never cross between operations.
                Me.RMA_ArchiveNoteOperationCompleted = AddressOf Me.OnRMA_ArchiveNoteOperationCompleted
            End If
            Me.InvokeAsync("RMA_ArchiveNote", New Object() {NoteId}, Me.RMA_ArchiveNoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_ArchiveNoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMA_ArchiveNoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMA_ArchiveNoteCompleted(Me, New RMA_ArchiveNoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes NoteArchiveId, a different parameter from the NoteId sent to RMA_ArchiveNote, and
        ''' returns an RMANote.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMA_UnArchiveNote", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMA_UnArchiveNote(ByVal NoteArchiveId As Integer) As RMANote
            Dim results() As Object = Me.Invoke("RMA_UnArchiveNote", New Object() {NoteArchiveId})
            ' A Nothing reply stays Nothing after the cast, so the note must be checked before
            ' use.
            Return CType(results(0),RMANote)
        End Function
        
        Public Overloads Sub RMA_UnArchiveNoteAsync(ByVal NoteArchiveId As Integer)
            Me.RMA_UnArchiveNoteAsync(NoteArchiveId, Nothing)
        End Sub
        
        Public Overloads Sub RMA_UnArchiveNoteAsync(ByVal NoteArchiveId As Integer, ByVal userState As Object)
            ' Creating the delegate on first use means an instance that never calls this overload
            ' never allocates it.
            If (Me.RMA_UnArchiveNoteOperationCompleted Is Nothing) Then
                Me.RMA_UnArchiveNoteOperationCompleted = AddressOf Me.OnRMA_UnArchiveNoteOperationCompleted
            End If
            Me.InvokeAsync("RMA_UnArchiveNote", New Object() {NoteArchiveId}, Me.RMA_UnArchiveNoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMA_UnArchiveNoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMA_UnArchiveNoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is set when the call was stopped through CancelAsync with the same
                ' userState given to the overload above.
                RaiseEvent RMA_UnArchiveNoteCompleted(Me, New RMA_UnArchiveNoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A whole NoteTagSubType object goes out and an Integer comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMANoteTagSubType_Create", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMANoteTagSubType_Create(ByVal subType As NoteTagSubType) As Integer
            ' The subType object is serialized by XmlSerializer in the same way as the RMANote
            ' arguments above.
            Dim results() As Object = Me.Invoke("RMANoteTagSubType_Create", New Object() {subType})
            ' With Option Strict Off, a Nothing first element converts to 0 here.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub RMANoteTagSubType_CreateAsync(ByVal subType As NoteTagSubType)
            Me.RMANoteTagSubType_CreateAsync(subType, Nothing)
        End Sub
        
        Public Overloads Sub RMANoteTagSubType_CreateAsync(ByVal subType As NoteTagSubType, ByVal userState As Object)
            If (Me.RMANoteTagSubType_CreateOperationCompleted Is Nothing) Then
                Me.RMANoteTagSubType_CreateOperationCompleted = AddressOf Me.OnRMANoteTagSubType_CreateOperationCompleted
            End If
            Me.InvokeAsync("RMANoteTagSubType_Create", New Object() {subType}, Me.RMANoteTagSubType_CreateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMANoteTagSubType_CreateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMANoteTagSubType_CreateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMANoteTagSubType_CreateCompleted(Me, New RMANoteTagSubType_CreateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One integer ID goes out and a Boolean comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMANoteTagSubType_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMANoteTagSubType_Delete(ByVal ID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("RMANoteTagSubType_Delete", New Object() {ID})
            ' A Nothing first element would come back as False, the same as a reply of False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub RMANoteTagSubType_DeleteAsync(ByVal ID As Integer)
            Me.RMANoteTagSubType_DeleteAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub RMANoteTagSubType_DeleteAsync(ByVal ID As Integer, ByVal userState As Object)
            ' Same lazy setup as the other operations; the member stays set for the life of the
            ' client instance.
            If (Me.RMANoteTagSubType_DeleteOperationCompleted Is Nothing) Then
                Me.RMANoteTagSubType_DeleteOperationCompleted = AddressOf Me.OnRMANoteTagSubType_DeleteOperationCompleted
            End If
            Me.InvokeAsync("RMANoteTagSubType_Delete", New Object() {ID}, Me.RMANoteTagSubType_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMANoteTagSubType_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMANoteTagSubType_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMANoteTagSubType_DeleteCompleted(Me, New RMANoteTagSubType_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single string goes out and an array of NoteTagSubType comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMANoteTagSubType_GetAll", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMANoteTagSubType_GetAll(ByVal ReferenceID As String) As NoteTagSubType()
            Dim results() As Object = Me.Invoke("RMANoteTagSubType_GetAll", New Object() {ReferenceID})
            ' Casting to NoteTagSubType() is an array reference conversion, so a Nothing element
            ' gives Nothing rather than an empty array, and callers must handle both.
            Return CType(results(0),NoteTagSubType())
        End Function
        
        Public Overloads Sub RMANoteTagSubType_GetAllAsync(ByVal ReferenceID As String)
            Me.RMANoteTagSubType_GetAllAsync(ReferenceID, Nothing)
        End Sub
        
        Public Overloads Sub RMANoteTagSubType_GetAllAsync(ByVal ReferenceID As String, ByVal userState As Object)
            If (Me.RMANoteTagSubType_GetAllOperationCompleted Is Nothing) Then
                Me.RMANoteTagSubType_GetAllOperationCompleted = AddressOf Me.OnRMANoteTagSubType_GetAllOperationCompleted
            End If
            ' The ReferenceID string is the only value in the array, and userState again travels
            ' apart from it.
            Me.InvokeAsync("RMANoteTagSubType_GetAll", New Object() {ReferenceID}, Me.RMANoteTagSubType_GetAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMANoteTagSubType_GetAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMANoteTagSubType_GetAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array reply reaches handlers through the typed argument object, built like
                ' those of the other operations.
                RaiseEvent RMANoteTagSubType_GetAllCompleted(Me, New RMANoteTagSubType_GetAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One integer NoteId goes out and a NoteTag array comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMANotes_GetTags", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMANotes_GetTags(ByVal NoteId As Integer) As NoteTag()
            Dim results() As Object = Me.Invoke("RMANotes_GetTags", New Object() {NoteId})
            ' As with NoteTagSubType(), a Nothing element yields Nothing, not an empty array.
            Return CType(results(0),NoteTag())
        End Function
        
        Public Overloads Sub RMANotes_GetTagsAsync(ByVal NoteId As Integer)
            Me.RMANotes_GetTagsAsync(NoteId, Nothing)
        End Sub
        
        Public Overloads Sub RMANotes_GetTagsAsync(ByVal NoteId As Integer, ByVal userState As Object)
            If (Me.RMANotes_GetTagsOperationCompleted Is Nothing) Then
                Me.RMANotes_GetTagsOperationCompleted = AddressOf Me.OnRMANotes_GetTagsOperationCompleted
            End If
            ' NoteId is boxed into the Object array before it is sent.
            Me.InvokeAsync("RMANotes_GetTags", New Object() {NoteId}, Me.RMANotes_GetTagsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMANotes_GetTagsOperationCompleted(ByVal arg As Object)
            If (Not (Me.RMANotes_GetTagsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RMANotes_GetTagsCompleted(Me, New RMANotes_GetTagsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetUserEmailByID and GetUserNameByID share one shape, an integer UID in and a string
        ''' out, and differ only in operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetUserEmailByID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserEmailByID(ByVal UID As Integer) As String
            Dim results() As Object = Me.Invoke("GetUserEmailByID", New Object() {UID})
            ' A String cast leaves Nothing as Nothing, so the caller can receive either a string
            ' or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetUserEmailByIDAsync(ByVal UID As Integer)
            Me.GetUserEmailByIDAsync(UID, Nothing)
        End Sub
        
        Public Overloads Sub GetUserEmailByIDAsync(ByVal UID As Integer, ByVal userState As Object)
            If (Me.GetUserEmailByIDOperationCompleted Is Nothing) Then
                Me.GetUserEmailByIDOperationCompleted = AddressOf Me.OnGetUserEmailByIDOperationCompleted
            End If
            ' Each operation has its own delegate member and event, so an e-mail lookup and a name
            ' lookup can both be pending without either raising the other's event.
            Me.InvokeAsync("GetUserEmailByID", New Object() {UID}, Me.GetUserEmailByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserEmailByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserEmailByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserEmailByIDCompleted(Me, New GetUserEmailByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetUserNameByID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserNameByID(ByVal UID As Integer) As String
            ' Like the e-mail lookup, the UID is the only value sent.
            Dim results() As Object = Me.Invoke("GetUserNameByID", New Object() {UID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetUserNameByIDAsync(ByVal UID As Integer)
            Me.GetUserNameByIDAsync(UID, Nothing)
        End Sub
        
        Public Overloads Sub GetUserNameByIDAsync(ByVal UID As Integer, ByVal userState As Object)
            If (Me.GetUserNameByIDOperationCompleted Is Nothing) Then
                ' Assigned only when still Nothing, like every other completion delegate in the
                ' class.
                Me.GetUserNameByIDOperationCompleted = AddressOf Me.OnGetUserNameByIDOperationCompleted
            End If
            Me.InvokeAsync("GetUserNameByID", New Object() {UID}, Me.GetUserNameByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserNameByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserNameByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply reaches GetUserNameByIDCompleted handlers, or is dropped when
                ' none are attached.
                RaiseEvent GetUserNameByIDCompleted(Me, New GetUserNameByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' From here on each operation carries two SOAP headers: the value of ServiceOptionsValue
        ''' as well as AuthHeaderValue. Both members are read when the call is made.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveBridge_SerialScan_SettingUpgrade", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveBridge_SerialScan_SettingUpgrade(ByVal IsRequireSerialScan As Boolean) As Boolean
            ' The Boolean argument is boxed into the array, so True or False is sent as the value
            ' of the IsRequireSerialScan element.
            Dim results() As Object = Me.Invoke("ReceiveBridge_SerialScan_SettingUpgrade", New Object() {IsRequireSerialScan})
            ' A Nothing first element converts to False, the same as a reply of False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ReceiveBridge_SerialScan_SettingUpgradeAsync(ByVal IsRequireSerialScan As Boolean)
            Me.ReceiveBridge_SerialScan_SettingUpgradeAsync(IsRequireSerialScan, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveBridge_SerialScan_SettingUpgradeAsync(ByVal IsRequireSerialScan As Boolean, ByVal userState As Object)
            If (Me.ReceiveBridge_SerialScan_SettingUpgradeOperationCompleted Is Nothing) Then
                Me.ReceiveBridge_SerialScan_SettingUpgradeOperationCompleted = AddressOf Me.OnReceiveBridge_SerialScan_SettingUpgradeOperationCompleted
            End If
            ' This asynchronous call also carries both headers, since they come from the
            ' attributes on the blocking method with the same operation name.
            Me.InvokeAsync("ReceiveBridge_SerialScan_SettingUpgrade", New Object() {IsRequireSerialScan}, Me.ReceiveBridge_SerialScan_SettingUpgradeOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveBridge_SerialScan_SettingUpgradeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveBridge_SerialScan_SettingUpgradeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReceiveBridge_SerialScan_SettingUpgradeCompleted(Me, New ReceiveBridge_SerialScan_SettingUpgradeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ReceiveLock_Get, ReceiveLock_Acquire and ReceiveLock_Release each return a
        ''' RecieveLockStatus and each carry both SOAP headers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveLock_Get", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveLock_Get(ByVal POId As Integer) As RecieveLockStatus
            ' Only POId goes out; this call takes no Minutes value.
            Dim results() As Object = Me.Invoke("ReceiveLock_Get", New Object() {POId})
            ' A Nothing first element stays Nothing after this cast, so callers must check the
            ' result before reading it.
            Return CType(results(0),RecieveLockStatus)
        End Function
        
        Public Overloads Sub ReceiveLock_GetAsync(ByVal POId As Integer)
            Me.ReceiveLock_GetAsync(POId, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveLock_GetAsync(ByVal POId As Integer, ByVal userState As Object)
            If (Me.ReceiveLock_GetOperationCompleted Is Nothing) Then
                Me.ReceiveLock_GetOperationCompleted = AddressOf Me.OnReceiveLock_GetOperationCompleted
            End If
            ' POId is the sole entry in the argument array; userState goes alongside it, apart
            ' from the array.
            Me.InvokeAsync("ReceiveLock_Get", New Object() {POId}, Me.ReceiveLock_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveLock_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveLock_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the RecieveLockStatus reply through the typed
                ' ReceiveLock_GetCompletedEventArgs.
                RaiseEvent ReceiveLock_GetCompleted(Me, New ReceiveLock_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends POID then Minutes and returns the server's RecieveLockStatus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveLock_Acquire", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveLock_Acquire(ByVal POID As Integer, ByVal Minutes As Integer) As RecieveLockStatus
            ' For example, ReceiveLock_Acquire(1001, 15) builds {1001, 15}; since Invoke matches
            ' by position, swapping the entries would send 15 as POID and 1001 as Minutes.
            Dim results() As Object = Me.Invoke("ReceiveLock_Acquire", New Object() {POID, Minutes})
            Return CType(results(0),RecieveLockStatus)
        End Function
        
        Public Overloads Sub ReceiveLock_AcquireAsync(ByVal POID As Integer, ByVal Minutes As Integer)
            ' Forwards both integers unchanged and adds Nothing as the state.
            Me.ReceiveLock_AcquireAsync(POID, Minutes, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveLock_AcquireAsync(ByVal POID As Integer, ByVal Minutes As Integer, ByVal userState As Object)
            If (Me.ReceiveLock_AcquireOperationCompleted Is Nothing) Then
                Me.ReceiveLock_AcquireOperationCompleted = AddressOf Me.OnReceiveLock_AcquireOperationCompleted
            End If
            ' POID and Minutes share one array in declared order, the same order as in the
            ' blocking call.
            Me.InvokeAsync("ReceiveLock_Acquire", New Object() {POID, Minutes}, Me.ReceiveLock_AcquireOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveLock_AcquireOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveLock_AcquireCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The status reply and any error reach ReceiveLock_AcquireCompleted handlers
                ' together in one argument object.
                RaiseEvent ReceiveLock_AcquireCompleted(Me, New ReceiveLock_AcquireCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only POID, like ReceiveLock_Get, and returns a RecieveLockStatus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ReceiveLock_Release", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveLock_Release(ByVal POID As Integer) As RecieveLockStatus
            Dim results() As Object = Me.Invoke("ReceiveLock_Release", New Object() {POID})
            ' As with the other lock calls, a Nothing reply stays Nothing after the cast.
            Return CType(results(0),RecieveLockStatus)
        End Function
        
        Public Overloads Sub ReceiveLock_ReleaseAsync(ByVal POID As Integer)
            Me.ReceiveLock_ReleaseAsync(POID, Nothing)
        End Sub
        
        Public Overloads Sub ReceiveLock_ReleaseAsync(ByVal POID As Integer, ByVal userState As Object)
            If (Me.ReceiveLock_ReleaseOperationCompleted Is Nothing) Then
                Me.ReceiveLock_ReleaseOperationCompleted = AddressOf Me.OnReceiveLock_ReleaseOperationCompleted
            End If
            ' The release call reuses its own cached delegate and carries the given userState back
            ' to the handler.
            Me.InvokeAsync("ReceiveLock_Release", New Object() {POID}, Me.ReceiveLock_ReleaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnReceiveLock_ReleaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReceiveLock_ReleaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Last of the completion handlers; like the others, it raises its event only when
                ' a handler is attached and otherwise drops the result.
                RaiseEvent ReceiveLock_ReleaseCompleted(Me, New ReceiveLock_ReleaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
