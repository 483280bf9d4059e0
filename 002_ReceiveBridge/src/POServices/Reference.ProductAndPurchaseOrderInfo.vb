' Declares the data shapes exchanged with an XML web service about purchase orders: one order with
' its lines, per-product lookup tables, serials, receives, notes and lots, a paged summary list,
' and further product properties. Every member is a property that reads or writes one private
' field with no check or side effect, so these classes only carry data. The XmlSerializer turns
' each public property into an XML element with the same name. Key/value tables travel as two
' parallel arrays, Keys and Values, paired by index, because XmlSerializer cannot write a
' Dictionary. Callers fill or read these objects and must keep the arrays aligned themselves.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class Product
        
        '''<remarks/>
        Public Property WalmartAPIRepricerStrategyMaxPrice() As Decimal
            Get
                ' Returns the stored decimal unchanged. If it was never set it is 0, which reads
                ' the same as an explicit zero unless the caller tracks whether it was assigned.
                Return Me.walmartAPIRepricerStrategyMaxPriceField
            End Get
            Set
                ' There is no range check, so zero or negative values are stored and serialized as
                ' given. Any limit must be enforced by the caller or the service.
                Me.walmartAPIRepricerStrategyMaxPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property AggregateLastPositiveDate() As Date
            Get
                ' Holds Date.MinValue until assigned, so a missing value and the smallest date
                ' look the same to code that reads this property.
                Return Me.aggregateLastPositiveDateField
            End Get
            Set
                ' Stores the Date with its Kind. XmlSerializer writes a UTC value with a Z suffix,
                ' a Local value with an offset, and an Unspecified value with no zone, so the Kind
                ' set here decides how the receiver reads the time.
                Me.aggregateLastPositiveDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXEnabled() As Boolean
            Get
                ' A plain flag. False is both the default and an explicit off, so an unset record
                ' behaves as disabled.
                Return Me.pVXEnabledField
            End Get
            Set
                ' Setting this changes nothing else; related fields such as the SKU and item group
                ' stay as they were.
                Me.pVXEnabledField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXMerchantSKU() As String
            Get
                ' Nothing until assigned. XmlSerializer omits an element for a Nothing string but
                ' writes an empty element for an empty string, so the receiver can tell those two
                ' cases apart.
                Return Me.pVXMerchantSKUField
            End Get
            Set
                ' No format or length check; whatever text is assigned is what gets sent.
                Me.pVXMerchantSKUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXItemGroup() As String
            Get
                ' Nothing until assigned, like the other string properties here.
                Return Me.pVXItemGroupField
            End Get
            Set
                ' Stored as given, with no trimming or validation.
                Me.pVXItemGroupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXHSCode() As String
            Get
                ' A free-text code; nothing here checks its digits or layout.
                Return Me.pVXHSCodeField
            End Get
            Set
                ' Assigning an empty string still produces an element, unlike assigning Nothing.
                Me.pVXHSCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXPrice() As Decimal
            Get
                ' Decimal, so the value is written as exact decimal text and suffers no binary
                ' floating-point rounding in transit.
                Return Me.pVXPriceField
            End Get
            Set
                ' Stored even when PVXPriceUseDefault is True; this class does not clear or ignore
                ' the price based on that flag.
                Me.pVXPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXPriceUseDefault() As Boolean
            Get
                ' Read alongside PVXPrice by whatever consumes the record. The two properties are
                ' not linked here, so setting one leaves the other unchanged.
                Return Me.pVXPriceUseDefaultField
            End Get
            Set
                ' Default False, so a newly created object has this flag off until set.
                Me.pVXPriceUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXExported() As Boolean
            Get
                ' A flag with no side effects; setting it does not change any other field of the
                ' product.
                Return Me.pVXExportedField
            End Get
            Set
                ' Assigning True or False only replaces the stored Boolean.
                Me.pVXExportedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXDescription() As String
            Get
                ' Nothing until assigned; long text is not truncated here.
                Return Me.pVXDescriptionField
            End Get
            Set
                ' Stored exactly as given, line breaks included.
                Me.pVXDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property PVXDescriptionUseDefault() As Boolean
            Get
                ' Works with PVXDescription in the same loose way PVXPriceUseDefault works with
                ' PVXPrice; the class itself does not enforce either pairing.
                Return Me.pVXDescriptionUseDefaultField
            End Get
            Set
                ' Default False when never set.
                Me.pVXDescriptionUseDefaultField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property WalmartAPICondition() As WalmartAPIProductCondition
            Get
                ' An enum value. XmlSerializer writes its member name as text, and when reading it
                ' throws InvalidOperationException on a name the enum does not define.
                Return Me.walmartAPIConditionField
            End Get
            Set
                ' A value cast from an integer that matches no enum member can be stored here but
                ' fails when it is serialized.
                Me.walmartAPIConditionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property WalmartAPIEnableSimplifiedShippingSettings() As Boolean
            Get
                ' Default False, so an unset product is sent with this setting off.
                Return Me.walmartAPIEnableSimplifiedShippingSettingsField
            End Get
            Set
                ' Setting this flag has no effect on any other shipping-related property.
                Me.walmartAPIEnableSimplifiedShippingSettingsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseOrderInfoSummaryType
        
        ''' <summary>
        ''' Backing fields, one per property below. Value-type fields start at 0, Date.MinValue or
        ''' False, and strings start at Nothing, which is what a reader sees for elements missing
        ''' from the response.
        ''' </summary>
        Private idField As Integer
        
        Private createdOnField As Date
        
        Private grandTotalField As Decimal
        
        Private vendorIDField As Integer
        
        Private vendorNameField As String
        
        Private descriptionField As String
        
        Private receivingStatusField As String
        
        Private numberOfProductsField As Integer
        
        Private numberOfUnitsOrderedField As Integer
        
        Private numberOfUnitsReceivedField As Integer
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' The order's identifier as the service sent it; 0 means it was never set or the
                ' element was absent.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedOn() As Date
            Get
                ' Date.MinValue when the element was absent from the response.
                Return Me.createdOnField
            End Get
            Set
                Me.createdOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GrandTotal() As Decimal
            Get
                ' Sent and received as exact decimal text. Nothing here checks that it equals the
                ' sum of the order's lines.
                Return Me.grandTotalField
            End Get
            Set
                Me.grandTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorID() As Integer
            Get
                ' Carried next to VendorName with no consistency check between the two.
                Return Me.vendorIDField
            End Get
            Set
                Me.vendorIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorName() As String
            Get
                ' Nothing when absent. Code that displays it should allow for that.
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                ' Free text that may be Nothing.
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivingStatus() As String
            Get
                ' A plain string rather than an enum, so comparisons must match the service's
                ' exact spelling and case; unexpected values are not rejected.
                Return Me.receivingStatusField
            End Get
            Set
                Me.receivingStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfProducts() As Integer
            Get
                ' A count supplied by the service and not computed here.
                Return Me.numberOfProductsField
            End Get
            Set
                Me.numberOfProductsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfUnitsOrdered() As Integer
            Get
                ' Paired with NumberOfUnitsReceived to work out what is still outstanding. For
                ' example, 40 ordered and 25 received leaves 40 − 25 = 15.
                Return Me.numberOfUnitsOrderedField
            End Get
            Set
                Me.numberOfUnitsOrderedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfUnitsReceived() As Integer
            Get
                ' Nothing stops this from being greater than NumberOfUnitsOrdered, so a
                ' subtraction like the one above can come out negative.
                Return Me.numberOfUnitsReceivedField
            End Get
            Set
                Me.numberOfUnitsReceivedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseOrderInfoSummaryResponse
        
        ''' <summary>
        ''' Paging state returned with each batch of summaries.
        ''' </summary>
        Private totalPagesField As Integer
        
        Private currentPageField As Integer
        
        Private itemsField() As PurchaseOrderInfoSummaryType
        
        '''<remarks/>
        Public Property TotalPages() As Integer
            Get
                ' With TotalPages 3 and CurrentPage 1, a caller wanting every order keeps
                ' requesting further pages until CurrentPage reaches TotalPages. Whether pages
                ' count from 0 or 1 is set by the service, not here.
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurrentPage() As Integer
            Get
                ' Echoes which page this response holds. It is not checked against TotalPages.
                Return Me.currentPageField
            End Get
            Set
                Me.currentPageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Items() As PurchaseOrderInfoSummaryType()
            Get
                ' Can be Nothing when the response had no items element, so check for Nothing
                ' before looping over it.
                Return Me.itemsField
            End Get
            Set
                ' Replacing the array does not update TotalPages or CurrentPage.
                Me.itemsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class SerializableDictionaryOfStringListOfProductWarehouseBinLotExpiry
        
        ''' <summary>
        ''' Keys(i) pairs with Values(i). The table is an ordered pair of arrays, not a hash map, so
        ''' duplicate keys are possible and lookups need a linear search.
        ''' </summary>
        Private keysField() As String
        
        ''' <summary>
        ''' Jagged: each key maps to a whole array of entries, not to a single one.
        ''' </summary>
        Private valuesField()() As ProductWarehouseBinLotExpiry
        
        '''<remarks/>
        Public Property Keys() As String()
            Get
                ' Nothing when the table was absent. An empty array means the table was present
                ' but had no entries.
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfProductWarehouseBinLotExpiry"),  _
         System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)>  _
        Public Property Values() As ProductWarehouseBinLotExpiry()()
            Get
                ' On the wire each outer entry is an element named
                ' ArrayOfProductWarehouseBinLotExpiry holding the inner items. For example, Keys
                ' {"A","B"} with Values {{x, y}, {}} means A has two entries and B has none.
                Return Me.valuesField
            End Get
            Set
                ' The setter does not compare lengths with Keys. If Values is shorter than Keys,
                ' reading Values(i) for a trailing key throws IndexOutOfRangeException.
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
    Partial Public Class Notes
        
        ''' <summary>
        ''' Backing fields for a single note. Defaults are False, 0, Date.MinValue or Nothing
        ''' according to each type.
        ''' </summary>
        Private includeInPOField As Boolean
        
        Private noteSubTypeIdField As NotesSubRecordType
        
        ''' <summary>
        ''' Decimal rather than Integer, so it can hold identifiers beyond the Integer range.
        ''' </summary>
        Private idField As Decimal
        
        Private noteTypeIdField As NotesRecordType
        
        Private noteField As String
        
        Private createdOnField As Date
        
        Private refIdField As String
        
        Private createdByField As Integer
        
        Private modifiedByField As Integer
        
        Private modifiedOnField As Date
        
        Private colorField As String
        
        Private isPinnedField As Boolean
        
        Private titleField As String
        
        Private taggedUsersField As String
        
        '''<remarks/>
        Public Property IncludeInPO() As Boolean
            Get
                ' Default False, so a note is left out of the purchase-order view unless this is
                ' set.
                Return Me.includeInPOField
            End Get
            Set
                Me.includeInPOField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoteSubTypeId() As NotesSubRecordType
            Get
                ' Enum-typed, so an unknown member name in incoming XML makes deserialization
                ' throw.
                Return Me.noteSubTypeIdField
            End Get
            Set
                Me.noteSubTypeIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property id() As Decimal
            Get
                ' The lowercase property name becomes the XML element name "id". XML names are
                ' case-sensitive, so renaming it to Id would stop it matching the service's
                ' element.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NoteTypeId() As NotesRecordType
            Get
                ' Enum-typed, with the same unknown-name rule as NoteSubTypeId.
                Return Me.noteTypeIdField
            End Get
            Set
                Me.noteTypeIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Note() As String
            Get
                ' The note body, which may be Nothing or empty; no length limit is applied here.
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property CreatedOn() As Date
            Get
                ' Date.MinValue when the element was absent.
                Return Me.createdOnField
            End Get
            Set
                Me.createdOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RefId() As String
            Get
                ' A string reference; any link to a record's numeric id is up to the service,
                ' since nothing here converts between them.
                Return Me.refIdField
            End Get
            Set
                Me.refIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property CreatedBy() As Integer
            Get
                ' An integer user id, 0 when absent.
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property ModifiedBy() As Integer
            Get
                ' Set independently of ModifiedOn; neither property updates the other.
                Return Me.modifiedByField
            End Get
            Set
                Me.modifiedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Overloads Property ModifiedOn() As Date
            Get
                ' Date.MinValue means the note was never modified or the element was missing.
                Return Me.modifiedOnField
            End Get
            Set
                Me.modifiedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Color() As String
            Get
                ' Arbitrary text with no colour-format check.
                Return Me.colorField
            End Get
            Set
                Me.colorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsPinned() As Boolean
            Get
                ' Default False.
                Return Me.isPinnedField
            End Get
            Set
                Me.isPinnedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Title() As String
            Get
                ' May be Nothing, since the note body and title are separate fields.
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TaggedUsers() As String
            Get
                ' All tagged users are held in one string. Any splitting into separate users is
                ' left to the consumer, as nothing here parses it.
                Return Me.taggedUsersField
            End Get
            Set
                Me.taggedUsersField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class SerializableDictionaryOfStringListOfWarehouseLot
        
        ''' <summary>
        ''' Same parallel-array layout as the other list-valued tables: Keys(i) owns the array at
        ''' Values(i).
        ''' </summary>
        Private keysField() As String
        
        Private valuesField()() As WarehouseLot
        
        '''<remarks/>
        Public Property Keys() As String()
            Get
                ' Nothing when absent. Guard before reading .Length.
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfWarehouseLot"),  _
         System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)>  _
        Public Property Values() As WarehouseLot()()
            Get
                ' Outer entries are written as ArrayOfWarehouseLot elements, each holding that
                ' key's lots.
                Return Me.valuesField
            End Get
            Set
                ' The setter does not check that this array's length matches Keys.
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
    Partial Public Class SerializableDictionaryOfStringListOfProductWarehouseBin
        
        ''' <summary>
        ''' Key/bin table with the same parallel-array contract.
        ''' </summary>
        Private keysField() As String
        
        Private valuesField()() As ProductWarehouseBin
        
        '''<remarks/>
        Public Property Keys() As String()
            Get
                ' Keys can repeat, since nothing here enforces uniqueness; a lookup that stops at
                ' the first match ignores any later duplicate.
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfProductWarehouseBin"),  _
         System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)>  _
        Public Property Values() As ProductWarehouseBin()()
            Get
                ' Outer entries are written as ArrayOfProductWarehouseBin elements; an empty inner
                ' array means the key has no bins.
                Return Me.valuesField
            End Get
            Set
                ' Callers must keep this array index-aligned with Keys.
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
    Partial Public Class SerializableDictionaryOfStringProductStatus
        
        ''' <summary>
        ''' Unlike the list-valued tables, each key maps to exactly one value, so Values is a flat
        ''' array.
        ''' </summary>
        Private keysField() As String
        
        Private valuesField() As ProductStatus
        
        '''<remarks/>
        Public Property Keys() As String()
            Get
                ' Keys(i) pairs with Values(i); lengths are not checked.
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Values() As ProductStatus()
            Get
                ' Each entry is an enum value and follows the same unknown-name rule on
                ' deserialization.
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
    Partial Public Class SerializableDictionaryOfStringBoolean
        
        ''' <summary>
        ''' One Boolean per key, stored by index.
        ''' </summary>
        Private keysField() As String
        
        Private valuesField() As Boolean
        
        '''<remarks/>
        Public Property Keys() As String()
            Get
                ' To look up key k, find the index i where Keys(i) = k, then read Values(i).
                Return Me.keysField
            End Get
            Set
                Me.keysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Values() As Boolean()
            Get
                ' If Keys is longer than Values, the trailing keys have no flag and indexing them
                ' throws.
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
    Partial Public Class PurchaseOrderInfo
        
        ''' <summary>
        ''' Backing fields for the full purchase-order payload. Lookup tables here are Keys/Values
        ''' pairs, and lines, serials, receives and notes are plain arrays.
        ''' </summary>
        Private purchaseField As Purchase
        
        Private itemsField() As PurchaseItem
        
        ''' <summary>
        ''' Each String-to-String table is independent. A consumer that matches one product across
        ''' several tables relies on the service having used the same key in each, which nothing
        ''' here enforces.
        ''' </summary>
        Private productUPCsField As SerializableDictionaryOfStringString
        
        Private productEANsField As SerializableDictionaryOfStringString
        
        Private productAliasesField As SerializableDictionaryOfStringString
        
        Private productShadowOfsField As SerializableDictionaryOfStringString
        
        Private productLocationNotesField As SerializableDictionaryOfStringString
        
        Private productRequireSerialNumberField As SerializableDictionaryOfStringBoolean
        
        Private useDefaultSerialNumberLengthField As SerializableDictionaryOfStringBoolean
        
        Private productQuantityOnHandField As SerializableDictionaryOfStringInt32
        
        Private productPhysicalQtyField As SerializableDictionaryOfStringInt32
        
        Private productPurchasersField As SerializableDictionaryOfStringInt32
        
        Private productActiveField As SerializableDictionaryOfStringProductStatus
        
        ''' <summary>
        ''' A plain array rather than a keyed table, so finding a product's entry means scanning it.
        ''' </summary>
        Private productInformationField() As POProductInformation
        
        Private productVendorSKUsField As SerializableDictionaryOfStringString
        
        Private warehouseBinsField As SerializableDictionaryOfStringListOfProductWarehouseBin
        
        Private lotsPerProductField As SerializableDictionaryOfStringListOfWarehouseLot
        
        Private productUnshippedBackOrderQtyMapSQLField As SerializableDictionaryOfStringInt32
        
        ''' <summary>
        ''' Serials and SerialsNew hold different element types and are filled separately; reading
        ''' only one of them can miss serials carried in the other.
        ''' </summary>
        Private serialsField() As PurchaseItemSerial
        
        Private serialsNewField() As PurchaseItemReceiveSerial
        
        Private receivesField() As PurchaseItemReceive
        
        Private vendorNameField As String
        
        ''' <summary>
        ''' Vendor notes use the Notes class, while order notes further down use PurchaseNote.
        ''' </summary>
        Private vendorNotesField() As Notes
        
        Private notesField() As PurchaseNote
        
        Private productSerialNumberLengthField As SerializableDictionaryOfStringInt32
        
        ''' <summary>
        ''' The summary counts and totals below are sent by the service and not recomputed from
        ''' Items.
        ''' </summary>
        Private numberOfUnitsField As Integer
        
        Private numberOfProductsField As Integer
        
        Private receivedOnDateField As Date
        
        Private receivedByUserIDField As Integer
        
        ''' <summary>
        ''' Paging fields, which suggest Items and the related arrays may hold only one page of the
        ''' order.
        ''' </summary>
        Private totalPagesField As Integer
        
        Private currentPageField As Integer
        
        Private totalQtyOrderedField As Integer
        
        Private totalQtyReceivedField As Integer
        
        Private totalItemsField As Integer
        
        Private palletReferenceField As String
        
        ''' <summary>
        ''' A key-to-flag table. A key missing from it is different from a key mapped to False.
        ''' </summary>
        Private newArrivalsField As SerializableDictionaryOfStringBoolean
        
        Private productCaseQtysField As SerializableDictionaryOfStringInt32
        
        Private relatedFBaShipmentIDsField As SerializableDictionaryOfStringInt32
        
        Private aSINsField As SerializableDictionaryOfStringString
        
        Private fBASKUsField As SerializableDictionaryOfStringString
        
        Private isExpirablesField As SerializableDictionaryOfStringBoolean
        
        ''' <summary>
        ''' A flat list of lots, separate from LotsPerProduct, which groups lots by key.
        ''' </summary>
        Private lotsField() As WarehouseLot
        
        Private creditMemoLotExpirysField As SerializableDictionaryOfStringListOfProductWarehouseBinLotExpiry
        
        ''' <summary>
        ''' Nothing when the response carried no cross-dock element.
        ''' </summary>
        Private crossDockInfosField() As POCrossDockInfo
        
        '''<remarks/>
        Public Property Purchase() As Purchase
            Get
                ' The order header. Nothing if the response omitted it, so check before reading
                ' its members.
                Return Me.purchaseField
            End Get
            Set
                Me.purchaseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Items() As PurchaseItem()
            Get
                ' The order lines, possibly only the current page when TotalPages is greater than
                ' 1.
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductUPCs() As SerializableDictionaryOfStringString
            Get
                ' For example, if ProductUPCs.Keys(2) equals the product's key, its UPC is
                ' ProductUPCs.Values(2).
                Return Me.productUPCsField
            End Get
            Set
                Me.productUPCsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductEANs() As SerializableDictionaryOfStringString
            Get
                ' Same lookup pattern as ProductUPCs. A product with no EAN simply has no key
                ' here.
                Return Me.productEANsField
            End Get
            Set
                Me.productEANsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductAliases() As SerializableDictionaryOfStringString
            Get
                ' Same Keys/Values lookup. Only the first match is found if a key repeats.
                Return Me.productAliasesField
            End Get
            Set
                Me.productAliasesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductShadowOfs() As SerializableDictionaryOfStringString
            Get
                ' Read with the same index-pairing lookup as the other String tables.
                Return Me.productShadowOfsField
            End Get
            Set
                Me.productShadowOfsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductLocationNotes() As SerializableDictionaryOfStringString
            Get
                ' Free-text values; Nothing or empty values are passed through unchanged.
                Return Me.productLocationNotesField
            End Get
            Set
                Me.productLocationNotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductRequireSerialNumber() As SerializableDictionaryOfStringBoolean
            Get
                ' Consulted together with UseDefaultSerialNumberLength and
                ' ProductSerialNumberLength, but the three tables are not linked in code.
                Return Me.productRequireSerialNumberField
            End Get
            Set
                Me.productRequireSerialNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseDefaultSerialNumberLength() As SerializableDictionaryOfStringBoolean
            Get
                ' When a product's flag is True, the length in ProductSerialNumberLength for that
                ' product is presumably not used. This class only carries both values.
                Return Me.useDefaultSerialNumberLengthField
            End Get
            Set
                Me.useDefaultSerialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductQuantityOnHand() As SerializableDictionaryOfStringInt32
            Get
                ' Integer quantities per key. A missing key gives no value rather than 0, so
                ' callers must choose their own default.
                Return Me.productQuantityOnHandField
            End Get
            Set
                Me.productQuantityOnHandField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductPhysicalQty() As SerializableDictionaryOfStringInt32
            Get
                ' Kept apart from ProductQuantityOnHand, so the two quantities can differ for the
                ' same key.
                Return Me.productPhysicalQtyField
            End Get
            Set
                Me.productPhysicalQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductPurchasers() As SerializableDictionaryOfStringInt32
            Get
                ' Integer values per key, read with the usual index lookup.
                Return Me.productPurchasersField
            End Get
            Set
                Me.productPurchasersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductActive() As SerializableDictionaryOfStringProductStatus
            Get
                ' One ProductStatus per key, not a Boolean, despite the property name.
                Return Me.productActiveField
            End Get
            Set
                Me.productActiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductInformation() As POProductInformation()
            Get
                ' Nothing when absent. Scan the array to find a product's entry.
                Return Me.productInformationField
            End Get
            Set
                Me.productInformationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductVendorSKUs() As SerializableDictionaryOfStringString
            Get
                ' Read with the same index-pairing lookup as the other String tables.
                Return Me.productVendorSKUsField
            End Get
            Set
                Me.productVendorSKUsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseBins() As SerializableDictionaryOfStringListOfProductWarehouseBin
            Get
                ' Each key maps to an array of bins, so one product can sit in several bins.
                Return Me.warehouseBinsField
            End Get
            Set
                Me.warehouseBinsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LotsPerProduct() As SerializableDictionaryOfStringListOfWarehouseLot
            Get
                ' Each key maps to an array of lots. The flat Lots property holds lots in a
                ' separate list.
                Return Me.lotsPerProductField
            End Get
            Set
                Me.lotsPerProductField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductUnshippedBackOrderQtyMapSQL() As SerializableDictionaryOfStringInt32
            Get
                ' Integer quantities per key, supplied by the service.
                Return Me.productUnshippedBackOrderQtyMapSQLField
            End Get
            Set
                Me.productUnshippedBackOrderQtyMapSQLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Serials() As PurchaseItemSerial()
            Get
                ' Old-style serial records. See SerialsNew for the other serial array.
                Return Me.serialsField
            End Get
            Set
                Me.serialsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialsNew() As PurchaseItemReceiveSerial()
            Get
                ' Receive-level serial records, a separate element type from Serials.
                Return Me.serialsNewField
            End Get
            Set
                Me.serialsNewField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Receives() As PurchaseItemReceive()
            Get
                ' Receive records as sent. Nothing here sums them into TotalQtyReceived.
                Return Me.receivesField
            End Get
            Set
                Me.receivesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorName() As String
            Get
                ' Not checked against any vendor data inside Purchase.
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorNotes() As Notes()
            Get
                ' Array of the Notes class defined above. It is Nothing when the vendor has no
                ' notes element.
                Return Me.vendorNotesField
            End Get
            Set
                Me.vendorNotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As PurchaseNote()
            Get
                ' The element named Notes holds PurchaseNote items, not instances of the Notes
                ' class used by VendorNotes.
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductSerialNumberLength() As SerializableDictionaryOfStringInt32
            Get
                ' Integer length per key. A key that also has True in UseDefaultSerialNumberLength
                ' still carries whatever integer the service sent.
                Return Me.productSerialNumberLengthField
            End Get
            Set
                Me.productSerialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfUnits() As Integer
            Get
                ' Supplied by the service and not recomputed from Items.
                Return Me.numberOfUnitsField
            End Get
            Set
                Me.numberOfUnitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfProducts() As Integer
            Get
                ' Supplied by the service, and may differ from the number of entries in Items when
                ' paging is in effect.
                Return Me.numberOfProductsField
            End Get
            Set
                Me.numberOfProductsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedOnDate() As Date
            Get
                ' Date.MinValue when the order has no receive date in the response.
                Return Me.receivedOnDateField
            End Get
            Set
                Me.receivedOnDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedByUserID() As Integer
            Get
                ' 0 when absent.
                Return Me.receivedByUserIDField
            End Get
            Set
                Me.receivedByUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalPages() As Integer
            Get
                ' As in the summary response, the caller requests further pages while CurrentPage
                ' has not reached TotalPages.
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurrentPage() As Integer
            Get
                ' Echoes the page held in this payload.
                Return Me.currentPageField
            End Get
            Set
                Me.currentPageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalQtyOrdered() As Integer
            Get
                ' Compared with TotalQtyReceived gives the outstanding quantity. For example, 120
                ' − 90 = 30 left to receive.
                Return Me.totalQtyOrderedField
            End Get
            Set
                Me.totalQtyOrderedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalQtyReceived() As Integer
            Get
                ' Not bounded by TotalQtyOrdered, so the difference can be negative for
                ' over-receipts.
                Return Me.totalQtyReceivedField
            End Get
            Set
                Me.totalQtyReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalItems() As Integer
            Get
                ' Supplied by the service and may differ from NumberOfProducts; neither value is
                ' derived from the other here.
                Return Me.totalItemsField
            End Get
            Set
                Me.totalItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PalletReference() As String
            Get
                ' Free text that may be Nothing.
                Return Me.palletReferenceField
            End Get
            Set
                Me.palletReferenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewArrivals() As SerializableDictionaryOfStringBoolean
            Get
                ' A key-to-flag table; a key missing from it carries no flag at all.
                Return Me.newArrivalsField
            End Get
            Set
                Me.newArrivalsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductCaseQtys() As SerializableDictionaryOfStringInt32
            Get
                ' Case quantity per key. A value of 0 or a missing key must be handled by the
                ' caller before dividing by it.
                Return Me.productCaseQtysField
            End Get
            Set
                Me.productCaseQtysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RelatedFBaShipmentIDs() As SerializableDictionaryOfStringInt32
            Get
                ' Integer ids per key; 0 values are passed through as sent.
                Return Me.relatedFBaShipmentIDsField
            End Get
            Set
                Me.relatedFBaShipmentIDsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ASINs() As SerializableDictionaryOfStringString
            Get
                ' Read with the same Keys/Values index lookup as the other String tables.
                Return Me.aSINsField
            End Get
            Set
                Me.aSINsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FBASKUs() As SerializableDictionaryOfStringString
            Get
                ' Same lookup as ASINs; values are not validated.
                Return Me.fBASKUsField
            End Get
            Set
                Me.fBASKUsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsExpirables() As SerializableDictionaryOfStringBoolean
            Get
                ' Flags per key; the Lots and LotsPerProduct data are not filtered by these flags
                ' here.
                Return Me.isExpirablesField
            End Get
            Set
                Me.isExpirablesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lots() As WarehouseLot()
            Get
                ' The flat list of lots; LotsPerProduct holds the same kind of entry grouped by
                ' key.
                Return Me.lotsField
            End Get
            Set
                Me.lotsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditMemoLotExpirys() As SerializableDictionaryOfStringListOfProductWarehouseBinLotExpiry
            Get
                ' Each key maps to an array of bin/lot/expiry entries, using the nested-array
                ' layout shown in that table class.
                Return Me.creditMemoLotExpirysField
            End Get
            Set
                Me.creditMemoLotExpirysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CrossDockInfos() As POCrossDockInfo()
            Get
                ' Nothing when absent. Check before looping over it.
                Return Me.crossDockInfosField
            End Get
            Set
                Me.crossDockInfosField = value
            End Set
        End Property
    End Class
    
End Namespace
