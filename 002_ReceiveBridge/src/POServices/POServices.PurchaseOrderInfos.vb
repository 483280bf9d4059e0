' Lets callers reach a remote SOAP service for purchase orders, credit memos and products as if it
' were local, either by blocking or by waiting on an event. For each operation, a blocking
' function packs its arguments into an object array, passes it to the base class's Invoke and
' casts the first returned element to the declared type. Two Async overloads start the same
' request without waiting. The short one forwards with no user state; the long one creates a
' completion delegate on first use, keeps it in a per-operation field and hands it to InvokeAsync.
' When the reply arrives, the library calls that delegate's handler, which wraps the outcome in a
' typed event-args object and raises the matching Completed event if anything is subscribed.
' Credentials and options go out as SOAP headers read from the members named in each method's
' attributes.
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
        ''' Completion handler for the credit-memo query with picked filter and pagination. The test
        ''' reads the hidden backing field that VB creates for the event, named after the event plus
        ''' "Event". If no handler is attached, no event args are built and the call's outcome is
        ''' discarded.
        ''' </summary>
        Private Sub OnGetCreditMemoInfo_withPickedFilter_andPaginationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCreditMemoInfo_withPickedFilter_andPaginationCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs typed as Object, so
                ' this cast recovers the library's result bundle.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied over unchanged. When the call
                ' faulted or was cancelled, handlers must check Error and Cancelled before reading
                ' any result.
                RaiseEvent GetCreditMemoInfo_withPickedFilter_andPaginationCompleted(Me, New GetCreditMemoInfo_withPickedFilter_andPaginationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two SoapHeader attributes make the current values of the members named
        ''' ServiceOptionsValue and AuthHeaderValue travel as SOAP headers with this request.
        ''' Literal use and Wrapped style put the arguments inside one element named after the
        ''' operation, in the request namespace and in parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetCreditMemoInfo", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCreditMemoInfo(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer) As PurchaseOrderInfo
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' equal to the .NET method name. The array must list the arguments in the same order
            ' as the parameter list; for PurchaseID 1001 and WarehouseID 3 it is {1001, 3}. A
            ' server fault comes out of this call as a SoapException, not as a return value.
            Dim results() As Object = Me.Invoke("GetCreditMemoInfo", New Object() {PurchaseID, WarehouseID})
            ' With Wrapped style the unwrapped return value is element 0 of the results. It can be
            ' Nothing if the reply carries no result, so callers should test before using it.
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so handlers of the Completed event cannot
        ''' tell this call apart from other calls to the same operation.
        ''' </summary>
        Public Overloads Sub GetCreditMemoInfoAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer)
            Me.GetCreditMemoInfoAsync(PurchaseID, WarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub GetCreditMemoInfoAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and kept in the
            ' field, so later calls reuse it. The check-then-set has no lock; two threads racing
            ' here would both store delegates to the same handler.
            If (Me.GetCreditMemoInfoOperationCompleted Is Nothing) Then
                Me.GetCreditMemoInfoOperationCompleted = AddressOf Me.OnGetCreditMemoInfoOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply comes back through the cached delegate,
            ' dispatched through the synchronization context captured at this call, so a caller on
            ' a UI thread gets its Completed event on that thread. userState comes back unchanged
            ' in the event args; when calls overlap, pass distinct values so each completion can
            ' be matched to its request.
            Me.InvokeAsync("GetCreditMemoInfo", New Object() {PurchaseID, WarehouseID}, Me.GetCreditMemoInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a GetCreditMemoInfo request started by the Async overloads finishes, succeeds,
        ''' faults or is cancelled. It turns the library's generic arguments into the
        ''' operation-specific args type.
        ''' </summary>
        Private Sub OnGetCreditMemoInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCreditMemoInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetCreditMemoInfoCompletedEventArgs receives the raw Results array; pulling out
                ' and casting element 0 happens inside that args type, not here.
                RaiseEvent GetCreditMemoInfoCompleted(Me, New GetCreditMemoInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same headers, parameters and return type as GetCreditMemoInfo. Only the operation name
        ''' sent to the server differs, so swapping the name strings would quietly call the other
        ''' operation with identical arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfo", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfo(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer) As PurchaseOrderInfo
            ' Arguments are packed as {PurchaseID, WarehouseID}. Reordering the parameters without
            ' reordering this array would send the purchase ID in the warehouse slot with no
            ' compile-time error, because both are Integer.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfo", New Object() {PurchaseID, WarehouseID})
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as user state. Completion handlers should not
        ''' rely on UserState for calls started here.
        ''' </summary>
        Public Overloads Sub GetPurchaseOrderInfoAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer)
            Me.GetPurchaseOrderInfoAsync(PurchaseID, WarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfoAsync(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal userState As Object)
            ' Lazily binds OnGetPurchaseOrderInfoOperationCompleted. This field belongs to this
            ' operation only, so each operation's completions reach its own handler.
            If (Me.GetPurchaseOrderInfoOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderInfoOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfoOperationCompleted
            End If
            ' The operation name must match the one used by the blocking GetPurchaseOrderInfo.
            ' Both resolve the same method metadata, including its SOAP headers and namespaces.
            Me.InvokeAsync("GetPurchaseOrderInfo", New Object() {PurchaseID, WarehouseID}, Me.GetPurchaseOrderInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfoOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the finished GetPurchaseOrderInfo result is silently dropped. A
            ' handler therefore has to be attached before the async call completes, ideally before
            ' it starts.
            If (Not (Me.GetPurchaseOrderInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfoCompleted(Me, New GetPurchaseOrderInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This batch lookup sends both ServiceOptionsValue and AuthHeaderValue headers, like the
        ''' single-order lookups above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfos", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfos(ByVal ids() As Integer) As PurchaseOrderInfo()
            ' The ids array is wrapped as the only element of a new object array, so Invoke sees
            ' one argument, the whole array, matching the single ids parameter. For ids {5, 7, 9}
            ' the packed array has length 1 and its element is {5, 7, 9}.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfos", New Object() {ids})
            ' The reply is cast to an array of PurchaseOrderInfo. Nothing on this side ties its
            ' length or order to ids, so callers should not assume a one-to-one match by position.
            Return CType(results(0),PurchaseOrderInfo())
        End Function
        
        ''' <summary>
        ''' Short form of the batch call; the ids array is passed through as-is, and the caller
        ''' should not change it until the request has been sent.
        ''' </summary>
        Public Overloads Sub GetPurchaseOrderInfosAsync(ByVal ids() As Integer)
            Me.GetPurchaseOrderInfosAsync(ids, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosAsync(ByVal ids() As Integer, ByVal userState As Object)
            ' Same lazy delegate setup as the other operations, kept in this operation's own
            ' field.
            If (Me.GetPurchaseOrderInfosOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderInfosOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosOperationCompleted
            End If
            ' The ids array is wrapped the same way as in the blocking call, so both paths
            ' serialize an identical request body.
            Me.InvokeAsync("GetPurchaseOrderInfos", New Object() {ids}, Me.GetPurchaseOrderInfosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosOperationCompleted(ByVal arg As Object)
            ' Raises GetPurchaseOrderInfosCompleted only when a handler is attached. That event's
            ' args carry an array result instead of a single PurchaseOrderInfo.
            If (Not (Me.GetPurchaseOrderInfosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfosCompleted(Me, New GetPurchaseOrderInfosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only AuthHeaderValue is attached here. Whatever is set in ServiceOptionsValue does not
        ''' reach this summary operation or the other summary variants below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfosSummary", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfosSummary(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal ProductIDOrUPC As String, ByVal VendorName As String) As PurchaseOrderInfoSummaryResponse
            ' Arguments go out in the order PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC,
            ' VendorName. PageNumber is not range-checked on this side, so whether paging starts
            ' at 0 or 1 is up to the server.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfosSummary", New Object() {PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC, VendorName})
            ' The summary reply is a PurchaseOrderInfoSummaryResponse, not a list of
            ' PurchaseOrderInfo; every summary variant in this class returns the same type.
            Return CType(results(0),PurchaseOrderInfoSummaryResponse)
        End Function
        
        ''' <summary>
        ''' Forwards the four filter values plus a Nothing user state to the full overload.
        ''' </summary>
        Public Overloads Sub GetPurchaseOrderInfosSummaryAsync(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal ProductIDOrUPC As String, ByVal VendorName As String)
            Me.GetPurchaseOrderInfosSummaryAsync(PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC, VendorName, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosSummaryAsync(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal ProductIDOrUPC As String, ByVal VendorName As String, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfosSummaryOperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderInfosSummaryOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosSummaryOperationCompleted
            End If
            ' The four-element argument array must match the blocking call's array element for
            ' element, since both describe the same server operation.
            Me.InvokeAsync("GetPurchaseOrderInfosSummary", New Object() {PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC, VendorName}, Me.GetPurchaseOrderInfosSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosSummaryOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other handlers. It builds the summary-specific args
            ' type that wraps a PurchaseOrderInfoSummaryResponse.
            If (Not (Me.GetPurchaseOrderInfosSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfosSummaryCompleted(Me, New GetPurchaseOrderInfosSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The _New variant keeps the first four parameters of GetPurchaseOrderInfosSummary and
        ''' adds WarehouseID, OnlyReleaseForReceiving and ReceiveFilter. It is a separate server
        ''' operation, not an overload of the older one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfosSummary_New", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfosSummary_New(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal ProductIDOrUPC As String, ByVal VendorName As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal ReceiveFilter As Integer) As PurchaseOrderInfoSummaryResponse
            ' Seven arguments in fixed order. ReceiveFilter is a plain Integer passed through
            ' unchecked, so its allowed values are defined only by the server.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfosSummary_New", New Object() {PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC, VendorName, WarehouseID, OnlyReleaseForReceiving, ReceiveFilter})
            Return CType(results(0),PurchaseOrderInfoSummaryResponse)
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_NewAsync(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal ProductIDOrUPC As String, ByVal VendorName As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal ReceiveFilter As Integer)
            ' Seven filter values plus Nothing as user state; any new parameter must be threaded
            ' through this overload, the full overload and both argument arrays.
            Me.GetPurchaseOrderInfosSummary_NewAsync(PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC, VendorName, WarehouseID, OnlyReleaseForReceiving, ReceiveFilter, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_NewAsync(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal ProductIDOrUPC As String, ByVal VendorName As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal ReceiveFilter As Integer, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfosSummary_NewOperationCompleted Is Nothing) Then
                ' Caches the delegate for the _New summary in its own field, separate from the
                ' older summary's field, so both can be in flight at once.
                Me.GetPurchaseOrderInfosSummary_NewOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosSummary_NewOperationCompleted
            End If
            ' The operation name here includes the "_New" suffix. Leaving it off would route the
            ' request through the older four-parameter method's metadata with seven arguments.
            Me.InvokeAsync("GetPurchaseOrderInfosSummary_New", New Object() {PageNumber, IncludeOnlyOpenPOs, ProductIDOrUPC, VendorName, WarehouseID, OnlyReleaseForReceiving, ReceiveFilter}, Me.GetPurchaseOrderInfosSummary_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosSummary_NewOperationCompleted(ByVal arg As Object)
            ' Raises the _New completion event. Its args type differs from the older summary's
            ' even though both wrap the same response type.
            If (Not (Me.GetPurchaseOrderInfosSummary_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfosSummary_NewCompleted(Me, New GetPurchaseOrderInfosSummary_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up summaries by vendor invoice number, scoped by WarehouseID and
        ''' OnlyReleaseForReceiving. Unlike the product/vendor search, it has no IncludeOnlyOpenPOs
        ''' or ReceiveFilter parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfosSummary_ByVendorInvoiceNumber", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfosSummary_ByVendorInvoiceNumber(ByVal PageNumber As Integer, ByVal VendorInvoiceNumber As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean) As PurchaseOrderInfoSummaryResponse
            ' Example packing: page 1, invoice "INV-1", warehouse 2, True gives {1, "INV-1", 2,
            ' True}, matching the parameter order.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfosSummary_ByVendorInvoiceNumber", New Object() {PageNumber, VendorInvoiceNumber, WarehouseID, OnlyReleaseForReceiving})
            Return CType(results(0),PurchaseOrderInfoSummaryResponse)
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberAsync(ByVal PageNumber As Integer, ByVal VendorInvoiceNumber As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean)
            ' Forwards to the full overload with no user state.
            Me.GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberAsync(PageNumber, VendorInvoiceNumber, WarehouseID, OnlyReleaseForReceiving, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberAsync(ByVal PageNumber As Integer, ByVal VendorInvoiceNumber As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberOperationCompleted Is Nothing) Then
                ' Binds this operation's own handler on first use; until then the field is
                ' Nothing.
                Me.GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosSummary_ByVendorInvoiceNumberOperationCompleted
            End If
            ' Asynchronous form of the invoice-number search, sending the same four arguments in
            ' the same order as the blocking call.
            Me.InvokeAsync("GetPurchaseOrderInfosSummary_ByVendorInvoiceNumber", New Object() {PageNumber, VendorInvoiceNumber, WarehouseID, OnlyReleaseForReceiving}, Me.GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosSummary_ByVendorInvoiceNumberOperationCompleted(ByVal arg As Object)
            ' Raises the invoice-number completion event only when subscribed; otherwise the reply
            ' is dropped.
            If (Not (Me.GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompleted(Me, New GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as the vendor-invoice search, with a TrackingNumber string in the
        ''' second position instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfosSummary_ByTrackingNumber", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfosSummary_ByTrackingNumber(ByVal PageNumber As Integer, ByVal TrackingNumber As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean) As PurchaseOrderInfoSummaryResponse
            ' Because both strings sit in the same position, swapping the two operation names
            ' would search the wrong field without any type error.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfosSummary_ByTrackingNumber", New Object() {PageNumber, TrackingNumber, WarehouseID, OnlyReleaseForReceiving})
            Return CType(results(0),PurchaseOrderInfoSummaryResponse)
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_ByTrackingNumberAsync(ByVal PageNumber As Integer, ByVal TrackingNumber As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean)
            ' Forwards to the full overload with Nothing as user state.
            Me.GetPurchaseOrderInfosSummary_ByTrackingNumberAsync(PageNumber, TrackingNumber, WarehouseID, OnlyReleaseForReceiving, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_ByTrackingNumberAsync(ByVal PageNumber As Integer, ByVal TrackingNumber As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted Is Nothing) Then
                ' Lazily stores the tracking-number completion delegate for reuse by later calls.
                Me.GetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted
            End If
            ' Starts the tracking-number search in the background; completion is reported through
            ' OnGetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted.
            Me.InvokeAsync("GetPurchaseOrderInfosSummary_ByTrackingNumber", New Object() {PageNumber, TrackingNumber, WarehouseID, OnlyReleaseForReceiving}, Me.GetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted(ByVal arg As Object)
            ' Builds the tracking-number-specific event args from the library's result bundle when
            ' a handler exists.
            If (Not (Me.GetPurchaseOrderInfosSummary_ByTrackingNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfosSummary_ByTrackingNumberCompleted(Me, New GetPurchaseOrderInfosSummary_ByTrackingNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Searches by PO description and, unlike the invoice and tracking searches, also accepts
        ''' IncludeOnlyOpenPOs and ReceiveFilter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfosSummary_ByPODescription", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfosSummary_ByPODescription(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal Description As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal ReceiveFilter As Integer) As PurchaseOrderInfoSummaryResponse
            ' Six arguments: PageNumber, IncludeOnlyOpenPOs, Description, WarehouseID,
            ' OnlyReleaseForReceiving, ReceiveFilter. The two Booleans are not adjacent, so
            ' keeping this order matters.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfosSummary_ByPODescription", New Object() {PageNumber, IncludeOnlyOpenPOs, Description, WarehouseID, OnlyReleaseForReceiving, ReceiveFilter})
            Return CType(results(0),PurchaseOrderInfoSummaryResponse)
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_ByPODescriptionAsync(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal Description As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal ReceiveFilter As Integer)
            ' Forwards all six filter values with no user state.
            Me.GetPurchaseOrderInfosSummary_ByPODescriptionAsync(PageNumber, IncludeOnlyOpenPOs, Description, WarehouseID, OnlyReleaseForReceiving, ReceiveFilter, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfosSummary_ByPODescriptionAsync(ByVal PageNumber As Integer, ByVal IncludeOnlyOpenPOs As Boolean, ByVal Description As String, ByVal WarehouseID As Integer, ByVal OnlyReleaseForReceiving As Boolean, ByVal ReceiveFilter As Integer, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfosSummary_ByPODescriptionOperationCompleted Is Nothing) Then
                ' Per-operation delegate cache for the description search, created on first use.
                Me.GetPurchaseOrderInfosSummary_ByPODescriptionOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfosSummary_ByPODescriptionOperationCompleted
            End If
            ' Sends the same six-element array as the blocking call, tagged with the caller's
            ' userState.
            Me.InvokeAsync("GetPurchaseOrderInfosSummary_ByPODescription", New Object() {PageNumber, IncludeOnlyOpenPOs, Description, WarehouseID, OnlyReleaseForReceiving, ReceiveFilter}, Me.GetPurchaseOrderInfosSummary_ByPODescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfosSummary_ByPODescriptionOperationCompleted(ByVal arg As Object)
            ' Raises the description-search completion event if any handler is subscribed.
            If (Not (Me.GetPurchaseOrderInfosSummary_ByPODescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfosSummary_ByPODescriptionCompleted(Me, New GetPurchaseOrderInfosSummary_ByPODescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single Product by a string ID, sending only the AuthHeaderValue header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetProduct", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProduct(ByVal ID As String) As Product
            ' The ID is sent as a string, so any numeric or code form the server accepts has to be
            ' formatted by the caller before this call.
            Dim results() As Object = Me.Invoke("GetProduct", New Object() {ID})
            ' Cast to Product. A reply without a product element yields Nothing rather than an
            ' exception here.
            Return CType(results(0),Product)
        End Function
        
        Public Overloads Sub GetProductAsync(ByVal ID As String)
            ' Forwards to the full overload with Nothing as user state.
            Me.GetProductAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub GetProductAsync(ByVal ID As String, ByVal userState As Object)
            ' Binds OnGetProductOperationCompleted once and reuses it for every later asynchronous
            ' product lookup.
            If (Me.GetProductOperationCompleted Is Nothing) Then
                Me.GetProductOperationCompleted = AddressOf Me.OnGetProductOperationCompleted
            End If
            ' Starts the product lookup in the background; the single-element array holds just the
            ' ID.
            Me.InvokeAsync("GetProduct", New Object() {ID}, Me.GetProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductOperationCompleted(ByVal arg As Object)
            ' Raises GetProductCompleted only when a handler is attached.
            If (Not (Me.GetProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductCompleted(Me, New GetProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and both headers as GetPurchaseOrderInfo, but it calls a distinct server
        ''' operation whose name ends in "2", so the two may return different content for the same
        ''' IDs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfo2", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfo2(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer) As PurchaseOrderInfo
            ' Sends {PurchaseID, WarehouseID} under the "GetPurchaseOrderInfo2" name, which must
            ' match this method's name for Invoke to find its metadata.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfo2", New Object() {PurchaseID, WarehouseID})
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfo2Async(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer)
            ' Forwards to the full overload with no user state.
            Me.GetPurchaseOrderInfo2Async(PurchaseID, WarehouseID, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfo2Async(ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal userState As Object)
            ' Lazily caches this operation's completion delegate.
            If (Me.GetPurchaseOrderInfo2OperationCompleted Is Nothing) Then
                Me.GetPurchaseOrderInfo2OperationCompleted = AddressOf Me.OnGetPurchaseOrderInfo2OperationCompleted
            End If
            ' Asynchronous counterpart of GetPurchaseOrderInfo2 with the same argument order.
            Me.InvokeAsync("GetPurchaseOrderInfo2", New Object() {PurchaseID, WarehouseID}, Me.GetPurchaseOrderInfo2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfo2OperationCompleted(ByVal arg As Object)
            ' Builds GetPurchaseOrderInfo2CompletedEventArgs and raises the event only for
            ' subscribers.
            If (Not (Me.GetPurchaseOrderInfo2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfo2Completed(Me, New GetPurchaseOrderInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The most heavily parameterized lookup. It returns one PurchaseOrderInfo for one purchase
        ''' ID, limited to one page and narrowed by receive status, product, bin quantity,
        ''' cross-dock calculation, release flag and pallet. It sends both ServiceOptionsValue and
        ''' AuthHeaderValue headers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ServiceOptionsValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.evnolia.com/GetPurchaseOrderInfo_WithPagination_andFilters", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderInfo_WithPagination_andFilters(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ReceivedFilter As Integer, ByVal ProductIDFilter As String, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal IncludeAvailQtyInCrossDockCalculation As Boolean, ByVal OnlyReleaseForReceiving As Boolean, ByVal PalletFilter As String) As PurchaseOrderInfo
            ' Nine positional arguments. The three Booleans sit side by side
            ' (ExcludeBinsWithNoExistingQty, IncludeAvailQtyInCrossDockCalculation,
            ' OnlyReleaseForReceiving), so swapping any two in the array would compile and send
            ' the wrong flags. Example: page 1, PO 1001, warehouse 3, filter 0, Nothing, True,
            ' False, True, "P1" gives {1, 1001, 3, 0, Nothing, True, False, True, "P1"}.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderInfo_WithPagination_andFilters", New Object() {PageNumber, PurchaseID, WarehouseID, ReceivedFilter, ProductIDFilter, ExcludeBinsWithNoExistingQty, IncludeAvailQtyInCrossDockCalculation, OnlyReleaseForReceiving, PalletFilter})
            Return CType(results(0),PurchaseOrderInfo)
        End Function
        
        Public Overloads Sub GetPurchaseOrderInfo_WithPagination_andFiltersAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ReceivedFilter As Integer, ByVal ProductIDFilter As String, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal IncludeAvailQtyInCrossDockCalculation As Boolean, ByVal OnlyReleaseForReceiving As Boolean, ByVal PalletFilter As String)
            ' Forwards all nine filters with Nothing as user state; keep its argument order
            ' identical to the full overload's parameters.
            Me.GetPurchaseOrderInfo_WithPagination_andFiltersAsync(PageNumber, PurchaseID, WarehouseID, ReceivedFilter, ProductIDFilter, ExcludeBinsWithNoExistingQty, IncludeAvailQtyInCrossDockCalculation, OnlyReleaseForReceiving, PalletFilter, Nothing)
        End Sub
        
        Public Overloads Sub GetPurchaseOrderInfo_WithPagination_andFiltersAsync(ByVal PageNumber As Integer, ByVal PurchaseID As Integer, ByVal WarehouseID As Integer, ByVal ReceivedFilter As Integer, ByVal ProductIDFilter As String, ByVal ExcludeBinsWithNoExistingQty As Boolean, ByVal IncludeAvailQtyInCrossDockCalculation As Boolean, ByVal OnlyReleaseForReceiving As Boolean, ByVal PalletFilter As String, ByVal userState As Object)
            If (Me.GetPurchaseOrderInfo_WithPagination_andFiltersOperationCompleted Is Nothing) Then
                ' Binds the handler for this paginated lookup once and keeps it in this
                ' operation's field.
                Me.GetPurchaseOrderInfo_WithPagination_andFiltersOperationCompleted = AddressOf Me.OnGetPurchaseOrderInfo_WithPagination_andFiltersOperationCompleted
            End If
            ' Uses the same nine-element array as the blocking call, so the server cannot tell
            ' which path issued the request.
            Me.InvokeAsync("GetPurchaseOrderInfo_WithPagination_andFilters", New Object() {PageNumber, PurchaseID, WarehouseID, ReceivedFilter, ProductIDFilter, ExcludeBinsWithNoExistingQty, IncludeAvailQtyInCrossDockCalculation, OnlyReleaseForReceiving, PalletFilter}, Me.GetPurchaseOrderInfo_WithPagination_andFiltersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPurchaseOrderInfo_WithPagination_andFiltersOperationCompleted(ByVal arg As Object)
            ' Last completion handler: raises the paginated-lookup event only if a handler is
            ' attached, carrying UserState so overlapping page requests can be told apart.
            If (Not (Me.GetPurchaseOrderInfo_WithPagination_andFiltersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPurchaseOrderInfo_WithPagination_andFiltersCompleted(Me, New GetPurchaseOrderInfo_WithPagination_andFiltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
