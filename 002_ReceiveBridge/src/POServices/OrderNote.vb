' Holds one note attached to an order as a flat set of read/write properties, each backed by its
' own private field with no checks or side effects, so the values set are exactly the values
' serialized. The XmlType attribute fixes the XML namespace the type maps to when the XML
' serializer reads or writes it, and Serializable also allows runtime serialization of the private
' fields.
Imports System.ComponentModel

Namespace POServices

  ''' <summary>
  ''' DebuggerStepThrough makes the debugger skip over these one-line accessors, and
  ''' DesignerCategory("code") makes the designer open the class as code rather than as a design
  ''' surface.
  ''' </summary>
  <Serializable()> <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.9032.0")> <System.Diagnostics.DebuggerStepThrough()> <DesignerCategory("code")>
  <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Orders/OrderNote")>
  Public Class OrderNote

    ''' <summary>
    ''' With no constructor, every field starts at its type default: False, 0, Nothing for the
    ''' strings and the array, and Date.MinValue for the date, so an unset ID or OrderID reads as 0.
    ''' </summary>
    Private isNewField As Boolean

    Private modifiedByField As Integer

    Private createdByField As Integer

    Private idField As Integer

    Private orderIDField As Integer

    Private auditDateField As Date

    Private noteField As String

    Private colorField As String

    Private isPinnedField As Boolean

    Private titleField As String

    Private taggedUsersField As String

    Private userNamesToNotifyField() As String

    '''<remarks/>
    Public Property IsNew() As Boolean
      Get
        Return Me.isNewField
      End Get
      Set
        Me.isNewField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property ModifiedBy() As Integer
      Get
        Return Me.modifiedByField
      End Get
      Set
        Me.modifiedByField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property CreatedBy() As Integer
      Get
        Return Me.createdByField
      End Get
      Set
        Me.createdByField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property ID() As Integer
      Get
        Return Me.idField
      End Get
      Set
        Me.idField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property OrderID() As Integer
      Get
        Return Me.orderIDField
      End Get
      Set
        Me.orderIDField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property AuditDate() As Date
      Get
        Return Me.auditDateField
      End Get
      Set
        Me.auditDateField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property Note() As String
      Get
        Return Me.noteField
      End Get
      Set
        Me.noteField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property Color() As String
      Get
        Return Me.colorField
      End Get
      Set
        Me.colorField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property IsPinned() As Boolean
      Get
        Return Me.isPinnedField
      End Get
      Set
        Me.isPinnedField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property Title() As String
      Get
        Return Me.titleField
      End Get
      Set
        Me.titleField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property TaggedUsers() As String
      Get
        Return Me.taggedUsersField
      End Get
      Set
        Me.taggedUsersField = Value
      End Set
    End Property

    '''<remarks/>
    Public Property UserNamesToNotify() As String()
      Get
        ' Returns the stored array reference itself, so changing an element through the result
        ' changes this note's list as well; the setter likewise keeps the caller's array rather
        ' than a copy.
        Return Me.userNamesToNotifyField
      End Get
      Set
        Me.userNamesToNotifyField = Value
      End Set
    End Property
  End Class


End Namespace
