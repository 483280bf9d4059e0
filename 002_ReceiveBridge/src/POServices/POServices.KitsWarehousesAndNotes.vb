' Client-side SOAP operations for kit receipts on purchase items, orders related to a purchase
' order, vendor SKUs, warehouse settings and lists, and purchase notes, all sent through the
' SoapHttpClientProtocol base. Each operation has a blocking function that sends the call with
' Invoke and casts the first result element to the declared return type. Each also has a pair of
' Async subs that hand the same call to InvokeAsync. The async path lazily stores a completion
' delegate in a per-operation field. When the call ends, that delegate wraps the base's
' InvokeCompletedEventArgs in an operation-specific args object and raises the matching Completed
' event. Every operation carries the SOAP header held in AuthHeaderValue, so that member should
' hold its value before any call is made.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemKitReceive_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemKitReceive_Update(ByVal r As PurchaseItemKitReceive) As PurchaseItemKitReceive
            ' Invoke looks up the operation by this name string and reads the SOAP action,
            ' namespaces and header attribute from the method of that name, so the string must
            ' stay equal to the function's own name. The array lists the arguments in signature
            ' order. A SOAP fault from the service surfaces here as a thrown exception.
            Dim results() As Object = Me.Invoke("PurchaseItemKitReceive_Update", New Object() {r})
            ' Invoke returns the deserialized response values with the operation's return value at
            ' index 0. The wrapped literal response element is already unwrapped into that object,
            ' so only a cast is needed.
            Return CType(results(0),PurchaseItemKitReceive)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurchaseItemKitReceive_UpdateAsync(ByVal r As PurchaseItemKitReceive)
            ' Delegates with Nothing as userState, so the completion event carries no caller token
            ' to tell overlapping calls apart.
            Me.PurchaseItemKitReceive_UpdateAsync(r, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurchaseItemKitReceive_UpdateAsync(ByVal r As PurchaseItemKitReceive, ByVal userState As Object)
            ' The completion delegate is created only on the first async call of this operation on
            ' this proxy instance. Later calls reuse the stored delegate instead of allocating a
            ' new one.
            If (Me.PurchaseItemKitReceive_UpdateOperationCompleted Is Nothing) Then
                Me.PurchaseItemKitReceive_UpdateOperationCompleted = AddressOf Me.OnPurchaseItemKitReceive_UpdateOperationCompleted
            End If
            ' Returns without waiting for the service. The result, any exception and the cancel
            ' flag all arrive later through the stored delegate, which the base posts through the
            ' synchronization context captured when the call starts. In a UI application, for
            ' example, handlers run on the calling UI thread.
            Me.InvokeAsync("PurchaseItemKitReceive_Update", New Object() {r}, Me.PurchaseItemKitReceive_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItemKitReceive_UpdateOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing while no handler is attached. In
            ' that case the finished call's result is dropped without building event args.
            If (Not (Me.PurchaseItemKitReceive_UpdateCompletedEvent) Is Nothing) Then
                ' The base always hands this callback an InvokeCompletedEventArgs, so the cast
                ' from Object holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed through whole. When Error is set or Cancelled is true, the
                ' handler should check those before reading any result. UserState is whatever
                ' object the caller gave the Async overload.
                RaiseEvent PurchaseItemKitReceive_UpdateCompleted(Me, New PurchaseItemKitReceive_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemKitReceive_Get", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemKitReceive_Get(ByVal ID As Integer) As PurchaseItemKitReceive
            ' With wrapped literal style, the argument is serialized as a child element named
            ' after the parameter. Renaming the parameter therefore changes the request the
            ' service receives.
            Dim results() As Object = Me.Invoke("PurchaseItemKitReceive_Get", New Object() {ID})
            ' The response's single return value is cast to the kit receive type.
            Return CType(results(0),PurchaseItemKitReceive)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurchaseItemKitReceive_GetAsync(ByVal ID As Integer)
            ' Same as the two-argument overload with no caller token.
            Me.PurchaseItemKitReceive_GetAsync(ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurchaseItemKitReceive_GetAsync(ByVal ID As Integer, ByVal userState As Object)
            ' Lazily binds the completion handler for this operation, as the other async
            ' operations do.
            If (Me.PurchaseItemKitReceive_GetOperationCompleted Is Nothing) Then
                Me.PurchaseItemKitReceive_GetOperationCompleted = AddressOf Me.OnPurchaseItemKitReceive_GetOperationCompleted
            End If
            ' The operation name string here must match the synchronous function name, because
            ' InvokeAsync reads the SOAP metadata from that method.
            Me.InvokeAsync("PurchaseItemKitReceive_Get", New Object() {ID}, Me.PurchaseItemKitReceive_GetOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItemKitReceive_GetOperationCompleted(ByVal arg As Object)
            ' Skips raising when nobody has subscribed to the completion event.
            If (Not (Me.PurchaseItemKitReceive_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome, error, cancel flag and caller token to subscribers.
                RaiseEvent PurchaseItemKitReceive_GetCompleted(Me, New PurchaseItemKitReceive_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemKitReceive_ListAllByPurchaseItemID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemKitReceive_ListAllByPurchaseItemID(ByVal PurchaseItemID As Integer) As PurchaseItemKitReceive()
            ' One integer argument filters the kit receipts by purchase item on the service side.
            Dim results() As Object = Me.Invoke("PurchaseItemKitReceive_ListAllByPurchaseItemID", New Object() {PurchaseItemID})
            ' Element 0 holds the whole deserialized array, not its first item. The cast turns it
            ' into a typed array of kit receipts.
            Return CType(results(0),PurchaseItemKitReceive())
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurchaseItemKitReceive_ListAllByPurchaseItemIDAsync(ByVal PurchaseItemID As Integer)
            ' Forwards with a Nothing caller token.
            Me.PurchaseItemKitReceive_ListAllByPurchaseItemIDAsync(PurchaseItemID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurchaseItemKitReceive_ListAllByPurchaseItemIDAsync(ByVal PurchaseItemID As Integer, ByVal userState As Object)
            ' The delegate field is shared by every async list call made on this proxy instance.
            If (Me.PurchaseItemKitReceive_ListAllByPurchaseItemIDOperationCompleted Is Nothing) Then
                Me.PurchaseItemKitReceive_ListAllByPurchaseItemIDOperationCompleted = AddressOf Me.OnPurchaseItemKitReceive_ListAllByPurchaseItemIDOperationCompleted
            End If
            ' Queues the list request and returns at once.
            Me.InvokeAsync("PurchaseItemKitReceive_ListAllByPurchaseItemID", New Object() {PurchaseItemID}, Me.PurchaseItemKitReceive_ListAllByPurchaseItemIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItemKitReceive_ListAllByPurchaseItemIDOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when the event has no handler.
            If (Not (Me.PurchaseItemKitReceive_ListAllByPurchaseItemIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the raw results together with the error and cancel state.
                RaiseEvent PurchaseItemKitReceive_ListAllByPurchaseItemIDCompleted(Me, New PurchaseItemKitReceive_ListAllByPurchaseItemIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetRelatedOrder", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelatedOrder(ByVal POId As Integer) As Order
            ' Sends the purchase order id and expects a single Order back.
            Dim results() As Object = Me.Invoke("GetRelatedOrder", New Object() {POId})
            ' The Order is the deserialized response value found at index 0.
            Return CType(results(0),Order)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelatedOrderAsync(ByVal POId As Integer)
            ' Forwards with no caller token.
            Me.GetRelatedOrderAsync(POId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelatedOrderAsync(ByVal POId As Integer, ByVal userState As Object)
            ' Creates the completion delegate on first use only.
            If (Me.GetRelatedOrderOperationCompleted Is Nothing) Then
                Me.GetRelatedOrderOperationCompleted = AddressOf Me.OnGetRelatedOrderOperationCompleted
            End If
            ' The id travels as the only element of the argument array.
            Me.InvokeAsync("GetRelatedOrder", New Object() {POId}, Me.GetRelatedOrderOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelatedOrderOperationCompleted(ByVal arg As Object)
            ' Exits quietly when no handler is attached.
            If (Not (Me.GetRelatedOrderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completed call's state to the event's handlers.
                RaiseEvent GetRelatedOrderCompleted(Me, New GetRelatedOrderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetVendorSKU", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVendorSKU(ByVal VendorID As Integer, ByVal ProductID As String) As String
            ' Argument order must follow the signature. For example, VendorID 12 and ProductID
            ' "A-7" are sent as {12, "A-7"}, which the base serializes as two child elements named
            ' VendorID and ProductID.
            Dim results() As Object = Me.Invoke("GetVendorSKU", New Object() {VendorID, ProductID})
            ' The response value is a string and needs only a cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVendorSKUAsync(ByVal VendorID As Integer, ByVal ProductID As String)
            ' Passes Nothing as the third argument, the caller token.
            Me.GetVendorSKUAsync(VendorID, ProductID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVendorSKUAsync(ByVal VendorID As Integer, ByVal ProductID As String, ByVal userState As Object)
            ' Lazily binds the handler so repeated calls share one delegate.
            If (Me.GetVendorSKUOperationCompleted Is Nothing) Then
                Me.GetVendorSKUOperationCompleted = AddressOf Me.OnGetVendorSKUOperationCompleted
            End If
            ' Builds the same two-element argument array as the blocking call.
            Me.InvokeAsync("GetVendorSKU", New Object() {VendorID, ProductID}, Me.GetVendorSKUOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVendorSKUOperationCompleted(ByVal arg As Object)
            ' Nothing happens when no handler is attached.
            If (Not (Me.GetVendorSKUCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands results, error, cancel flag and token to subscribers.
                RaiseEvent GetVendorSKUCompleted(Me, New GetVendorSKUCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/HandleInventoryOnlyViaWareHouse", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HandleInventoryOnlyViaWareHouse() As Boolean
            ' New Object(-1) {} is a zero-length array, since an upper bound of -1 gives no
            ' elements. It matches an operation that takes no parameters.
            Dim results() As Object = Me.Invoke("HandleInventoryOnlyViaWareHouse", New Object(-1) {})
            ' Element 0 holds the boxed Boolean setting returned by the service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HandleInventoryOnlyViaWareHouseAsync()
            ' The parameterless overload only adds a Nothing caller token.
            Me.HandleInventoryOnlyViaWareHouseAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HandleInventoryOnlyViaWareHouseAsync(ByVal userState As Object)
            ' Stores the completion delegate once per proxy instance.
            If (Me.HandleInventoryOnlyViaWareHouseOperationCompleted Is Nothing) Then
                Me.HandleInventoryOnlyViaWareHouseOperationCompleted = AddressOf Me.OnHandleInventoryOnlyViaWareHouseOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking version.
            Me.InvokeAsync("HandleInventoryOnlyViaWareHouse", New Object(-1) {}, Me.HandleInventoryOnlyViaWareHouseOperationCompleted, userState)
        End Sub
        
        Private Sub OnHandleInventoryOnlyViaWareHouseOperationCompleted(ByVal arg As Object)
            ' Skips the event when nothing is subscribed.
            If (Not (Me.HandleInventoryOnlyViaWareHouseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises with the base's completion data, which subscribers read once the call
                ' finishes.
                RaiseEvent HandleInventoryOnlyViaWareHouseCompleted(Me, New HandleInventoryOnlyViaWareHouseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/EnableMultiWareHouses", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnableMultiWareHouses() As Boolean
            ' Takes no arguments and asks the service for a Boolean flag.
            Dim results() As Object = Me.Invoke("EnableMultiWareHouses", New Object(-1) {})
            ' Unboxes the flag from the first result element.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnableMultiWareHousesAsync()
            ' Forwards with no caller token.
            Me.EnableMultiWareHousesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnableMultiWareHousesAsync(ByVal userState As Object)
            ' The delegate is created lazily, as in the other operations.
            If (Me.EnableMultiWareHousesOperationCompleted Is Nothing) Then
                Me.EnableMultiWareHousesOperationCompleted = AddressOf Me.OnEnableMultiWareHousesOperationCompleted
            End If
            ' Starts the call and returns before the flag is known.
            Me.InvokeAsync("EnableMultiWareHouses", New Object(-1) {}, Me.EnableMultiWareHousesOperationCompleted, userState)
        End Sub
        
        Private Sub OnEnableMultiWareHousesOperationCompleted(ByVal arg As Object)
            ' Does nothing further when the event has no handlers.
            If (Not (Me.EnableMultiWareHousesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the flag through the args object, along with error and cancel
                ' state.
                RaiseEvent EnableMultiWareHousesCompleted(Me, New EnableMultiWareHousesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/ListWarehouses", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListWarehouses() As Warehouse()
            ' Takes no arguments. The whole warehouse list comes back as one response value.
            Dim results() As Object = Me.Invoke("ListWarehouses", New Object(-1) {})
            ' Casts the single result element to a warehouse array.
            Return CType(results(0),Warehouse())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ListWarehousesAsync()
            ' Passes a Nothing caller token.
            Me.ListWarehousesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ListWarehousesAsync(ByVal userState As Object)
            ' Binds the completion handler the first time only.
            If (Me.ListWarehousesOperationCompleted Is Nothing) Then
                Me.ListWarehousesOperationCompleted = AddressOf Me.OnListWarehousesOperationCompleted
            End If
            ' Queues the request without blocking the caller.
            Me.InvokeAsync("ListWarehouses", New Object(-1) {}, Me.ListWarehousesOperationCompleted, userState)
        End Sub
        
        Private Sub OnListWarehousesOperationCompleted(ByVal arg As Object)
            ' Exits if no one listens for completion.
            If (Not (Me.ListWarehousesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps and forwards the finished call's data.
                RaiseEvent ListWarehousesCompleted(Me, New ListWarehousesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetDefaultWarehouse", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultWarehouse() As Warehouse
            ' Takes no arguments and expects one warehouse back.
            Dim results() As Object = Me.Invoke("GetDefaultWarehouse", New Object(-1) {})
            ' Casts element 0 to a single Warehouse.
            Return CType(results(0),Warehouse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDefaultWarehouseAsync()
            ' Supplies Nothing as the caller token.
            Me.GetDefaultWarehouseAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDefaultWarehouseAsync(ByVal userState As Object)
            ' Creates the delegate on first use and keeps it for later calls.
            If (Me.GetDefaultWarehouseOperationCompleted Is Nothing) Then
                Me.GetDefaultWarehouseOperationCompleted = AddressOf Me.OnGetDefaultWarehouseOperationCompleted
            End If
            ' Returns at once; the warehouse arrives through the completion event.
            Me.InvokeAsync("GetDefaultWarehouse", New Object(-1) {}, Me.GetDefaultWarehouseOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDefaultWarehouseOperationCompleted(ByVal arg As Object)
            ' Skips the event when it has no handler.
            If (Not (Me.GetDefaultWarehouseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completed call's outcome to subscribers.
                RaiseEvent GetDefaultWarehouseCompleted(Me, New GetDefaultWarehouseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseNote_Add", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseNote_Add(ByVal PurchaseOrderId As Integer, ByVal txtNewNote As String) As PurchaseNote
            ' Sends the order id and the note text as two wrapped elements, in signature order.
            ' The service returns the stored note.
            Dim results() As Object = Me.Invoke("PurchaseNote_Add", New Object() {PurchaseOrderId, txtNewNote})
            ' Casts the first result element to PurchaseNote.
            Return CType(results(0),PurchaseNote)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurchaseNote_AddAsync(ByVal PurchaseOrderId As Integer, ByVal txtNewNote As String)
            ' Forwards both arguments with a Nothing caller token.
            Me.PurchaseNote_AddAsync(PurchaseOrderId, txtNewNote, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurchaseNote_AddAsync(ByVal PurchaseOrderId As Integer, ByVal txtNewNote As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate.
            If (Me.PurchaseNote_AddOperationCompleted Is Nothing) Then
                Me.PurchaseNote_AddOperationCompleted = AddressOf Me.OnPurchaseNote_AddOperationCompleted
            End If
            ' Argument order must match the blocking call: id first, then text.
            Me.InvokeAsync("PurchaseNote_Add", New Object() {PurchaseOrderId, txtNewNote}, Me.PurchaseNote_AddOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseNote_AddOperationCompleted(ByVal arg As Object)
            ' Does nothing when the event has no handlers.
            If (Not (Me.PurchaseNote_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the completion event with the base's result data.
                RaiseEvent PurchaseNote_AddCompleted(Me, New PurchaseNote_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseNote_Add_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseNote_Add_New(ByVal note As PurchaseNote) As Integer
            ' Sends a whole PurchaseNote object and gets an Integer back, unlike the variant that
            ' returns a note.
            Dim results() As Object = Me.Invoke("PurchaseNote_Add_New", New Object() {note})
            ' Unboxes the Integer from the first result element.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurchaseNote_Add_NewAsync(ByVal note As PurchaseNote)
            ' Forwards with no caller token.
            Me.PurchaseNote_Add_NewAsync(note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurchaseNote_Add_NewAsync(ByVal note As PurchaseNote, ByVal userState As Object)
            ' Binds the completion handler only on the first async call.
            If (Me.PurchaseNote_Add_NewOperationCompleted Is Nothing) Then
                Me.PurchaseNote_Add_NewOperationCompleted = AddressOf Me.OnPurchaseNote_Add_NewOperationCompleted
            End If
            ' Starts the call and returns before the Integer is known.
            Me.InvokeAsync("PurchaseNote_Add_New", New Object() {note}, Me.PurchaseNote_Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseNote_Add_NewOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no one subscribes.
            If (Not (Me.PurchaseNote_Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the outcome, error, cancel flag and token to subscribers.
                RaiseEvent PurchaseNote_Add_NewCompleted(Me, New PurchaseNote_Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseNote_Add_New2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseNote_Add_New2(ByVal note As PurchaseNote) As PurchaseNote
            ' Sends a whole PurchaseNote and receives a PurchaseNote in reply, where the other
            ' object-based variant returns an Integer.
            Dim results() As Object = Me.Invoke("PurchaseNote_Add_New2", New Object() {note})
            ' Casts element 0 to PurchaseNote.
            Return CType(results(0),PurchaseNote)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurchaseNote_Add_New2Async(ByVal note As PurchaseNote)
            ' Forwards with a Nothing caller token.
            Me.PurchaseNote_Add_New2Async(note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurchaseNote_Add_New2Async(ByVal note As PurchaseNote, ByVal userState As Object)
            ' Stores the completion delegate once per proxy instance.
            If (Me.PurchaseNote_Add_New2OperationCompleted Is Nothing) Then
                Me.PurchaseNote_Add_New2OperationCompleted = AddressOf Me.OnPurchaseNote_Add_New2OperationCompleted
            End If
            ' Queues the call; its result reaches callers through the completion delegate bound
            ' above.
            Me.InvokeAsync("PurchaseNote_Add_New2", New Object() {note}, Me.PurchaseNote_Add_New2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
