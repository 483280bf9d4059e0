' Defines plain data classes shaped for XML serialization: a receive lock status, note tag sub
' types, a notes response, notes and their tags, an integer-to-string dictionary, and the return
' merchandise records RMA, RMAItem and RMAData. Each class is partial and serializable, and holds
' only private fields behind public read/write properties, with no logic of its own. XmlSerializer
' maps every public property to an element in the declared namespace and fills them back in on
' read. RMAData is the widest container: it nests one RMA, item and note arrays, and several
' lookup dictionaries. RMAGetNotes_Response pairs a notes array with tag sub types. No call order
' is required: a caller creates an instance and sets properties, or reads what deserialization
' filled in.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace POServices
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RecieveLockStatus
        
        ''' <summary>
        ''' Backing field of POId. As an Integer it starts at 0, so an instance that was never
        ''' filled cannot be told apart from one whose POId really arrived as 0.
        ''' </summary>
        Private pOIdField As Integer
        
        ''' <summary>
        ''' Holds whole minutes as an Integer, while RemainingMinutesTotal below is a Decimal. The
        ''' class never computes one from the other, so the two hold whatever values were set or
        ''' deserialized and may disagree.
        ''' </summary>
        Private remainingMinutesField As Integer
        
        ''' <summary>
        ''' Decimal keeps fractional minutes exactly, so 12.5 stays 12.5. The Integer field above
        ''' cannot hold that fraction at all.
        ''' </summary>
        Private remainingMinutesTotalField As Decimal
        
        ''' <summary>
        ''' An unset Date is Date.MinValue. There is no matching "Specified" flag, so that value is
        ''' still written out on serialization rather than being left out.
        ''' </summary>
        Private lockedOnField As Date
        
        ''' <summary>
        ''' Defaults to 0. This field and UserEmail are set independently, and nothing in the class
        ''' keeps them consistent with each other.
        ''' </summary>
        Private lockedByField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing. XmlSerializer leaves a Nothing string out of the output,
        ''' while an empty string is written as an empty element, so readers see these as two
        ''' distinct cases.
        ''' </summary>
        Private userEmailField As String
        
        '''<remarks/>
        Public Property POId() As Integer
            Get
                ' Each getter in this file returns its backing field directly, with no defaulting,
                ' conversion or lazy creation.
                Return Me.pOIdField
            End Get
            Set
                ' Each setter in this file stores the value as given, with no validation and no
                ' change notification. Any range rule, such as a non-negative minute count, must
                ' be kept by the code that fills the object.
                Me.pOIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RemainingMinutes() As Integer
            Get
                Return Me.remainingMinutesField
            End Get
            Set
                Me.remainingMinutesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RemainingMinutesTotal() As Decimal
            Get
                Return Me.remainingMinutesTotalField
            End Get
            Set
                Me.remainingMinutesTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LockedOn() As Date
            Get
                Return Me.lockedOnField
            End Get
            Set
                Me.lockedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LockedBy() As Integer
            Get
                Return Me.lockedByField
            End Get
            Set
                Me.lockedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UserEmail() As String
            Get
                Return Me.userEmailField
            End Get
            Set
                Me.userEmailField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class NoteTagSubType
        
        ''' <summary>
        ''' Numeric identifier, defaulting to 0. It is stored independently of ReferenceID below,
        ''' and neither is derived from the other.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' A String, kept apart from the numeric ID. It is Nothing until set, and is then left out
        ''' of the serialized XML.
        ''' </summary>
        Private referenceIDField As String
        
        ''' <summary>
        ''' Free text name. No length or format rule is applied here.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' The NoteTagType property below shares its name with its type. VB resolves the As clause
        ''' to the type and Me.NoteTagType to the property, so both can coexist in this class.
        ''' </summary>
        Private noteTagTypeField As NoteTagType
        
        ''' <summary>
        ''' Defaults to 0. The class does not use it to filter or scope any of its other values.
        ''' </summary>
        Private clientIDField As Integer
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReferenceID() As String
            Get
                Return Me.referenceIDField
            End Get
            Set
                Me.referenceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoteTagType() As NoteTagType
            Get
                Return Me.noteTagTypeField
            End Get
            Set
                Me.noteTagTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClientID() As Integer
            Get
                Return Me.clientIDField
            End Get
            Set
                Me.clientIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RMAGetNotes_Response
        
        ''' <summary>
        ''' Array of notes, Nothing until assigned. By default XmlSerializer writes a wrapper
        ''' element named after the property, with one child element per note.
        ''' </summary>
        Private notesField() As RMANote
        
        ''' <summary>
        ''' Stored as a separate array from Notes. Any link between a note's tags and these sub
        ''' types comes from matching values, because the class holds no references between them.
        ''' </summary>
        Private tagSubTypesField() As NoteTagSubType
        
        '''<remarks/>
        Public Property Notes() As RMANote()
            Get
                ' Returns the array reference itself, so changing an element through it changes
                ' what this response holds.
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TagSubTypes() As NoteTagSubType()
            Get
                Return Me.tagSubTypesField
            End Get
            Set
                ' Replaces the whole array reference. Assigning Nothing makes the serializer omit
                ' the TagSubTypes element.
                Me.tagSubTypesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RMANote
        
        ''' <summary>
        ''' Note identifier, 0 until set. NoteTag.NoteId values are plain Integers and are not
        ''' checked against it.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' A plain Integer link to an RMA by number. Setting it does not attach the note to any RMA
        ''' instance or to RMAData.Notes.
        ''' </summary>
        Private rMAIDField As Integer
        
        ''' <summary>
        ''' CreatedBy is numeric, while CreatedByUserName and CreatedByFirstName are separate
        ''' strings. The class does not derive the names from this number.
        ''' </summary>
        Private createdByField As Integer
        
        ''' <summary>
        ''' Like every Date here, it is Date.MinValue when unset and is still serialized, so a
        ''' reader must treat that value as "no date".
        ''' </summary>
        Private createdOnField As Date
        
        ''' <summary>
        ''' The note body. Title is a separate field, and either one can be Nothing on its own.
        ''' </summary>
        Private noteField As String
        
        ''' <summary>
        ''' ModifiedOn is independent of CreatedOn. The class does not require it to be later, and
        ''' it does not set it when other fields change.
        ''' </summary>
        Private modifiedOnField As Date
        
        ''' <summary>
        ''' Numeric modifier, paired by meaning with the two ModifiedBy name strings but stored
        ''' separately from them.
        ''' </summary>
        Private modifiedByField As Integer
        
        ''' <summary>
        ''' Held as free text, with no format or value check.
        ''' </summary>
        Private colorField As String
        
        Private createdByUserNameField As String
        
        Private createdByFirstNameField As String
        
        Private modifiedByUserNameField As String
        
        Private modifiedByFirstNameField As String
        
        ''' <summary>
        ''' Boolean, False by default. As a value type it is always written out, unlike the string
        ''' fields that are skipped when Nothing.
        ''' </summary>
        Private isPinnedField As Boolean
        
        Private titleField As String
        
        ''' <summary>
        ''' Each NoteTag in this array carries its own NoteId. The class does not compare those
        ''' values with this note's ID.
        ''' </summary>
        Private tagsField() As NoteTag
        
        ''' <summary>
        ''' TaggedUsers is a single String, while UserNamesToNotify below is a String array. The two
        ''' are stored independently, and neither is built from the other.
        ''' </summary>
        Private taggedUsersField As String
        
        ''' <summary>
        ''' Nothing until assigned. An empty array and Nothing serialize differently: an empty
        ''' wrapper element versus no element at all.
        ''' </summary>
        Private userNamesToNotifyField() As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMAID() As Integer
            Get
                Return Me.rMAIDField
            End Get
            Set
                Me.rMAIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedBy() As Integer
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedOn() As Date
            Get
                Return Me.createdOnField
            End Get
            Set
                Me.createdOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedOn() As Date
            Get
                Return Me.modifiedOnField
            End Get
            Set
                Me.modifiedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedBy() As Integer
            Get
                Return Me.modifiedByField
            End Get
            Set
                Me.modifiedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Color() As String
            Get
                Return Me.colorField
            End Get
            Set
                Me.colorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedByUserName() As String
            Get
                Return Me.createdByUserNameField
            End Get
            Set
                Me.createdByUserNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedByFirstName() As String
            Get
                Return Me.createdByFirstNameField
            End Get
            Set
                Me.createdByFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedByUserName() As String
            Get
                Return Me.modifiedByUserNameField
            End Get
            Set
                Me.modifiedByUserNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ModifiedByFirstName() As String
            Get
                Return Me.modifiedByFirstNameField
            End Get
            Set
                Me.modifiedByFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsPinned() As Boolean
            Get
                Return Me.isPinnedField
            End Get
            Set
                Me.isPinnedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tags() As NoteTag()
            Get
                Return Me.tagsField
            End Get
            Set
                Me.tagsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TaggedUsers() As String
            Get
                Return Me.taggedUsersField
            End Get
            Set
                Me.taggedUsersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UserNamesToNotify() As String()
            Get
                Return Me.userNamesToNotifyField
            End Get
            Set
                ' Assigning Nothing clears the list, and XmlSerializer then omits the element.
                Me.userNamesToNotifyField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class NoteTag
        
        ''' <summary>
        ''' Tag identifier, 0 by default.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Holds the owning note's number as a plain value. It is not kept in step with RMANote.ID
        ''' automatically.
        ''' </summary>
        Private noteIdField As Integer
        
        ''' <summary>
        ''' Tag text. Nothing until set, and then left out of the serialized XML.
        ''' </summary>
        Private nameField As String
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoteId() As Integer
            Get
                Return Me.noteIdField
            End Get
            Set
                Me.noteIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class SerializableDictionaryOfInt32String
        
        ''' <summary>
        ''' Keys and Values are parallel arrays: entry i of Keys pairs with entry i of Values. For
        ''' example, Keys = {3, 7} with Values = {"a", "b"} stands for 3 to "a" and 7 to "b".
        ''' </summary>
        Private keysField() As Integer
        
        ''' <summary>
        ''' The class does not relate the two arrays itself. A consumer building a lookup walks them
        ''' by index and must decide how to treat unequal lengths or repeated keys.
        ''' </summary>
        Private valuesField() As String
        
        '''<remarks/>
        Public Property Keys() As Integer()
            Get
                ' Returns the array reference unchanged, so editing it also edits the pairing seen
                ' through this object.
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Values() As String()
            Get
                Return Me.valuesField
            End Get
            Set
                Me.valuesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RMA
        
        ''' <summary>
        ''' The RMA's item array, Nothing until set. It is a separate reference from RMAData.Items,
        ''' and assigning one does not update the other.
        ''' </summary>
        Private itemsField() As RMAItem
        
        ''' <summary>
        ''' Boolean flag, False by default. It is stored independently of the acknowledgement date
        ''' below.
        ''' </summary>
        Private orderSourceAcknowledgedField As Boolean
        
        ''' <summary>
        ''' Not tied to the flag above: a True flag with Date.MinValue, or the reverse, can both be
        ''' stored.
        ''' </summary>
        Private orderSourceAcknowledgedOnField As Date
        
        ''' <summary>
        ''' IsExported and QBExported further down are two separate Booleans. Setting one has no
        ''' effect on the other.
        ''' </summary>
        Private isExportedField As Boolean
        
        ''' <summary>
        ''' Free text label number. Nothing until set.
        ''' </summary>
        Private aRSLabelNumberField As String
        
        ''' <summary>
        ''' Numeric receiver, 0 by default. It is stored independently of ReceivedOn.
        ''' </summary>
        Private receivedByField As Integer
        
        ''' <summary>
        ''' Date.MinValue until set, and still serialized, so a reader cannot rely on the element's
        ''' absence to mean "not received".
        ''' </summary>
        Private receivedOnField As Date
        
        ''' <summary>
        ''' ClosedOn is independent of StatusCode. The class does not set one when the other
        ''' changes.
        ''' </summary>
        Private closedOnField As Date
        
        ''' <summary>
        ''' Update time paired by name with ShipViaSourceRMAID below. Both are plain stored values.
        ''' </summary>
        Private shipViaSourceRMAUpdatedOnField As Date
        
        ''' <summary>
        ''' A String identifier, unlike the Integer ID. Nothing until set.
        ''' </summary>
        Private shipViaSourceRMAIDField As String
        
        ''' <summary>
        ''' Integer, 0 when no value has been set.
        ''' </summary>
        Private creditMemoIDField As Integer
        
        ''' <summary>
        ''' Vendor-side number kept as text, so leading zeros or letters survive unchanged.
        ''' </summary>
        Private vendorRMANumberField As String
        
        ''' <summary>
        ''' The RMA's own number. RMAItem.RMAID and RMANote.RMAID hold matching Integers by value
        ''' only.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Numeric creator, 0 by default. It is stored independently of CreatedOn.
        ''' </summary>
        Private createdByField As Integer
        
        Private createdOnField As Date
        
        ''' <summary>
        ''' Holds an RMAStatusCodeType value. The class applies no rule about which status may
        ''' follow which.
        ''' </summary>
        Private statusCodeField As RMAStatusCodeType
        
        ''' <summary>
        ''' Defaults to 0. RMAData.CustomerName is a separate string and is not derived from this
        ''' number.
        ''' </summary>
        Private customerIDField As Integer
        
        ''' <summary>
        ''' LastUpdatedOn and LastUpdatedBy are plain values. No setter in the class refreshes them
        ''' when other properties change.
        ''' </summary>
        Private lastUpdatedOnField As Date
        
        Private lastUpdatedByField As Integer
        
        ''' <summary>
        ''' HasAlert and AlertMessage are independent: a message can be stored while the flag is
        ''' False.
        ''' </summary>
        Private hasAlertField As Boolean
        
        Private alertMessageField As String
        
        ''' <summary>
        ''' Free text, Nothing until set.
        ''' </summary>
        Private trackingNumberField As String
        
        Private qBExportedField As Boolean
        
        ''' <summary>
        ''' Integer order reference, 0 by default. It is not checked against the items'
        ''' OriginalOrderID values.
        ''' </summary>
        Private createdForOrderIDField As Integer
        
        ''' <summary>
        ''' Uses RMAApprovalStatusType, a different type from RMAItem's RMAItemApprovalStatusType.
        ''' Header and item approval are stored separately.
        ''' </summary>
        Private approvalStatusField As RMAApprovalStatusType
        
        ''' <summary>
        ''' Boolean, False by default and always serialized.
        ''' </summary>
        Private isSubmittedToPVXField As Boolean
        
        '''<remarks/>
        Public Property Items() As RMAItem()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderSourceAcknowledged() As Boolean
            Get
                Return Me.orderSourceAcknowledgedField
            End Get
            Set
                Me.orderSourceAcknowledgedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderSourceAcknowledgedOn() As Date
            Get
                Return Me.orderSourceAcknowledgedOnField
            End Get
            Set
                Me.orderSourceAcknowledgedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsExported() As Boolean
            Get
                Return Me.isExportedField
            End Get
            Set
                Me.isExportedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ARSLabelNumber() As String
            Get
                Return Me.aRSLabelNumberField
            End Get
            Set
                Me.aRSLabelNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedBy() As Integer
            Get
                Return Me.receivedByField
            End Get
            Set
                Me.receivedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedOn() As Date
            Get
                Return Me.receivedOnField
            End Get
            Set
                Me.receivedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ClosedOn() As Date
            Get
                Return Me.closedOnField
            End Get
            Set
                Me.closedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipViaSourceRMAUpdatedOn() As Date
            Get
                Return Me.shipViaSourceRMAUpdatedOnField
            End Get
            Set
                Me.shipViaSourceRMAUpdatedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipViaSourceRMAID() As String
            Get
                Return Me.shipViaSourceRMAIDField
            End Get
            Set
                Me.shipViaSourceRMAIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditMemoID() As Integer
            Get
                Return Me.creditMemoIDField
            End Get
            Set
                Me.creditMemoIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorRMANumber() As String
            Get
                Return Me.vendorRMANumberField
            End Get
            Set
                Me.vendorRMANumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedBy() As Integer
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedOn() As Date
            Get
                Return Me.createdOnField
            End Get
            Set
                Me.createdOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StatusCode() As RMAStatusCodeType
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CustomerID() As Integer
            Get
                Return Me.customerIDField
            End Get
            Set
                Me.customerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastUpdatedOn() As Date
            Get
                Return Me.lastUpdatedOnField
            End Get
            Set
                Me.lastUpdatedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastUpdatedBy() As Integer
            Get
                Return Me.lastUpdatedByField
            End Get
            Set
                Me.lastUpdatedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HasAlert() As Boolean
            Get
                Return Me.hasAlertField
            End Get
            Set
                Me.hasAlertField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AlertMessage() As String
            Get
                Return Me.alertMessageField
            End Get
            Set
                Me.alertMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TrackingNumber() As String
            Get
                Return Me.trackingNumberField
            End Get
            Set
                Me.trackingNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QBExported() As Boolean
            Get
                Return Me.qBExportedField
            End Get
            Set
                Me.qBExportedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedForOrderID() As Integer
            Get
                Return Me.createdForOrderIDField
            End Get
            Set
                Me.createdForOrderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ApprovalStatus() As RMAApprovalStatusType
            Get
                Return Me.approvalStatusField
            End Get
            Set
                Me.approvalStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsSubmittedToPVX() As Boolean
            Get
                Return Me.isSubmittedToPVXField
            End Get
            Set
                Me.isSubmittedToPVXField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RMAItem
        
        ''' <summary>
        ''' Per-item approval, typed as RMAItemApprovalStatusType. It is not derived from the parent
        ''' RMA's ApprovalStatus.
        ''' </summary>
        Private approvalStatusField As RMAItemApprovalStatusType
        
        ''' <summary>
        ''' Date.MinValue until set, and always written on serialization.
        ''' </summary>
        Private arrivedOnField As Date
        
        ''' <summary>
        ''' Condition kept as free text. No scale values are checked here.
        ''' </summary>
        Private conditionScaleField As String
        
        ''' <summary>
        ''' RestockingFee and RefundAmount are separate Decimals. The class does not subtract one
        ''' from the other, so a refund of 50 with a fee of 5 is stored exactly as 50 and 5.
        ''' </summary>
        Private restockingFeeField As Decimal
        
        ''' <summary>
        ''' Free text notes, Nothing until set.
        ''' </summary>
        Private inspectionNotesField As String
        
        ''' <summary>
        ''' DispositionProductCondition and Disposition are separate strings. ExpectedDisposition
        ''' further down is an Integer, so no conversion happens between them here.
        ''' </summary>
        Private dispositionProductConditionField As String
        
        Private dispositionField As String
        
        ''' <summary>
        ''' Integer warehouse reference, 0 by default.
        ''' </summary>
        Private returnedToWarehouseIDField As Integer
        
        ''' <summary>
        ''' Stored as a String even though it is named like an identifier, so its text is kept as
        ''' given.
        ''' </summary>
        Private originalOrderItemKitItemProductIDField As String
        
        ''' <summary>
        ''' Free text SKU, Nothing until set.
        ''' </summary>
        Private replacementSKUField As String
        
        ''' <summary>
        ''' Boolean flag stored next to QtyReceived. The class itself never adjusts any inventory
        ''' count.
        ''' </summary>
        Private qtyReceivedAddToInventoryField As Boolean
        
        ''' <summary>
        ''' QtyReceived and QtyReturned are independent Integers. A pair such as 3 returned and 2
        ''' received is stored without any check.
        ''' </summary>
        Private qtyReceivedField As Integer
        
        ''' <summary>
        ''' Decimal, so amounts such as 19.99 are held exactly.
        ''' </summary>
        Private refundAmountField As Decimal
        
        Private idField As Integer
        
        ''' <summary>
        ''' The parent RMA's number as a plain Integer. It is not linked to an RMA instance.
        ''' </summary>
        Private rMAIDField As Integer
        
        ''' <summary>
        ''' OriginalOrderID and OriginalOrderItemID are stored separately, with no check that the
        ''' item belongs to the order.
        ''' </summary>
        Private originalOrderIDField As Integer
        
        Private originalOrderItemIDField As Integer
        
        ''' <summary>
        ''' Integer reason number. RMAData.ReturnReasonCodes has Integer keys of the same type, so a
        ''' value here can be matched against those keys.
        ''' </summary>
        Private returnReasonField As Integer
        
        ''' <summary>
        ''' ReturnResolution and ExpectedResoluton share the ReturnResolutionCodeType type but are
        ''' separate fields, so actual and expected values can differ.
        ''' </summary>
        Private returnResolutionField As ReturnResolutionCodeType
        
        ''' <summary>
        ''' NewOrderID and NewOrderItemID stay 0 until set. They are independent of the original
        ''' order fields.
        ''' </summary>
        Private newOrderIDField As Integer
        
        Private newOrderItemIDField As Integer
        
        ''' <summary>
        ''' Free text, Nothing until set.
        ''' </summary>
        Private problemDescriptionField As String
        
        ''' <summary>
        ''' Free text, stored independently of ProblemDescription.
        ''' </summary>
        Private customerSupportCommentsField As String
        
        Private qtyReturnedField As Integer
        
        ''' <summary>
        ''' Kept as text rather than an Integer, so it is unrelated to the numeric ReturnReason.
        ''' </summary>
        Private channelReasonCodeField As String
        
        ''' <summary>
        ''' String identifier, Nothing until set.
        ''' </summary>
        Private orderSourceRMAIDField As String
        
        ''' <summary>
        ''' Free text bin name. No warehouse check is tied to it here.
        ''' </summary>
        Private binNameField As String
        
        Private expectedResolutonField As ReturnResolutionCodeType
        
        ''' <summary>
        ''' An Integer, in contrast with the String Disposition above.
        ''' </summary>
        Private expectedDispositionField As Integer
        
        ''' <summary>
        ''' One String for all serial numbers. RMAData.ProductSerialNumberLength holds separate
        ''' per-product lengths that the class does not apply to this text.
        ''' </summary>
        Private serialNumbersReturnedField As String
        
        '''<remarks/>
        Public Property ApprovalStatus() As RMAItemApprovalStatusType
            Get
                Return Me.approvalStatusField
            End Get
            Set
                Me.approvalStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ArrivedOn() As Date
            Get
                Return Me.arrivedOnField
            End Get
            Set
                Me.arrivedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ConditionScale() As String
            Get
                Return Me.conditionScaleField
            End Get
            Set
                Me.conditionScaleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RestockingFee() As Decimal
            Get
                Return Me.restockingFeeField
            End Get
            Set
                Me.restockingFeeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InspectionNotes() As String
            Get
                Return Me.inspectionNotesField
            End Get
            Set
                Me.inspectionNotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DispositionProductCondition() As String
            Get
                Return Me.dispositionProductConditionField
            End Get
            Set
                Me.dispositionProductConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Disposition() As String
            Get
                Return Me.dispositionField
            End Get
            Set
                Me.dispositionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnedToWarehouseID() As Integer
            Get
                Return Me.returnedToWarehouseIDField
            End Get
            Set
                Me.returnedToWarehouseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalOrderItemKitItemProductID() As String
            Get
                Return Me.originalOrderItemKitItemProductIDField
            End Get
            Set
                Me.originalOrderItemKitItemProductIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReplacementSKU() As String
            Get
                Return Me.replacementSKUField
            End Get
            Set
                Me.replacementSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReceivedAddToInventory() As Boolean
            Get
                Return Me.qtyReceivedAddToInventoryField
            End Get
            Set
                Me.qtyReceivedAddToInventoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReceived() As Integer
            Get
                Return Me.qtyReceivedField
            End Get
            Set
                Me.qtyReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RefundAmount() As Decimal
            Get
                Return Me.refundAmountField
            End Get
            Set
                Me.refundAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMAID() As Integer
            Get
                Return Me.rMAIDField
            End Get
            Set
                Me.rMAIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalOrderID() As Integer
            Get
                Return Me.originalOrderIDField
            End Get
            Set
                Me.originalOrderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalOrderItemID() As Integer
            Get
                Return Me.originalOrderItemIDField
            End Get
            Set
                Me.originalOrderItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnReason() As Integer
            Get
                Return Me.returnReasonField
            End Get
            Set
                Me.returnReasonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnResolution() As ReturnResolutionCodeType
            Get
                Return Me.returnResolutionField
            End Get
            Set
                Me.returnResolutionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewOrderID() As Integer
            Get
                Return Me.newOrderIDField
            End Get
            Set
                Me.newOrderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewOrderItemID() As Integer
            Get
                Return Me.newOrderItemIDField
            End Get
            Set
                Me.newOrderItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProblemDescription() As String
            Get
                Return Me.problemDescriptionField
            End Get
            Set
                Me.problemDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CustomerSupportComments() As String
            Get
                Return Me.customerSupportCommentsField
            End Get
            Set
                Me.customerSupportCommentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReturned() As Integer
            Get
                Return Me.qtyReturnedField
            End Get
            Set
                Me.qtyReturnedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ChannelReasonCode() As String
            Get
                Return Me.channelReasonCodeField
            End Get
            Set
                Me.channelReasonCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderSourceRMAID() As String
            Get
                Return Me.orderSourceRMAIDField
            End Get
            Set
                Me.orderSourceRMAIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BinName() As String
            Get
                Return Me.binNameField
            End Get
            Set
                Me.binNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpectedResoluton() As ReturnResolutionCodeType
            Get
                Return Me.expectedResolutonField
            End Get
            Set
                Me.expectedResolutonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpectedDisposition() As Integer
            Get
                Return Me.expectedDispositionField
            End Get
            Set
                Me.expectedDispositionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNumbersReturned() As String
            Get
                Return Me.serialNumbersReturnedField
            End Get
            Set
                Me.serialNumbersReturnedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RMAData
        
        ''' <summary>
        ''' A separate array reference from RMA.Items. Filling one leaves the other as it was,
        ''' possibly Nothing.
        ''' </summary>
        Private itemsField() As RMAItem
        
        ''' <summary>
        ''' The nested RMA record, Nothing until assigned. Its own fields serialize inside this
        ''' element.
        ''' </summary>
        Private rMAField As RMA
        
        ''' <summary>
        ''' String-to-string dictionary object, Nothing until assigned.
        ''' </summary>
        Private productUPCsField As SerializableDictionaryOfStringString
        
        ''' <summary>
        ''' Integer-to-string dictionary held as parallel Keys and Values arrays.
        ''' RMAItem.ReturnReason values share the key type.
        ''' </summary>
        Private returnReasonCodesField As SerializableDictionaryOfInt32String
        
        ''' <summary>
        ''' Note array, independent of any RMAGetNotes_Response.Notes array.
        ''' </summary>
        Private notesField() As RMANote
        
        ''' <summary>
        ''' Holds text, not an Exception object, so it serializes as a plain string element.
        ''' </summary>
        Private exceptionField As String
        
        ''' <summary>
        ''' Array of OrderItem values, Nothing until assigned.
        ''' </summary>
        Private originalItemsField() As OrderItem
        
        ''' <summary>
        ''' OriginalOrderIDs and OriginalOrderSourceOrderIDs below are separate String arrays. The
        ''' class does not align them by index.
        ''' </summary>
        Private originalOrderIDsField() As String
        
        Private originalOrderSourceOrderIDsField() As String
        
        ''' <summary>
        ''' String-to-Int32 dictionary object, Nothing until assigned.
        ''' </summary>
        Private productSerialNumberLengthField As SerializableDictionaryOfStringInt32
        
        ''' <summary>
        ''' Free text name, not derived from RMA.CustomerID.
        ''' </summary>
        Private customerNameField As String
        
        '''<remarks/>
        Public Property Items() As RMAItem()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMA() As RMA
            Get
                ' The property name RMA matches its type name. The As clause resolves to the type,
                ' so both can coexist.
                Return Me.rMAField
            End Get
            Set
                Me.rMAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductUPCs() As SerializableDictionaryOfStringString
            Get
                Return Me.productUPCsField
            End Get
            Set
                Me.productUPCsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnReasonCodes() As SerializableDictionaryOfInt32String
            Get
                Return Me.returnReasonCodesField
            End Get
            Set
                Me.returnReasonCodesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As RMANote()
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [Exception]() As String
            Get
                ' The brackets only delimit the identifier. Callers and the XML element still use
                ' the name Exception.
                Return Me.exceptionField
            End Get
            Set
                Me.exceptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalItems() As OrderItem()
            Get
                Return Me.originalItemsField
            End Get
            Set
                Me.originalItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalOrderIDs() As String()
            Get
                Return Me.originalOrderIDsField
            End Get
            Set
                Me.originalOrderIDsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OriginalOrderSourceOrderIDs() As String()
            Get
                Return Me.originalOrderSourceOrderIDsField
            End Get
            Set
                Me.originalOrderSourceOrderIDsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductSerialNumberLength() As SerializableDictionaryOfStringInt32
            Get
                Return Me.productSerialNumberLengthField
            End Get
            Set
                Me.productSerialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CustomerName() As String
            Get
                Return Me.customerNameField
            End Get
            Set
                Me.customerNameField = value
            End Set
        End Property
    End Class
    
End Namespace
