' Client-side SOAP proxy members for purchase order line items, item kits, receive counters,
' document uploads and serial-number lookups, each remote operation exposed as a synchronous
' method, two async starters and a private completion handler. The synchronous method passes its
' arguments in order to the base Invoke, which serializes them, sends any SOAP headers named in
' the method's attributes, and returns the response values, of which element 0 is cast to the
' declared return type. The async starters cache a completion delegate in a per-operation field on
' first use, then hand the same argument array and the caller's state to InvokeAsync. When a call
' finishes, the base class calls the matching handler, which copies results, error, cancellation
' flag and user state into an operation-specific event args object and raises the Completed event.
' Header members such as AuthHeaderValue are read at send time, so they must be set before any
' call starts.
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
        ''' Completion callback for the company, buyer and vendor basic-lists call; the base class
        ''' passes it an InvokeCompletedEventArgs boxed as Object.
        ''' </summary>
        Private Sub OnGetCompanyBuyerVendorBasicListsOperationCompleted(ByVal arg As Object)
            ' VB backs each event with a hidden delegate field named after the event plus Event;
            ' Nothing here means no subscribers, so no event args object is built.
            If (Not (Me.GetCompanyBuyerVendorBasicListsCompletedEvent) Is Nothing) Then
                ' The cast can't fail for calls started through InvokeAsync, because the base
                ' class always reports completion with this type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are forwarded inside the args object rather than thrown,
                ' so subscribers must check Error and Cancelled before reading results.
                RaiseEvent GetCompanyBuyerVendorBasicListsCompleted(Me, New GetCompanyBuyerVendorBasicListsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the value currently held by AuthHeaderValue as a SOAP header; with literal use and
        ''' wrapped parameters, the parameter names PurchaseItemId and Qty become XML element names,
        ''' so renaming them changes the request the server sees.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_UpdateReceiveCounter", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_UpdateReceiveCounter(ByVal PurchaseItemId As Integer, ByVal Qty As Integer) As Boolean
            ' Invoke finds the operation's SOAP metadata by this method-name string, so the string
            ' must match the method name exactly; the array order must match the parameter order.
            Dim results() As Object = Me.Invoke("PurchaseItem_UpdateReceiveCounter", New Object() {PurchaseItemId, Qty})
            ' CType of a boxed result to Boolean converts Nothing to False, so a False result
            ' can't tell an empty response from a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the counter update without waiting, passing Nothing as user state; the outcome
        ''' arrives only through the PurchaseItem_UpdateReceiveCounterCompleted event.
        ''' </summary>
        Public Overloads Sub PurchaseItem_UpdateReceiveCounterAsync(ByVal PurchaseItemId As Integer, ByVal Qty As Integer)
            Me.PurchaseItem_UpdateReceiveCounterAsync(PurchaseItemId, Qty, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is returned unchanged in the completed event args, letting a caller match
        ''' overlapping calls to their results or pass it to CancelAsync.
        ''' </summary>
        Public Overloads Sub PurchaseItem_UpdateReceiveCounterAsync(ByVal PurchaseItemId As Integer, ByVal Qty As Integer, ByVal userState As Object)
            ' The delegate is created once and reused, so every later async call on this instance
            ' shares the same callback object.
            If (Me.PurchaseItem_UpdateReceiveCounterOperationCompleted Is Nothing) Then
                Me.PurchaseItem_UpdateReceiveCounterOperationCompleted = AddressOf Me.OnPurchaseItem_UpdateReceiveCounterOperationCompleted
            End If
            ' The completion is posted to the synchronization context captured when this call
            ' starts, so UI subscribers are raised on the thread that started it.
            Me.InvokeAsync("PurchaseItem_UpdateReceiveCounter", New Object() {PurchaseItemId, Qty}, Me.PurchaseItem_UpdateReceiveCounterOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the counter update's completion into its own event args type; the Boolean result
        ''' is read from those args, not from the raw results array.
        ''' </summary>
        Private Sub OnPurchaseItem_UpdateReceiveCounterOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItem_UpdateReceiveCounterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItem_UpdateReceiveCounterCompleted(Me, New PurchaseItem_UpdateReceiveCounterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two headers, ServiceOptionsValue and AuthHeaderValue, both read from this instance
        ''' at send time; FileName, PurchaseID and Data become the wrapped request's element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Purchase_AddNewDocument", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Purchase_AddNewDocument(ByVal FileName As String, ByVal PurchaseID As Integer, ByVal Data As String) As Boolean
            ' Data goes as a plain string element; any encoding of file content must be done by
            ' the caller before this call.
            Dim results() As Object = Me.Invoke("Purchase_AddNewDocument", New Object() {FileName, PurchaseID, Data})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload for the document upload that supplies Nothing as user state and
        ''' defers to the four-argument form.
        ''' </summary>
        Public Overloads Sub Purchase_AddNewDocumentAsync(ByVal FileName As String, ByVal PurchaseID As Integer, ByVal Data As String)
            Me.Purchase_AddNewDocumentAsync(FileName, PurchaseID, Data, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array built here must list FileName, PurchaseID and Data in the same order
        ''' as the synchronous call, or the server receives swapped fields.
        ''' </summary>
        Public Overloads Sub Purchase_AddNewDocumentAsync(ByVal FileName As String, ByVal PurchaseID As Integer, ByVal Data As String, ByVal userState As Object)
            If (Me.Purchase_AddNewDocumentOperationCompleted Is Nothing) Then
                Me.Purchase_AddNewDocumentOperationCompleted = AddressOf Me.OnPurchase_AddNewDocumentOperationCompleted
            End If
            ' Uses the same operation name string as Purchase_AddNewDocument, which ties both
            ' paths to one set of SOAP metadata.
            Me.InvokeAsync("Purchase_AddNewDocument", New Object() {FileName, PurchaseID, Data}, Me.Purchase_AddNewDocumentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Purchase_AddNewDocumentCompleted only when a handler is attached; otherwise the
        ''' finished result is dropped.
        ''' </summary>
        Private Sub OnPurchase_AddNewDocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.Purchase_AddNewDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Purchase_AddNewDocumentCompleted(Me, New Purchase_AddNewDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists every line item for one purchase order; only AuthHeaderValue is sent, and the
        ''' single purchaseID parameter becomes the request's only child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_ListAll", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_ListAll(ByVal purchaseID As Integer) As PurchaseItem()
            ' The one-element array carries purchaseID; Invoke blocks until the response arrives
            ' or the request throws.
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_ListAll", New Object() {purchaseID})
            ' The deserialized array is cast directly; CType passes Nothing through, so callers
            ' should allow for both Nothing and an empty array before looping.
            Return CType(results(0),PurchaseItem())
        End Function
        
        ''' <summary>
        ''' Starts the line-item listing with no user state; overlapping calls from this overload
        ''' can't be told apart in the completed event.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_ListAllAsync(ByVal purchaseID As Integer)
            Me.PurchaseOrderItems_ListAllAsync(purchaseID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the request and comes back in
        ''' PurchaseOrderItems_ListAllCompletedEventArgs unchanged.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_ListAllAsync(ByVal purchaseID As Integer, ByVal userState As Object)
            If (Me.PurchaseOrderItems_ListAllOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_ListAllOperationCompleted = AddressOf Me.OnPurchaseOrderItems_ListAllOperationCompleted
            End If
            ' Same operation name and argument layout as the synchronous listing, so changes to
            ' either must be mirrored.
            Me.InvokeAsync("PurchaseOrderItems_ListAll", New Object() {purchaseID}, Me.PurchaseOrderItems_ListAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds the listing's event args from the raw results; the PurchaseItem array is exposed
        ''' through that args type.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_ListAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_ListAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_ListAllCompleted(Me, New PurchaseOrderItems_ListAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one line item by its own ID rather than by order; only AuthHeaderValue is sent
        ''' with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_SelectByID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_SelectByID(ByVal purchaseItemID As Integer) As PurchaseItem
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_SelectByID", New Object() {purchaseItemID})
            ' A class-typed result cast from Nothing stays Nothing, so callers that read fields of
            ' the returned item should test it first.
            Return CType(results(0),PurchaseItem)
        End Function
        
        ''' <summary>
        ''' Starts the by-ID lookup asynchronously with Nothing as user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_SelectByIDAsync(ByVal purchaseItemID As Integer)
            Me.PurchaseOrderItems_SelectByIDAsync(purchaseItemID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate for this lookup is created on first use and stored for reuse
        ''' across calls on this instance.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_SelectByIDAsync(ByVal purchaseItemID As Integer, ByVal userState As Object)
            If (Me.PurchaseOrderItems_SelectByIDOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_SelectByIDOperationCompleted = AddressOf Me.OnPurchaseOrderItems_SelectByIDOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItems_SelectByID", New Object() {purchaseItemID}, Me.PurchaseOrderItems_SelectByIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the by-ID lookup's outcome, including any error, to
        ''' PurchaseOrderItems_SelectByIDCompleted subscribers.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_SelectByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_SelectByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_SelectByIDCompleted(Me, New PurchaseOrderItems_SelectByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a line item by purchase order ID and SKU together; both values are sent as
        ''' wrapped elements named purchaseID and sku.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_SelectByOrderAndSKU", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_SelectByOrderAndSKU(ByVal purchaseID As Integer, ByVal sku As String) As PurchaseItem
            ' purchaseID must come before sku in this array to line up with the parameter metadata
            ' Invoke reads.
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_SelectByOrderAndSKU", New Object() {purchaseID, sku})
            Return CType(results(0),PurchaseItem)
        End Function
        
        ''' <summary>
        ''' Starts the order-and-SKU lookup without user state, delegating to the three-argument
        ''' overload.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_SelectByOrderAndSKUAsync(ByVal purchaseID As Integer, ByVal sku As String)
            Me.PurchaseOrderItems_SelectByOrderAndSKUAsync(purchaseID, sku, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnPurchaseOrderItems_SelectByOrderAndSKUOperationCompleted, then issues the
        ''' same request as the synchronous lookup.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_SelectByOrderAndSKUAsync(ByVal purchaseID As Integer, ByVal sku As String, ByVal userState As Object)
            If (Me.PurchaseOrderItems_SelectByOrderAndSKUOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_SelectByOrderAndSKUOperationCompleted = AddressOf Me.OnPurchaseOrderItems_SelectByOrderAndSKUOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItems_SelectByOrderAndSKU", New Object() {purchaseID, sku}, Me.PurchaseOrderItems_SelectByOrderAndSKUOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the order-and-SKU result into its event args and raises the completed event
        ''' only when someone listens.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_SelectByOrderAndSKUOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_SelectByOrderAndSKUCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_SelectByOrderAndSKUCompleted(Me, New PurchaseOrderItems_SelectByOrderAndSKUCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a quantity total for one product on one purchase order, keyed by purchaseID and
        ''' sku.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_GetTotalQtyForProduct", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_GetTotalQtyForProduct(ByVal purchaseID As Integer, ByVal sku As String) As Integer
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_GetTotalQtyForProduct", New Object() {purchaseID, sku})
            ' The boxed result converts to Integer; a Nothing result converts to 0 rather than
            ' throwing.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Starts the quantity total query with no user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_GetTotalQtyForProductAsync(ByVal purchaseID As Integer, ByVal sku As String)
            Me.PurchaseOrderItems_GetTotalQtyForProductAsync(purchaseID, sku, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the argument order purchaseID then sku with the synchronous form; the callback
        ''' delegate is created only on the first async call.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_GetTotalQtyForProductAsync(ByVal purchaseID As Integer, ByVal sku As String, ByVal userState As Object)
            If (Me.PurchaseOrderItems_GetTotalQtyForProductOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_GetTotalQtyForProductOperationCompleted = AddressOf Me.OnPurchaseOrderItems_GetTotalQtyForProductOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItems_GetTotalQtyForProduct", New Object() {purchaseID, sku}, Me.PurchaseOrderItems_GetTotalQtyForProductOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseOrderItems_GetTotalQtyForProductCompleted with the Integer result wrapped
        ''' in its event args.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_GetTotalQtyForProductOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_GetTotalQtyForProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_GetTotalQtyForProductCompleted(Me, New PurchaseOrderItems_GetTotalQtyForProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole PurchaseItem, serialized by XmlSerializer from its public members, and
        ''' receives a PurchaseItem back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_Update", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_Update(ByVal oi As PurchaseItem) As PurchaseItem
            ' The object passed in is serialized as it is when Invoke runs; later changes to it
            ' don't affect the request already sent.
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_Update", New Object() {oi})
            ' The returned item is a new object deserialized from the response, separate from the
            ' oi instance that was passed in.
            Return CType(results(0),PurchaseItem)
        End Function
        
        ''' <summary>
        ''' Starts the line-item update with Nothing as user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_UpdateAsync(ByVal oi As PurchaseItem)
            Me.PurchaseOrderItems_UpdateAsync(oi, Nothing)
        End Sub
        
        ''' <summary>
        ''' The update object is placed into the argument array when this method runs, but
        ''' serialization happens later on the async path, so the caller shouldn't change oi until
        ''' the completed event fires.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_UpdateAsync(ByVal oi As PurchaseItem, ByVal userState As Object)
            If (Me.PurchaseOrderItems_UpdateOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_UpdateOperationCompleted = AddressOf Me.OnPurchaseOrderItems_UpdateOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItems_Update", New Object() {oi}, Me.PurchaseOrderItems_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Surfaces the update result through PurchaseOrderItems_UpdateCompleted; the updated item
        ''' is carried in those event args.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_UpdateCompleted(Me, New PurchaseOrderItems_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a line item from the supplied PurchaseItem and returns the server's deserialized
        ''' version of it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_CreateNew", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_CreateNew(ByVal oi As PurchaseItem) As PurchaseItem
            ' Any values the response carries for the new item appear only on the returned object,
            ' not on oi.
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_CreateNew", New Object() {oi})
            Return CType(results(0),PurchaseItem)
        End Function
        
        ''' <summary>
        ''' Starts line-item creation asynchronously without user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_CreateNewAsync(ByVal oi As PurchaseItem)
            Me.PurchaseOrderItems_CreateNewAsync(oi, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the update call, oi is serialized when the async request is sent, so it should
        ''' stay unchanged until completion.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_CreateNewAsync(ByVal oi As PurchaseItem, ByVal userState As Object)
            If (Me.PurchaseOrderItems_CreateNewOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_CreateNewOperationCompleted = AddressOf Me.OnPurchaseOrderItems_CreateNewOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItems_CreateNew", New Object() {oi}, Me.PurchaseOrderItems_CreateNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the creation result into PurchaseOrderItems_CreateNewCompletedEventArgs before
        ''' raising the event.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_CreateNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_CreateNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_CreateNewCompleted(Me, New PurchaseOrderItems_CreateNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes one line item by ID and returns the server's Boolean outcome.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItems_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItems_Delete(ByVal PurchaseItemID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("PurchaseOrderItems_Delete", New Object() {PurchaseItemID})
            ' A Nothing result converts to False, the same value as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the delete with Nothing as user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_DeleteAsync(ByVal PurchaseItemID As Integer)
            Me.PurchaseOrderItems_DeleteAsync(PurchaseItemID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is cached in its field and reused by every later delete on this
        ''' instance.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItems_DeleteAsync(ByVal PurchaseItemID As Integer, ByVal userState As Object)
            If (Me.PurchaseOrderItems_DeleteOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItems_DeleteOperationCompleted = AddressOf Me.OnPurchaseOrderItems_DeleteOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItems_Delete", New Object() {PurchaseItemID}, Me.PurchaseOrderItems_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseOrderItems_DeleteCompleted only when a subscriber exists; errors ride in
        ''' the args rather than being thrown here.
        ''' </summary>
        Private Sub OnPurchaseOrderItems_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItems_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItems_DeleteCompleted(Me, New PurchaseOrderItems_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a kit entry from a PurchaseItemKit object and returns the deserialized kit from the
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItemKit_AddNew", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItemKit_AddNew(ByVal poik As PurchaseItemKit) As PurchaseItemKit
            Dim results() As Object = Me.Invoke("PurchaseOrderItemKit_AddNew", New Object() {poik})
            ' A Nothing result stays Nothing after the cast to PurchaseItemKit.
            Return CType(results(0),PurchaseItemKit)
        End Function
        
        ''' <summary>
        ''' Starts adding a kit entry with no user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_AddNewAsync(ByVal poik As PurchaseItemKit)
            Me.PurchaseOrderItemKit_AddNewAsync(poik, Nothing)
        End Sub
        
        ''' <summary>
        ''' poik is serialized when the async request is sent, so it should not be changed before
        ''' the completed event.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_AddNewAsync(ByVal poik As PurchaseItemKit, ByVal userState As Object)
            If (Me.PurchaseOrderItemKit_AddNewOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItemKit_AddNewOperationCompleted = AddressOf Me.OnPurchaseOrderItemKit_AddNewOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItemKit_AddNew", New Object() {poik}, Me.PurchaseOrderItemKit_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseOrderItemKit_AddNewCompleted with the returned kit inside its event args.
        ''' </summary>
        Private Sub OnPurchaseOrderItemKit_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItemKit_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItemKit_AddNewCompleted(Me, New PurchaseOrderItemKit_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up information for one serial number and is one of two operations here that also
        ''' send the ServiceOptionsValue header; a response-type object comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItemReceiveSerial_GetInfo", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItemReceiveSerial_GetInfo(ByVal SerialNumber As String) As PurchaseItemReceiveSerial_GetInfo_Response
            ' SerialNumber is sent as a string element exactly as given, with no trimming or
            ' checking in this method.
            Dim results() As Object = Me.Invoke("PurchaseItemReceiveSerial_GetInfo", New Object() {SerialNumber})
            Return CType(results(0),PurchaseItemReceiveSerial_GetInfo_Response)
        End Function
        
        ''' <summary>
        ''' Starts the serial lookup with Nothing as user state.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceiveSerial_GetInfoAsync(ByVal SerialNumber As String)
            Me.PurchaseItemReceiveSerial_GetInfoAsync(SerialNumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async serial lookup sends the same headers, because the attributes are read from the
        ''' synchronous method named in InvokeAsync.
        ''' </summary>
        Public Overloads Sub PurchaseItemReceiveSerial_GetInfoAsync(ByVal SerialNumber As String, ByVal userState As Object)
            If (Me.PurchaseItemReceiveSerial_GetInfoOperationCompleted Is Nothing) Then
                Me.PurchaseItemReceiveSerial_GetInfoOperationCompleted = AddressOf Me.OnPurchaseItemReceiveSerial_GetInfoOperationCompleted
            End If
            Me.InvokeAsync("PurchaseItemReceiveSerial_GetInfo", New Object() {SerialNumber}, Me.PurchaseItemReceiveSerial_GetInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Packs the serial lookup's response object into
        ''' PurchaseItemReceiveSerial_GetInfoCompletedEventArgs and raises the event.
        ''' </summary>
        Private Sub OnPurchaseItemReceiveSerial_GetInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseItemReceiveSerial_GetInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseItemReceiveSerial_GetInfoCompleted(Me, New PurchaseItemReceiveSerial_GetInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes a kit entry by its ID; only AuthHeaderValue is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItemKit_Delete", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItemKit_Delete(ByVal ID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("PurchaseOrderItemKit_Delete", New Object() {ID})
            ' The Boolean outcome is False both for a negative answer and for a Nothing result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the kit delete with no user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_DeleteAsync(ByVal ID As Integer)
            Me.PurchaseOrderItemKit_DeleteAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the kit delete callback on first use, then sends the ID asynchronously.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_DeleteAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.PurchaseOrderItemKit_DeleteOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItemKit_DeleteOperationCompleted = AddressOf Me.OnPurchaseOrderItemKit_DeleteOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItemKit_Delete", New Object() {ID}, Me.PurchaseOrderItemKit_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises PurchaseOrderItemKit_DeleteCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnPurchaseOrderItemKit_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItemKit_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItemKit_DeleteCompleted(Me, New PurchaseOrderItemKit_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single kit entry by its ID and returns it as a PurchaseItemKit.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItemKit_Get", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItemKit_Get(ByVal ID As Integer) As PurchaseItemKit
            Dim results() As Object = Me.Invoke("PurchaseOrderItemKit_Get", New Object() {ID})
            ' As with the other single-object lookups, a Nothing result passes through the cast,
            ' so callers should check before use.
            Return CType(results(0),PurchaseItemKit)
        End Function
        
        ''' <summary>
        ''' Starts the single kit fetch with Nothing as user state.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_GetAsync(ByVal ID As Integer)
            Me.PurchaseOrderItemKit_GetAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the kit fetch callback once and issues the request under the same operation name
        ''' as the synchronous form.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_GetAsync(ByVal ID As Integer, ByVal userState As Object)
            If (Me.PurchaseOrderItemKit_GetOperationCompleted Is Nothing) Then
                Me.PurchaseOrderItemKit_GetOperationCompleted = AddressOf Me.OnPurchaseOrderItemKit_GetOperationCompleted
            End If
            Me.InvokeAsync("PurchaseOrderItemKit_Get", New Object() {ID}, Me.PurchaseOrderItemKit_GetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the fetched kit into PurchaseOrderItemKit_GetCompletedEventArgs and raises the
        ''' completed event.
        ''' </summary>
        Private Sub OnPurchaseOrderItemKit_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurchaseOrderItemKit_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurchaseOrderItemKit_GetCompleted(Me, New PurchaseOrderItemKit_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists all kit entries under one line item, keyed by PurchaseItemID instead of by
        ''' purchase order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseOrderItemKit_ListAll", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseOrderItemKit_ListAll(ByVal PurchaseItemID As Integer) As PurchaseItemKit()
            Dim results() As Object = Me.Invoke("PurchaseOrderItemKit_ListAll", New Object() {PurchaseItemID})
            ' The kit array is cast directly; callers should handle both Nothing and an empty
            ' array.
            Return CType(results(0),PurchaseItemKit())
        End Function
        
        ''' <summary>
        ''' Starts the kit listing asynchronously with Nothing as user state, deferring to the
        ''' two-argument overload.
        ''' </summary>
        Public Overloads Sub PurchaseOrderItemKit_ListAllAsync(ByVal PurchaseItemID As Integer)
            Me.PurchaseOrderItemKit_ListAllAsync(PurchaseItemID, Nothing)
        End Sub
        
    End Class
    
End Namespace
