' Client-side calls to a remote SOAP web service for manual serial entry on purchase items, random
' serial generation and return (RMA) lookups. Each operation has a blocking function that hands
' its arguments to the inherited Invoke and casts the first result. It also has a short Async
' overload that forwards a Nothing userState, and a long Async overload that starts the same
' request through InvokeAsync. The long overload creates a completion delegate on first use,
' stores it in a per-operation field and reuses it on later calls. When a request ends, the
' matching private handler turns the callback argument into InvokeCompletedEventArgs and raises
' that operation's Completed event with typed event args.
Option Strict On
Option Explicit On


Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each SoapHeader attribute makes the protocol read the member it names, here
        ''' ServiceOptionsValue and AuthHeaderValue, and write that value into the SOAP envelope
        ''' before sending. Literal use with the Wrapped style puts one request element named after
        ''' the operation around one child element per parameter, in the namespace given here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Product_AddManualSerial", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Product_AddManualSerial(ByVal serials() As PurchaseItemReceiveSerial) As Boolean
            ' The whole serials array is wrapped as one element of the parameter array. Arrays of
            ' a reference type convert to Object(), so passing serials directly would spread its
            ' items out as separate parameters. With three serials, the parameter array still has
            ' length 1. The string must match this method's name, because Invoke finds the
            ' method's serialization metadata by that name. A SOAP fault from the service surfaces
            ' here as an exception, not as a False result.
            Dim results() As Object = Me.Invoke("Product_AddManualSerial", New Object() {serials})
            ' Invoke returns the deserialized output values with the return value first, so index
            ' 0 holds the service's Boolean answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload: with no userState, the completion event reports Nothing in
        ''' UserState.
        ''' </summary>
        Public Overloads Sub Product_AddManualSerialAsync(ByVal serials() As PurchaseItemReceiveSerial)
            Me.Product_AddManualSerialAsync(serials, Nothing)
        End Sub
        
        Public Overloads Sub Product_AddManualSerialAsync(ByVal serials() As PurchaseItemReceiveSerial, ByVal userState As Object)
            ' The callback delegate is created only on the first async call and kept in the field,
            ' so every later call passes the same instance instead of allocating a new one.
            If (Me.Product_AddManualSerialOperationCompleted Is Nothing) Then
                Me.Product_AddManualSerialOperationCompleted = AddressOf Me.OnProduct_AddManualSerialOperationCompleted
            End If
            ' Returns at once while the request runs in the background. When it ends, the stored
            ' delegate is called through the synchronization context captured at this call, so a
            ' UI caller gets the event on the thread that started it. userState is also the key
            ' that CancelAsync takes to cancel this pending call.
            Me.InvokeAsync("Product_AddManualSerial", New Object() {serials}, Me.Product_AddManualSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnProduct_AddManualSerialOperationCompleted(ByVal arg As Object)
            ' VB backs each event with a hidden delegate field whose name ends in Event. Testing
            ' that field skips the cast and the event-args allocation when nothing is subscribed;
            ' RaiseEvent on its own would already do nothing without handlers.
            If (Not (Me.Product_AddManualSerialCompletedEvent) Is Nothing) Then
                ' The argument is typed Object only because of the callback signature; InvokeAsync
                ' passes an InvokeCompletedEventArgs here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on unchanged, so a failed or cancelled
                ' call still raises the event. Handlers should check Error and Cancelled before
                ' reading the result.
                RaiseEvent Product_AddManualSerialCompleted(Me, New Product_AddManualSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only the authentication header goes with this operation; ServiceOptionsValue is not
        ''' attached, unlike Product_AddManualSerial.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_AddForManualSerialAdd", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_AddForManualSerialAdd(ByVal ProductID As String, ByVal ProductName As String, ByVal Qty As Integer, ByVal disableInventoryCount As Boolean) As PurchaseItem
            ' The values go in declared order so each one lines up with the element Invoke writes
            ' for it. For example, ("P1", "Widget", 2, False) becomes {"P1", "Widget", 2, False},
            ' with Qty and disableInventoryCount boxed as value types.
            Dim results() As Object = Me.Invoke("PurchaseItem_AddForManualSerialAdd", New Object() {ProductID, ProductName, Qty, disableInventoryCount})
            ' If results(0) is Nothing, the cast passes Nothing through to the caller instead of
            ' failing.
            Return CType(results(0),PurchaseItem)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState to the full overload below.
        ''' </summary>
        Public Overloads Sub PurchaseItem_AddForManualSerialAddAsync(ByVal ProductID As String, ByVal ProductName As String, ByVal Qty As Integer, ByVal disableInventoryCount As Boolean)
            Me.PurchaseItem_AddForManualSerialAddAsync(ProductID, ProductName, Qty, disableInventoryCount, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_AddForManualSerialAddAsync(ByVal ProductID As String, ByVal ProductName As String, ByVal Qty As Integer, ByVal disableInventoryCount As Boolean, ByVal userState As Object)
            ' Creates the completion delegate once and reuses it, as for the other operations.
            If (Me.PurchaseItem_AddForManualSerialAddOperationCompleted Is Nothing) Then
                Me.PurchaseItem_AddForManualSerialAddOperationCompleted = AddressOf Me.OnPurchaseItem_AddForManualSerialAddOperationCompleted
            End If
            ' The parameter array must repeat the same order as the blocking call, because both
            ' paths serialize against the same method description.
            Me.InvokeAsync("PurchaseItem_AddForManualSerialAdd", New Object() {ProductID, ProductName, Qty, disableInventoryCount}, Me.PurchaseItem_AddForManualSerialAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_AddForManualSerialAddOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to
            ' PurchaseItem_AddForManualSerialAddCompleted.
            If (Not (Me.PurchaseItem_AddForManualSerialAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args wrap the raw Results array, so the PurchaseItem still sits
                ' at index 0 of what they receive.
                RaiseEvent PurchaseItem_AddForManualSerialAddCompleted(Me, New PurchaseItem_AddForManualSerialAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authentication header only; no service options header is sent for this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_AttachSerialsManually", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_AttachSerialsManually(ByVal ProductID As String, ByVal ProductName As String, ByVal disableInventoryCount As Boolean, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal SerialsList As String) As PurchaseItem
            ' SerialsList travels as a single string parameter, unlike the array-based serial
            ' operations in this class. WarehouseID is boxed as an Integer, and BinName is passed
            ' as a name rather than an ID.
            Dim results() As Object = Me.Invoke("PurchaseItem_AttachSerialsManually", New Object() {ProductID, ProductName, disableInventoryCount, BinName, WarehouseID, SerialsList})
            Return CType(results(0),PurchaseItem)
        End Function
        
        Public Overloads Sub PurchaseItem_AttachSerialsManuallyAsync(ByVal ProductID As String, ByVal ProductName As String, ByVal disableInventoryCount As Boolean, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal SerialsList As String)
            ' Passes Nothing as userState, so concurrent calls started through this overload
            ' cannot be told apart in the completion event.
            Me.PurchaseItem_AttachSerialsManuallyAsync(ProductID, ProductName, disableInventoryCount, BinName, WarehouseID, SerialsList, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_AttachSerialsManuallyAsync(ByVal ProductID As String, ByVal ProductName As String, ByVal disableInventoryCount As Boolean, ByVal BinName As String, ByVal WarehouseID As Integer, ByVal SerialsList As String, ByVal userState As Object)
            ' Lazy setup of the shared completion delegate for this operation.
            If (Me.PurchaseItem_AttachSerialsManuallyOperationCompleted Is Nothing) Then
                Me.PurchaseItem_AttachSerialsManuallyOperationCompleted = AddressOf Me.OnPurchaseItem_AttachSerialsManuallyOperationCompleted
            End If
            ' The six values must keep the same order as in the blocking
            ' PurchaseItem_AttachSerialsManually.
            Me.InvokeAsync("PurchaseItem_AttachSerialsManually", New Object() {ProductID, ProductName, disableInventoryCount, BinName, WarehouseID, SerialsList}, Me.PurchaseItem_AttachSerialsManuallyOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_AttachSerialsManuallyOperationCompleted(ByVal arg As Object)
            ' The handler runs only when someone has subscribed to
            ' PurchaseItem_AttachSerialsManuallyCompleted.
            If (Not (Me.PurchaseItem_AttachSerialsManuallyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded as received, so a failed attach still reaches
                ' subscribers.
                RaiseEvent PurchaseItem_AttachSerialsManuallyCompleted(Me, New PurchaseItem_AttachSerialsManuallyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authentication header only, although it takes the same serials array type as
        ''' Product_AddManualSerial, which also sends service options.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SerialNumbersNew_SaveMultiple_2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SerialNumbersNew_SaveMultiple_2(ByVal serials() As PurchaseItemReceiveSerial) As Boolean
            ' As in Product_AddManualSerial, the array is wrapped so it reaches the service as one
            ' parameter rather than one per serial.
            Dim results() As Object = Me.Invoke("PurchaseItem_SerialNumbersNew_SaveMultiple_2", New Object() {serials})
            ' Index 0 holds the Boolean return value of the operation.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_SaveMultiple_2Async(ByVal serials() As PurchaseItemReceiveSerial)
            ' Forwards with a Nothing userState.
            Me.PurchaseItem_SerialNumbersNew_SaveMultiple_2Async(serials, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SerialNumbersNew_SaveMultiple_2Async(ByVal serials() As PurchaseItemReceiveSerial, ByVal userState As Object)
            ' One delegate instance per client object is stored and reused on every async call of
            ' this operation.
            If (Me.PurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted Is Nothing) Then
                Me.PurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted = AddressOf Me.OnPurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted
            End If
            ' Starts the request without blocking; completion comes through the stored delegate.
            Me.InvokeAsync("PurchaseItem_SerialNumbersNew_SaveMultiple_2", New Object() {serials}, Me.PurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted(ByVal arg As Object)
            ' Avoids the cast and allocation when no handler is attached.
            If (Not (Me.PurchaseItem_SerialNumbersNew_SaveMultiple_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error, cancel flag and userState are forwarded unchanged to the typed
                ' args.
                RaiseEvent PurchaseItem_SerialNumbersNew_SaveMultiple_2Completed(Me, New PurchaseItem_SerialNumbersNew_SaveMultiple_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authentication header only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_SaveSerials", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_SaveSerials(ByVal ProductID As String, ByVal PurchaseID As Integer, ByVal PurchaseReceiveID As Integer, ByVal WarehouseID As Integer, ByVal BinID As Integer, ByVal SerialsList As String) As Boolean
            ' Order is ProductID, PurchaseID, PurchaseReceiveID, WarehouseID, BinID, SerialsList.
            ' Four of these are Integers, so swapping two of them still compiles but sends the
            ' wrong values. For example, (…, 10, 20, 3, 7, …) must arrive as purchase 10, receive
            ' 20, warehouse 3 and bin 7.
            Dim results() As Object = Me.Invoke("PurchaseItem_SaveSerials", New Object() {ProductID, PurchaseID, PurchaseReceiveID, WarehouseID, BinID, SerialsList})
            ' Index 0 is the Boolean result the service returns for the save.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_SaveSerialsAsync(ByVal ProductID As String, ByVal PurchaseID As Integer, ByVal PurchaseReceiveID As Integer, ByVal WarehouseID As Integer, ByVal BinID As Integer, ByVal SerialsList As String)
            ' Forwards with a Nothing userState.
            Me.PurchaseItem_SaveSerialsAsync(ProductID, PurchaseID, PurchaseReceiveID, WarehouseID, BinID, SerialsList, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_SaveSerialsAsync(ByVal ProductID As String, ByVal PurchaseID As Integer, ByVal PurchaseReceiveID As Integer, ByVal WarehouseID As Integer, ByVal BinID As Integer, ByVal SerialsList As String, ByVal userState As Object)
            ' Creates the completion delegate on first use only.
            If (Me.PurchaseItem_SaveSerialsOperationCompleted Is Nothing) Then
                Me.PurchaseItem_SaveSerialsOperationCompleted = AddressOf Me.OnPurchaseItem_SaveSerialsOperationCompleted
            End If
            ' Must keep the same six-value order as the blocking PurchaseItem_SaveSerials.
            Me.InvokeAsync("PurchaseItem_SaveSerials", New Object() {ProductID, PurchaseID, PurchaseReceiveID, WarehouseID, BinID, SerialsList}, Me.PurchaseItem_SaveSerialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_SaveSerialsOperationCompleted(ByVal arg As Object)
            ' Runs the conversion only when PurchaseItem_SaveSerialsCompleted has subscribers.
            If (Not (Me.PurchaseItem_SaveSerialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed save still raises the event, with Error set.
                RaiseEvent PurchaseItem_SaveSerialsCompleted(Me, New PurchaseItem_SaveSerialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Authentication header only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/PurchaseItem_DeleteSerials", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurchaseItem_DeleteSerials(ByVal ProductID As String, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal BinID As Integer, ByVal SerialsList As String) As Boolean
            ' Differs from PurchaseItem_SaveSerials by having no PurchaseReceiveID, so the array
            ' has five values: ProductID, PurchaseID, WarehouseID, BinID, SerialsList. The Integer
            ' positions must not be shuffled.
            Dim results() As Object = Me.Invoke("PurchaseItem_DeleteSerials", New Object() {ProductID, PurchaseID, WarehouseID, BinID, SerialsList})
            ' Index 0 holds the Boolean the service returns for the delete.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub PurchaseItem_DeleteSerialsAsync(ByVal ProductID As String, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal BinID As Integer, ByVal SerialsList As String)
            ' Forwards with a Nothing userState.
            Me.PurchaseItem_DeleteSerialsAsync(ProductID, PurchaseID, WarehouseID, BinID, SerialsList, Nothing)
        End Sub
        
        Public Overloads Sub PurchaseItem_DeleteSerialsAsync(ByVal ProductID As String, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal BinID As Integer, ByVal SerialsList As String, ByVal userState As Object)
            ' Lazy creation of the shared completion delegate.
            If (Me.PurchaseItem_DeleteSerialsOperationCompleted Is Nothing) Then
                Me.PurchaseItem_DeleteSerialsOperationCompleted = AddressOf Me.OnPurchaseItem_DeleteSerialsOperationCompleted
            End If
            ' Parameter order matches the blocking delete call.
            Me.InvokeAsync("PurchaseItem_DeleteSerials", New Object() {ProductID, PurchaseID, WarehouseID, BinID, SerialsList}, Me.PurchaseItem_DeleteSerialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchaseItem_DeleteSerialsOperationCompleted(ByVal arg As Object)
            ' Skips work when PurchaseItem_DeleteSerialsCompleted has no handlers.
            If (Not (Me.PurchaseItem_DeleteSerialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results and status unchanged.
                RaiseEvent PurchaseItem_DeleteSerialsCompleted(Me, New PurchaseItem_DeleteSerialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends both the service options header and the authentication header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/Purchase_GenerateRandomSerials", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Purchase_GenerateRandomSerials(ByVal PurchaseID As Integer, ByVal OnlyForUnitsNotYetReceived As Boolean) As String()
            ' Two parameters, PurchaseID then OnlyForUnitsNotYetReceived, boxed as Integer and
            ' Boolean.
            Dim results() As Object = Me.Invoke("Purchase_GenerateRandomSerials", New Object() {PurchaseID, OnlyForUnitsNotYetReceived})
            ' Under Option Strict the conversion must be explicit; it succeeds for a string array
            ' or Nothing.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub Purchase_GenerateRandomSerialsAsync(ByVal PurchaseID As Integer, ByVal OnlyForUnitsNotYetReceived As Boolean)
            ' Forwards with a Nothing userState.
            Me.Purchase_GenerateRandomSerialsAsync(PurchaseID, OnlyForUnitsNotYetReceived, Nothing)
        End Sub
        
        Public Overloads Sub Purchase_GenerateRandomSerialsAsync(ByVal PurchaseID As Integer, ByVal OnlyForUnitsNotYetReceived As Boolean, ByVal userState As Object)
            ' Completion delegate created once, then reused.
            If (Me.Purchase_GenerateRandomSerialsOperationCompleted Is Nothing) Then
                Me.Purchase_GenerateRandomSerialsOperationCompleted = AddressOf Me.OnPurchase_GenerateRandomSerialsOperationCompleted
            End If
            ' Same two values in the same order as the blocking call.
            Me.InvokeAsync("Purchase_GenerateRandomSerials", New Object() {PurchaseID, OnlyForUnitsNotYetReceived}, Me.Purchase_GenerateRandomSerialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurchase_GenerateRandomSerialsOperationCompleted(ByVal arg As Object)
            ' Skips event args when nothing listens.
            If (Not (Me.Purchase_GenerateRandomSerialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap Results, so the serial array sits at index 0 there as well.
                RaiseEvent Purchase_GenerateRandomSerialsCompleted(Me, New Purchase_GenerateRandomSerialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both headers are attached, as for Purchase_GenerateRandomSerials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GenerateRandomSerials", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateRandomSerials(ByVal NumberOfSerials As Integer) As String()
            ' Calling GenerateRandomSerials(5) sends the parameter array {5}. How many strings
            ' come back is decided by the service, not checked here.
            Dim results() As Object = Me.Invoke("GenerateRandomSerials", New Object() {NumberOfSerials})
            ' Returns the string array from index 0, or Nothing if the service sent none.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GenerateRandomSerialsAsync(ByVal NumberOfSerials As Integer)
            ' Forwards with a Nothing userState.
            Me.GenerateRandomSerialsAsync(NumberOfSerials, Nothing)
        End Sub
        
        Public Overloads Sub GenerateRandomSerialsAsync(ByVal NumberOfSerials As Integer, ByVal userState As Object)
            ' Lazy delegate setup shared by all async calls of this operation.
            If (Me.GenerateRandomSerialsOperationCompleted Is Nothing) Then
                Me.GenerateRandomSerialsOperationCompleted = AddressOf Me.OnGenerateRandomSerialsOperationCompleted
            End If
            ' Non-blocking start; the result arrives through GenerateRandomSerialsCompleted.
            Me.InvokeAsync("GenerateRandomSerials", New Object() {NumberOfSerials}, Me.GenerateRandomSerialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGenerateRandomSerialsOperationCompleted(ByVal arg As Object)
            ' Skips the cast and allocation when there are no subscribers.
            If (Not (Me.GenerateRandomSerialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancel flag and userState.
                RaiseEvent GenerateRandomSerialsCompleted(Me, New GenerateRandomSerialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both headers are attached.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMAItem_GetSerials", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMAItem_GetSerials(ByVal RMAID As Integer, ByVal ProductID As String) As String()
            ' RMAID is boxed as Integer and ProductID is passed as a string, in that order.
            Dim results() As Object = Me.Invoke("RMAItem_GetSerials", New Object() {RMAID, ProductID})
            ' Explicit cast of index 0 to a string array; Nothing passes through.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub RMAItem_GetSerialsAsync(ByVal RMAID As Integer, ByVal ProductID As String)
            ' Forwards with a Nothing userState.
            Me.RMAItem_GetSerialsAsync(RMAID, ProductID, Nothing)
        End Sub
        
        Public Overloads Sub RMAItem_GetSerialsAsync(ByVal RMAID As Integer, ByVal ProductID As String, ByVal userState As Object)
            ' Creates the completion delegate once.
            If (Me.RMAItem_GetSerialsOperationCompleted Is Nothing) Then
                Me.RMAItem_GetSerialsOperationCompleted = AddressOf Me.OnRMAItem_GetSerialsOperationCompleted
            End If
            ' Same two values in the same order as the blocking call.
            Me.InvokeAsync("RMAItem_GetSerials", New Object() {RMAID, ProductID}, Me.RMAItem_GetSerialsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMAItem_GetSerialsOperationCompleted(ByVal arg As Object)
            ' Runs only with at least one RMAItem_GetSerialsCompleted handler.
            If (Not (Me.RMAItem_GetSerialsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled reach the handler unchanged.
                RaiseEvent RMAItem_GetSerialsCompleted(Me, New RMAItem_GetSerialsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both headers are attached.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMAGetDetails", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMAGetDetails(ByVal RMAID As Integer, ByVal ReturnedToWarehouseID As Integer) As RMAItemSummaryResponse
            ' RMAID and ReturnedToWarehouseID are sent in that order, both as Integers, so
            ' swapping them compiles but looks up the wrong record.
            Dim results() As Object = Me.Invoke("RMAGetDetails", New Object() {RMAID, ReturnedToWarehouseID})
            ' Returns the same RMAItemSummaryResponse type as the other three RMA lookups in this
            ' class, so callers can treat all four results alike.
            Return CType(results(0),RMAItemSummaryResponse)
        End Function
        
        Public Overloads Sub RMAGetDetailsAsync(ByVal RMAID As Integer, ByVal ReturnedToWarehouseID As Integer)
            ' Forwards with a Nothing userState.
            Me.RMAGetDetailsAsync(RMAID, ReturnedToWarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub RMAGetDetailsAsync(ByVal RMAID As Integer, ByVal ReturnedToWarehouseID As Integer, ByVal userState As Object)
            ' Lazy setup of the reused completion delegate.
            If (Me.RMAGetDetailsOperationCompleted Is Nothing) Then
                Me.RMAGetDetailsOperationCompleted = AddressOf Me.OnRMAGetDetailsOperationCompleted
            End If
            ' Parameter order must match the blocking RMAGetDetails.
            Me.InvokeAsync("RMAGetDetails", New Object() {RMAID, ReturnedToWarehouseID}, Me.RMAGetDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMAGetDetailsOperationCompleted(ByVal arg As Object)
            ' Skips work when nothing is subscribed.
            If (Not (Me.RMAGetDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results and status as received.
                RaiseEvent RMAGetDetailsCompleted(Me, New RMAGetDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both headers are attached.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMAGetDetailsByOrderID", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMAGetDetailsByOrderID(ByVal OrderID As Integer, ByVal ReturnedToWarehouseID As Integer) As RMAItemSummaryResponse
            ' Same shape as RMAGetDetails, but the first Integer is read as an order ID instead of
            ' an RMA ID.
            Dim results() As Object = Me.Invoke("RMAGetDetailsByOrderID", New Object() {OrderID, ReturnedToWarehouseID})
            ' The cast yields Nothing if index 0 is Nothing.
            Return CType(results(0),RMAItemSummaryResponse)
        End Function
        
        Public Overloads Sub RMAGetDetailsByOrderIDAsync(ByVal OrderID As Integer, ByVal ReturnedToWarehouseID As Integer)
            ' Forwards with a Nothing userState.
            Me.RMAGetDetailsByOrderIDAsync(OrderID, ReturnedToWarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub RMAGetDetailsByOrderIDAsync(ByVal OrderID As Integer, ByVal ReturnedToWarehouseID As Integer, ByVal userState As Object)
            ' Completion delegate created on first use.
            If (Me.RMAGetDetailsByOrderIDOperationCompleted Is Nothing) Then
                Me.RMAGetDetailsByOrderIDOperationCompleted = AddressOf Me.OnRMAGetDetailsByOrderIDOperationCompleted
            End If
            ' OrderID first, then ReturnedToWarehouseID, as in the blocking call.
            Me.InvokeAsync("RMAGetDetailsByOrderID", New Object() {OrderID, ReturnedToWarehouseID}, Me.RMAGetDetailsByOrderIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMAGetDetailsByOrderIDOperationCompleted(ByVal arg As Object)
            ' Only runs with subscribers attached.
            If (Not (Me.RMAGetDetailsByOrderIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results and status unchanged.
                RaiseEvent RMAGetDetailsByOrderIDCompleted(Me, New RMAGetDetailsByOrderIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both headers are attached.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMAGetDetailsByTracking", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMAGetDetailsByTracking(ByVal TrackingNumber As String, ByVal ReturnedToWarehouseID As Integer) As RMAItemSummaryResponse
            ' The lookup key is a tracking number string; the warehouse ID follows as an Integer.
            Dim results() As Object = Me.Invoke("RMAGetDetailsByTracking", New Object() {TrackingNumber, ReturnedToWarehouseID})
            ' Same response type as the other RMA lookups.
            Return CType(results(0),RMAItemSummaryResponse)
        End Function
        
        Public Overloads Sub RMAGetDetailsByTrackingAsync(ByVal TrackingNumber As String, ByVal ReturnedToWarehouseID As Integer)
            ' Forwards with a Nothing userState.
            Me.RMAGetDetailsByTrackingAsync(TrackingNumber, ReturnedToWarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub RMAGetDetailsByTrackingAsync(ByVal TrackingNumber As String, ByVal ReturnedToWarehouseID As Integer, ByVal userState As Object)
            ' Lazy creation of the shared delegate.
            If (Me.RMAGetDetailsByTrackingOperationCompleted Is Nothing) Then
                Me.RMAGetDetailsByTrackingOperationCompleted = AddressOf Me.OnRMAGetDetailsByTrackingOperationCompleted
            End If
            ' Same two values in the same order as the blocking call.
            Me.InvokeAsync("RMAGetDetailsByTracking", New Object() {TrackingNumber, ReturnedToWarehouseID}, Me.RMAGetDetailsByTrackingOperationCompleted, userState)
        End Sub
        
        Private Sub OnRMAGetDetailsByTrackingOperationCompleted(ByVal arg As Object)
            ' Skips the cast and allocation with no handlers.
            If (Not (Me.RMAGetDetailsByTrackingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded so handlers can tell failure from success.
                RaiseEvent RMAGetDetailsByTrackingCompleted(Me, New RMAGetDetailsByTrackingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both headers are attached.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/RMAGetDetailsByOrderSourceRMANumber", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RMAGetDetailsByOrderSourceRMANumber(ByVal OrderSourceRMANumber As String) As RMAItemSummaryResponse
            ' The only RMA lookup here without a warehouse parameter; it sends one string.
            Dim results() As Object = Me.Invoke("RMAGetDetailsByOrderSourceRMANumber", New Object() {OrderSourceRMANumber})
            ' Returns the deserialized summary from index 0.
            Return CType(results(0),RMAItemSummaryResponse)
        End Function
        
        Public Overloads Sub RMAGetDetailsByOrderSourceRMANumberAsync(ByVal OrderSourceRMANumber As String)
            ' Forwards with a Nothing userState.
            Me.RMAGetDetailsByOrderSourceRMANumberAsync(OrderSourceRMANumber, Nothing)
        End Sub
        
        Public Overloads Sub RMAGetDetailsByOrderSourceRMANumberAsync(ByVal OrderSourceRMANumber As String, ByVal userState As Object)
            ' Assigns the completion delegate on first use, as the other operations do.
            If (Me.RMAGetDetailsByOrderSourceRMANumberOperationCompleted Is Nothing) Then
                Me.RMAGetDetailsByOrderSourceRMANumberOperationCompleted = AddressOf Me.OnRMAGetDetailsByOrderSourceRMANumberOperationCompleted
            End If
            ' The single string parameter must match the blocking call's parameter list.
            Me.InvokeAsync("RMAGetDetailsByOrderSourceRMANumber", New Object() {OrderSourceRMANumber}, Me.RMAGetDetailsByOrderSourceRMANumberOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
