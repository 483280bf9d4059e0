' Carries the outcome of asynchronous web service calls to their completed-event handlers, with
' one argument type per operation. Every class derives from AsyncCompletedEventArgs. Each
' constructor passes the error, cancellation flag and user state to the base class and keeps the
' raw result array it was given. Reading Result first calls RaiseExceptionIfNecessary, so a failed
' or cancelled call throws instead of yielding a value; only then is the first array element cast
' or converted to the operation's return type. The classes share no state, and each instance wraps
' the outcome of a single call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    ''' <summary>
    ''' Completion data for a call whose reply is a PurchaseItemKit array. GeneratedCode marks the
    ''' class as tool output. DebuggerStepThrough makes the debugger step over these members instead
    ''' of into them. DesignerCategory("code") makes design tools open the class as plain code
    ''' rather than as a designer surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItemKit_ListAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds every value the reply produced, in reply order. Result reads only index 0 and
        ''' ignores any others. The field keeps the caller's array reference itself, not a copy, so
        ''' later changes to that array are seen by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly. The base constructor stores exception,
        ''' cancelled and userState, which handlers read back as Error, Cancelled and UserState.
        ''' When several calls are in flight, userState is how a handler tells one reply from
        ''' another.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemKit()
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled. The cast below is therefore
                ' reached only for a call that completed. The check runs on every read, because
                ' nothing is cached.
                Me.RaiseExceptionIfNecessary
                ' The cast checks the runtime type of the array itself, not its elements. A
                ' PurchaseItemKit() passes, but an Object() holding only PurchaseItemKit items
                ' throws InvalidCastException. A Nothing element comes back as Nothing, and a
                ' Nothing or empty results array fails on the index.
                Return CType(Me.results(0),PurchaseItemKit())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the list class above, but the reply is one PurchaseItemKit object rather than
    ''' an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseOrderItemKit_UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemKit
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element is returned as Nothing with no error. An element of an
                ' unrelated class throws InvalidCastException.
                Return CType(Me.results(0),PurchaseItemKit)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a reply of one PurchaseItemReceiveSession. The update, get-session and last-session
    ''' classes below return the same type, yet the classes are distinct and cannot stand in for one
    ''' another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceiveSession_AddNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The constructor stores results even when cancelled is True or exception is set. Result
        ''' still throws in that case, because the base check runs before the array is touched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveSession
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceiveSession)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is a Boolean flag. Unlike the object-returning classes, the value is converted here
    ''' rather than merely cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceiveSession_DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean goes through the runtime conversion. Nothing
                ' becomes False, a boxed Integer 2 becomes True, and the string "False" becomes
                ' False. A missing element therefore reads the same as a False reply, and only
                ' Error tells a failure apart.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is an updated PurchaseItemReceiveSession, read the same way as in the add-new class
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceiveSession_UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveSession
            Get
                ' If a Completed handler reads Result without first testing Error, the failure is
                ' rethrown wrapped in a TargetInvocationException. The original exception is in
                ' its InnerException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceiveSession)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the reply for fetching one PurchaseItemReceiveSession.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceiveSession_GetSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveSession
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing value at index 0 is returned as Nothing with no exception, so callers
                ' need their own null test before using the session.
                Return CType(Me.results(0),PurchaseItemReceiveSession)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is an array of PurchaseItemReceiveSession.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceiveSession_GetAllSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveSession()
            Get
                Me.RaiseExceptionIfNecessary
                ' A zero-length array at index 0 comes back as a zero-length array, which is
                ' distinct from Nothing. Code that loops over the result must still guard against
                ' Nothing.
                Return CType(Me.results(0),PurchaseItemReceiveSession())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is one PurchaseItemReceiveSession, typed the same as in the get-session class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReceiveSession_GetLastSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' No validation happens here. A wrong-typed or missing element surfaces only when
            ' Result is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceiveSession
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceiveSession)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean reply for a queued inventory job.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueueJobForInventoryCalcuationWhenReceivingPOinRBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion applies: a boxed Double 0.0 reads as False, and any
                ' nonzero number, such as 0.5, reads as True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Integer reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueueJobForInventoryCalcuationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Integer uses the runtime conversion, which rounds half to even: a boxed
                ' Double 2.5 gives 2 and 3.5 gives 4. Nothing gives 0. A value outside the Integer
                ' range throws OverflowException, and a non-numeric string throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is one RBQueuedJobDetails object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueueJobForInventoryCalculationSKUsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RBQueuedJobDetails
            Get
                Me.RaiseExceptionIfNecessary
                ' This is a cast, not a conversion. The element must already be an
                ' RBQueuedJobDetails instance or Nothing, otherwise InvalidCastException is
                ' thrown.
                Return CType(Me.results(0),RBQueuedJobDetails)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Shares its Result type with the SKUs class above; only the class identity differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QueueJobForInventoryCalculationWithInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RBQueuedJobDetails
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RBQueuedJobDetails)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is a single PurchaseItemReceive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceiveSingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The constructor does no checking. An empty results array is accepted here and fails
            ' only later, with IndexOutOfRangeException, when Result is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is an array of PurchaseItemReceive. AddNew3, AddNew_Bulk, AddNew_Single, AddNew4 and
    ''' the three ListAll classes below read the same array type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_AddNew2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                ' Array covariance lets an array typed with a subclass of PurchaseItemReceive pass
                ' this cast. Writing a base-typed item into such a returned array would then throw
                ' ArrayTypeMismatchException.
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Array reply, read exactly as in the AddNew2 class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_AddNew3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored array is the object handed in. Result returns the element at index 0
            ' itself, so a handler that changes the returned array changes what later reads see.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is one PurchaseItemReceivePallet_Response object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_PalletCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceivePallet_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' This getter can throw three kinds of exception: TargetInvocationException for a
                ' failed call, InvalidOperationException for a cancelled one, and
                ' InvalidCastException for a mismatched element.
                Return CType(Me.results(0),PurchaseItemReceivePallet_Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Array reply for a bulk add.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_AddNew_BulkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                ' No length check is made, so a zero-length array is returned as it is.
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is an array of PurchaseItemReceive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_AddNew_SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is an array of PurchaseItemReceive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_AddNew4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                ' The element at index 0 is returned as a typed array. A Nothing element yields
                ' Nothing rather than an empty array.
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is a single PurchaseItemReceive, unlike the numbered AddNew classes above, which
    ''' return arrays.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_AddNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_UpdateLocationBinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Each read of Result re-runs both the failure check and the conversion. The base
                ' state is fixed at construction, so the check gives the same outcome every time.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean reply for the by-name variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_UpdateLocationBin_ByNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing at index 0 reads as False, the same as an explicit False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is a PurchaseItemReceive_UpdateLocationBin_Result object rather than the Boolean
    ''' returned by the two classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_UpdateLocationBin_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive_UpdateLocationBin_Result
            Get
                Me.RaiseExceptionIfNecessary
                ' A cast to a class type: a Nothing element passes through as Nothing, and any
                ' other type throws InvalidCastException.
                Return CType(Me.results(0),PurchaseItemReceive_UpdateLocationBin_Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same Result type as the class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_UpdateLocationBin_ByName_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive_UpdateLocationBin_Result
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive_UpdateLocationBin_Result)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is one WarehouseBin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WarehouseBin_GetByNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WarehouseBin
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing, so callers must test for it before
                ' reading members of the bin.
                Return CType(Me.results(0),WarehouseBin)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Integer reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_QueueJobForAverageCostCalculationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing at index 0 yields 0, so a zero here may mean an absent value as well as
                ' a returned zero.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_DeleteCompletedEventArgs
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
    ''' Reply is a single, updated PurchaseItemReceive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is a single PurchaseItemReceive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_GetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Array reply for a list filtered by purchase item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_ListAllByPurchaseItemIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Array reply for a list filtered by session.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_ListAllBySessionIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Array reply for a list filtered by purchase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_ListAllByPurchaseIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns a PurchaseItemReceive, whereas ReceiveSession_GetLastSessionCompletedEventArgs
    ''' returns a PurchaseItemReceiveSession, so handlers written for one cannot be used for the
    ''' other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemReceive_GetLastSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemReceive
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemReceive)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reply is one PurchaseItemKitReceive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemKitReceive_AddNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PurchaseItemKitReceive
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),PurchaseItemKitReceive)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurchaseItemKitReceive_DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime conversion turns Nothing into False and any nonzero number into
                ' True, so a False result does not by itself show that a value was returned.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
