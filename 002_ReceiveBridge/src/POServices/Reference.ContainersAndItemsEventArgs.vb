' Carries the outcome of asynchronous web-service calls back to their completion handlers, with
' one event-args class per operation. Each class keeps the raw reply array it was built with and
' passes the error, the cancellation flag and the caller's user state to AsyncCompletedEventArgs.
' Its Result property first calls RaiseExceptionIfNecessary, so a failed or cancelled call throws
' instead of returning data. Only after that check does it cast the first array element to the
' operation's reply type. The classes share no state with one another; each instance is built once
' through its Friend constructor and only read after that.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    ''' <summary>
    ''' The three attributes make the debugger step over these members and make the designer open
    ''' the class as code rather than as a component surface; every class in this namespace carries
    ''' the same three. This one reports a single PurchaseOrderInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderInfo2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values in the order received. Only element 0 is ever read, so any
        ''' further elements stay stored but cannot be reached.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend means only code in this assembly can build these args. The exception and
        ''' cancelled values go to the base class, where they later decide whether Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference rather than a copy, so any write the caller makes
            ' to that array afterwards shows through Result.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseOrderInfo
            Get
                ' Runs before the cast. A non-null Error is rethrown wrapped in a
                ' TargetInvocationException, and Cancelled set to True throws
                ' InvalidOperationException, so a handler should test Error and Cancelled before
                ' reading Result.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the reply. A Nothing array throws NullReferenceException, an empty
                ' array throws IndexOutOfRangeException, and a Nothing element comes back as
                ' Nothing.
                Return CType(Me.results(0),PurchaseOrderInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same shape and reply type as the class above, so handlers for either completion can
    ''' pass Result to the same PurchaseOrderInfo-handling code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderInfo_WithPagination_andFiltersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancellation and user state stay in the base class; only the reply values are
        ''' stored on this instance.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseOrderInfo
            Get
                ' The cancel check runs even when results already holds data, so a cancelled call
                ' never exposes its reply through this property.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseOrderInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single PurchaseOrderForSkustackMP. Apart from that reply type, it behaves exactly
    ''' like the other classes in the namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderInfoForSkustackMPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The userState given here stays readable through the base UserState property even when
        ''' Result throws, so a handler can still match a failed completion to the request that
        ''' started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseOrderForSkustackMP
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to a class type accepts only compatible objects. An element of some other
                ' type throws InvalidCastException here rather than returning Nothing.
                Return CType(Me.results(0),PurchaseOrderForSkustackMP)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' First of three classes whose reply is a POContainer_GetAll_Response. They differ only in
    ''' class name, which gives each completion its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class POContainer_GetAllForPOIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The same array object is kept for the whole life of these args, and nothing in this
            ' class resizes or clears it.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As POContainer_GetAll_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' With results = {r}, every read returns that same r instance rather than a new
                ' one, so changes a handler makes to it are seen by every later reader.
                Return CType(Me.results(0),POContainer_GetAll_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Second class with a POContainer_GetAll_Response reply. Because the property name and type
    ''' match, code written against one of the three can read Result from another without change.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class POContainer_GetAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As POContainer_GetAll_Response
            Get
                ' An exception raised here escapes the getter, so reading Result inside a handler
                ' without checking Error first can end the handler early.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),POContainer_GetAll_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Third class with a POContainer_GetAll_Response reply, with the same error-first rule on
    ''' Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class POContainer_GetAll_ByContainerNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As POContainer_GetAll_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Each read repeats both the error check and the cast; nothing is cached between
                ' reads.
                Return CType(Me.results(0),POContainer_GetAll_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single ReceivingContainerInfo. The next class returns the same type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReceivingContainerInfo_WithFiltersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingContainerInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' A reply element of Nothing passes the cast and reaches the caller as Nothing, so
                ' callers must test for it before using its members.
                Return CType(Me.results(0),ReceivingContainerInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Second class with a ReceivingContainerInfo reply. Code that consumes the class above can
    ''' consume this one through Result unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReceivingContainerInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingContainerInfo
            Get
                ' The check throws on every read, not just the first. A handler that catches the
                ' exception and reads Result again gets the same failure again.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReceivingContainerInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of POContainerItem rather than a single object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPOContainerItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Whether the reply is an array or a single value, it is still stored as element 0 of
            ' this object array, so the constructor is identical to the single-object classes.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As POContainerItem()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so editing its elements changes what any later
                ' read of Result sees. An element 0 of Nothing yields Nothing, not an empty array.
                Return CType(Me.results(0),POContainerItem())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a ReceivingContainer_ReceiveProduct_Response. The class that follows returns the
    ''' same type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivingContainer_ReceiveProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingContainer_ReceiveProduct_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' The response object arrives exactly as stored. This getter does no validation of
                ' its contents beyond the type cast.
                Return CType(Me.results(0),ReceivingContainer_ReceiveProduct_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same reply type as the class above; the two differ only by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceivingContainer_ReceiveProduct2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ReceivingContainer_ReceiveProduct_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Like every getter here, this one throws rather than returning Nothing when the
                ' call failed. A Nothing return therefore means the reply itself held Nothing.
                Return CType(Me.results(0),ReceivingContainer_ReceiveProduct_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Third class here that reports a single PurchaseOrderInfo, following the same Result rules as
    ''' the first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderInfo_WithPaginationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseOrderInfo
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseOrderInfo)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of PurchaseItemData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderReceiving_GetPurchaseItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemData()
            Get
                Me.RaiseExceptionIfNecessary
                ' For results = {items}, this returns items directly. Its Length is whatever the
                ' reply held, including zero, and a zero-length array is returned as it is.
                Return CType(Me.results(0),PurchaseItemData())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of PurchaseItemReceiveData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveData()
            Get
                Me.RaiseExceptionIfNecessary
                ' An element holding some other array type fails this cast with
                ' InvalidCastException, because CType checks the element type of the array.
                Return CType(Me.results(0),PurchaseItemReceiveData())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single PurchaseOrderReceivingDetails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderReceivingDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseOrderReceivingDetails
            Get
                Me.RaiseExceptionIfNecessary
                ' Error and cancellation are checked before this cast, so an InvalidCastException
                ' here can only come from a reply element of the wrong type.
                Return CType(Me.results(0),PurchaseOrderReceivingDetails)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an Integer, so Result is a value type and is never Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WarehouseLot_CreateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts from Object to Integer. For example, results = {42} gives 42, and
                ' results = {Nothing} gives 0, because Visual Basic turns Nothing into the default
                ' of a value type. A 0 here can therefore mean either case.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same Integer reply as the class above, with the same zero-for-Nothing behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WarehouseLot_Create_WithRequestObjectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Because Integer is a value type, the returned number is a copy. Changing it has
                ' no effect on the stored element.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WarehouseLot_DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, results = {True} gives True, while results = {Nothing} gives False.
                ' A False alone does not show that a value was actually sent back.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of WarehouseLot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WarehouseLot_GetAllForPOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WarehouseLot()
            Get
                Me.RaiseExceptionIfNecessary
                ' Like the other array getters, this returns the stored array rather than a copy,
                ' so sorting or editing it in one handler affects every later read.
                Return CType(Me.results(0),WarehouseLot())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single POProductInformation. The next class has the same reply type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Products_GetPOInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As POProductInformation
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast runs only after RaiseExceptionIfNecessary returns, so when Error is
                ' set, the contents of results are never inspected.
                Return CType(Me.results(0),POProductInformation)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same POProductInformation reply as the class above and differs only by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Products_GetPOInformation_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As POProductInformation
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),POProductInformation)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a Decimal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Orders_GetProductShipWeightCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Decimal
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, results = {12.5D} gives 12.5, while results = {Nothing} gives 0,
                ' the Decimal default, so a zero does not prove a value was returned.
                Return CType(Me.results(0),Decimal)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of Purchase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrdersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Purchase()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Purchase())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCurrentCompanyIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Uses the same Object-to-Integer conversion as the other Integer classes, so a
                ' Nothing element reads back as 0 rather than throwing.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderIDsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer()
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the Integer classes, an Integer() result is a reference type. A stored
                ' Nothing gives Nothing, not an empty array, so test for Nothing before reading
                ' Length.
                Return CType(Me.results(0),Integer())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of PurchaseOrderInfo, where the other PurchaseOrderInfo classes return one
    ''' object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPurchaseOrderInfosFullCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseOrderInfo()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseOrderInfo())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single GetCompanyBuyerVendorBasicListsResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCompanyBuyerVendorBasicListsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetCompanyBuyerVendorBasicListsResult
            Get
                Me.RaiseExceptionIfNecessary
                ' The result object is returned as stored, so any lists it holds are shared with
                ' every other reader of this Result.
                Return CType(Me.results(0),GetCompanyBuyerVendorBasicListsResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItem_UpdateReceiveCounterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast runs only after the error and cancel checks, so False here comes from
                ' the reply itself or from a Nothing element, never from a failed call.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a Boolean, with the same False-for-Nothing conversion as the other Boolean classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Purchase_AddNewDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an array of PurchaseItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_ListAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItem()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItem())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' First of four classes whose reply is a single PurchaseItem; they differ only in class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_SelectByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItem
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored PurchaseItem instance, so changes made to it by a handler
                ' stay visible to later reads of Result.
                Return CType(Me.results(0),PurchaseItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Second single-PurchaseItem class, with the same Result rules.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_SelectByOrderAndSKUCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItem
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_GetTotalQtyForProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, results = {7} gives 7, while results = {Nothing} gives 0, which
                ' cannot be told apart from a real zero.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Third single-PurchaseItem class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItem
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Fourth single-PurchaseItem class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_CreateNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItem
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItem)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItems_DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single PurchaseItemKit. The class at the end of the namespace returns the same
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItemKit_AddNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemKit
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemKit)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a single PurchaseItemReceiveSerial_GetInfo_Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceiveSerial_GetInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveSerial_GetInfo_Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceiveSerial_GetInfo_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItemKit_DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same PurchaseItemKit reply as the earlier class. Its getter throws on a failed or
    ''' cancelled call before touching results, like every class in the namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItemKit_GetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemKit
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemKit)
            End Get
        End Property
    End Class
    
End Namespace
