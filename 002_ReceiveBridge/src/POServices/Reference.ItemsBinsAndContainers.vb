' Holds the data that a purchase-receiving workflow exchanges as XML: purchase lines, warehouse
' bins, serial numbers, receive records, container lines, lots and containers. Each class is a set
' of private fields behind read/write properties with no logic of its own, so XmlSerializer fills
' them when reading XML and reads them back when writing it. The types nest: PurchaseItemData and
' ReceivingContainerItemInfo hold ProductWarehouseBin arrays, ReceivingContainerInfo holds
' ReceivingContainerItemInfo and WarehouseLot arrays, ReceivingContainer_ReceiveProduct_Response
' holds PurchaseItemReceive and POContainerItem arrays, and POContainer_GetAll_Response holds a
' page of POContainer records. Instances share no state, and no call order applies beyond filling
' an object before it is written.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    ''' <summary>
    ''' Every class in this namespace carries the same attributes. Serializable lets runtime
    ''' serializers copy the private fields. DebuggerStepThrough makes the debugger step over the
    ''' accessors. DesignerCategory("code") opens the file in code view. XmlTypeAttribute puts the
    ''' type in the service's XML namespace, and that namespace must match the schema or incoming
    ''' elements will not be recognised. XmlSerializer also needs a public parameterless
    ''' constructor; these classes rely on the implicit one, so adding a constructor with parameters
    ''' needs an explicit empty one as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseItemData
        
        ''' <summary>
        ''' One purchase line as the service describes it: keys, quantities, product display data,
        ''' notes, status and the bins that hold the product. ProductID is a String, but PurchaseID
        ''' and PurchaseItemID are Integers, so product keys are compared as text. Serializable
        ''' copies the private fields by name, so renaming a backing field breaks data saved in
        ''' binary form even when the property name stays the same.
        ''' </summary>
        Private productIDField As String
        
        ''' <summary>
        ''' Integer fields cannot be Nothing. When the element is missing from incoming XML the
        ''' value stays 0, so this class cannot tell a missing key from a real zero.
        ''' </summary>
        Private purchaseIDField As Integer
        
        Private purchaseItemIDField As Integer
        
        Private uPCField As String
        
        ''' <summary>
        ''' QtyOrdered, QtyReceived and QtyReceivedToDate are separate Integers, and no check links
        ''' them. A caller that needs the outstanding amount computes it itself: 10 ordered with 4
        ''' received to date leaves 6. Nothing here stops QtyReceivedToDate from going above
        ''' QtyOrdered.
        ''' </summary>
        Private qtyOrderedField As Integer
        
        Private qtyReceivedField As Integer
        
        Private qtyReceivedToDateField As Integer
        
        ''' <summary>
        ''' Bins is Nothing when the XML has no Bins element, not an empty array, so code that loops
        ''' over it needs a Nothing check first.
        ''' </summary>
        Private binsField() As ProductWarehouseBin
        
        ''' <summary>
        ''' Aliases holds extra strings for the product. Like Bins, it stays Nothing when the
        ''' element is missing.
        ''' </summary>
        Private aliasesField() As String
        
        Private logoURLField As String
        
        Private imageIDField As Integer
        
        Private logoBytesField As Byte
        
        Private productNameField As String
        
        ''' <summary>
        ''' UnitPrice is a Decimal, so prices stay exact in base ten and a product such as 3 × 19.99
        ''' gives exactly 59.97. A missing element reads as 0.
        ''' </summary>
        Private unitPriceField As Decimal
        
        Private pOItemNotesField As String
        
        ''' <summary>
        ''' ItemStatus is a plain Integer with no enum attached, so the compiler does not check
        ''' which status codes are valid. Any number in the XML passes through unchanged.
        ''' </summary>
        Private itemStatusField As Integer
        
        ''' <summary>
        ''' RequireSerialNumberScanWhileShipping is False when the element is missing, so an omitted
        ''' flag looks the same as an explicit False.
        ''' </summary>
        Private requireSerialNumberScanWhileShippingField As Boolean
        
        ''' <summary>
        ''' POProductInformation is a single nested object, not an array. It stays Nothing unless
        ''' its element appears, so guard it before reading its members.
        ''' </summary>
        Private pOProductInformationField As POProductInformation
        
        '''<remarks/>
        Public Property ProductID() As String
            Get
                ' Each accessor here and in the classes below only returns or replaces its backing
                ' field. There is no validation, trimming or change notification, so any rule on
                ' these values must be enforced by the calling code.
                Return Me.productIDField
            End Get
            Set
                ' XmlSerializer writes only public properties that have both Get and Set, so
                ' removing a setter silently drops that element from the XML. A Nothing string is
                ' left out of the output altogether.
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemID() As Integer
            Get
                Return Me.purchaseItemIDField
            End Get
            Set
                Me.purchaseItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyOrdered() As Integer
            Get
                Return Me.qtyOrderedField
            End Get
            Set
                Me.qtyOrderedField = value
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
        Public Property QtyReceivedToDate() As Integer
            Get
                Return Me.qtyReceivedToDateField
            End Get
            Set
                Me.qtyReceivedToDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bins() As ProductWarehouseBin()
            Get
                ' The getter returns the stored array itself, not a copy. Changing an element of
                ' the returned array changes this object.
                Return Me.binsField
            End Get
            Set
                ' The setter keeps the caller's array reference. Later changes the caller makes to
                ' that array show through this property.
                Me.binsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Aliases() As String()
            Get
                Return Me.aliasesField
            End Get
            Set
                Me.aliasesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LogoURL() As String
            Get
                Return Me.logoURLField
            End Get
            Set
                Me.logoURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImageID() As Integer
            Get
                Return Me.imageIDField
            End Get
            Set
                Me.imageIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LogoBytes() As Byte
            Get
                Return Me.logoBytesField
            End Get
            Set
                Me.logoBytesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitPrice() As Decimal
            Get
                Return Me.unitPriceField
            End Get
            Set
                Me.unitPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property POItemNotes() As String
            Get
                Return Me.pOItemNotesField
            End Get
            Set
                Me.pOItemNotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemStatus() As Integer
            Get
                Return Me.itemStatusField
            End Get
            Set
                Me.itemStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireSerialNumberScanWhileShipping() As Boolean
            Get
                Return Me.requireSerialNumberScanWhileShippingField
            End Get
            Set
                Me.requireSerialNumberScanWhileShippingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property POProductInformation() As POProductInformation
            Get
                Return Me.pOProductInformationField
            End Get
            Set
                Me.pOProductInformationField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class ProductWarehouseBin
        
        ''' <summary>
        ''' One product's record in one warehouse bin. It combines the bin and warehouse location,
        ''' serial-scan and lot settings, capacity and the available quantity with product display
        ''' data such as name, UPC, aliases and logo. PurchaseItemData.Bins and
        ''' ReceivingContainerItemInfo.Bins both hold arrays of it.
        ''' </summary>
        Private aliasesField() As String
        
        ''' <summary>
        ''' ProductLogoBytes is the only byte array in this class and is marked base64Binary.
        ''' XmlSerializer writes the bytes as base64 text and decodes them when reading, and base64
        ''' makes the data about a third larger: 3,000 bytes become 4,000 characters.
        ''' </summary>
        Private productLogoBytesField() As Byte
        
        Private imageIDField As Integer
        
        ''' <summary>
        ''' ITF14s is an array of Product_ITF14, the same type ReceivingContainerItemInfo.ITF14s
        ''' uses. It is Nothing when its element is missing.
        ''' </summary>
        Private iTF14sField() As Product_ITF14
        
        ''' <summary>
        ''' RequireSerialScan, SerialNumberLength and UseDefaultSerialNumberLength arrive together,
        ''' but nothing here decides between the given length and the default. SerialNumberLength
        ''' reads 0 when its element is missing.
        ''' </summary>
        Private requireSerialScanField As Boolean
        
        Private serialNumberLengthField As Integer
        
        Private useDefaultSerialNumberLengthField As Boolean
        
        ''' <summary>
        ''' LotExpirys and IsExpirable are not linked. The flag can be False while the array has
        ''' entries, or True while the array is Nothing.
        ''' </summary>
        Private lotExpirysField() As ProductWarehouseBinLotExpiry
        
        Private isExpirableField As Boolean
        
        Private locationNotesField As String
        
        ''' <summary>
        ''' UnitCapacity and QtyAvailable have no range checks. A capacity of 50 with 60 available,
        ''' or a negative quantity, is stored as sent.
        ''' </summary>
        Private unitCapacityField As Integer
        
        ''' <summary>
        ''' IsPrimary is one Boolean per bin record. Nothing in the arrays that hold these records
        ''' ensures that exactly one entry is True.
        ''' </summary>
        Private isPrimaryField As Boolean
        
        Private binNameField As String
        
        Private productLogoURLField As String
        
        Private productLogoFileNameField As String
        
        Private uPCField As String
        
        Private warehouseNameField As String
        
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' BinID and BinIDToPutInto are separate Integers that both read 0 when missing, so a
        ''' record can name a target bin different from the bin it describes.
        ''' </summary>
        Private binIDField As Integer
        
        Private binIDToPutIntoField As Integer
        
        Private productIDField As String
        
        Private productNameField As String
        
        ''' <summary>
        ''' LastUpdatedOn reads Date.MinValue when its element is missing, because a Date cannot be
        ''' Nothing. When written, a value with Local kind gets an offset, a Utc value gets a Z
        ''' suffix, and an Unspecified value gets no zone marker.
        ''' </summary>
        Private lastUpdatedOnField As Date
        
        ''' <summary>
        ''' LastUpdatedBy is an Integer key that reads 0 when missing. This class does not resolve
        ''' it to a name.
        ''' </summary>
        Private lastUpdatedByField As Integer
        
        Private qtyAvailableField As Integer
        
        '''<remarks/>
        Public Property Aliases() As String()
            Get
                Return Me.aliasesField
            End Get
            Set
                Me.aliasesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property ProductLogoBytes() As Byte()
            Get
                Return Me.productLogoBytesField
            End Get
            Set
                Me.productLogoBytesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImageID() As Integer
            Get
                Return Me.imageIDField
            End Get
            Set
                Me.imageIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ITF14s() As Product_ITF14()
            Get
                Return Me.iTF14sField
            End Get
            Set
                Me.iTF14sField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireSerialScan() As Boolean
            Get
                Return Me.requireSerialScanField
            End Get
            Set
                Me.requireSerialScanField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNumberLength() As Integer
            Get
                Return Me.serialNumberLengthField
            End Get
            Set
                Me.serialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseDefaultSerialNumberLength() As Boolean
            Get
                Return Me.useDefaultSerialNumberLengthField
            End Get
            Set
                Me.useDefaultSerialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LotExpirys() As ProductWarehouseBinLotExpiry()
            Get
                Return Me.lotExpirysField
            End Get
            Set
                Me.lotExpirysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsExpirable() As Boolean
            Get
                Return Me.isExpirableField
            End Get
            Set
                Me.isExpirableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationNotes() As String
            Get
                Return Me.locationNotesField
            End Get
            Set
                Me.locationNotesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UnitCapacity() As Integer
            Get
                Return Me.unitCapacityField
            End Get
            Set
                Me.unitCapacityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsPrimary() As Boolean
            Get
                Return Me.isPrimaryField
            End Get
            Set
                Me.isPrimaryField = value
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
        Public Property ProductLogoURL() As String
            Get
                Return Me.productLogoURLField
            End Get
            Set
                Me.productLogoURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductLogoFileName() As String
            Get
                Return Me.productLogoFileNameField
            End Get
            Set
                Me.productLogoFileNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseName() As String
            Get
                Return Me.warehouseNameField
            End Get
            Set
                Me.warehouseNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BinID() As Integer
            Get
                Return Me.binIDField
            End Get
            Set
                Me.binIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BinIDToPutInto() As Integer
            Get
                Return Me.binIDToPutIntoField
            End Get
            Set
                Me.binIDToPutIntoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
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
        Public Property QtyAvailable() As Integer
            Get
                Return Me.qtyAvailableField
            End Get
            Set
                Me.qtyAvailableField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseItemSerial
        
        ''' <summary>
        ''' One serial number tied to a purchase, a purchase line and a kit entry. The class has no
        ''' collection of its own, so several serials for one line are several instances.
        ''' </summary>
        Private purchaseIDField As Integer
        
        Private productIDField As String
        
        Private purchaseItemIDField As Integer
        
        ''' <summary>
        ''' PurchaseItemKitID reads 0 when its element is missing, the same value as an explicit
        ''' zero, so its presence cannot be tested here.
        ''' </summary>
        Private purchaseItemKitIDField As Integer
        
        ''' <summary>
        ''' SerialNumber is stored as given. Its length is not checked against SerialNumberLength on
        ''' ProductWarehouseBin or ReceivingContainerItemInfo, so that check belongs to the caller.
        ''' </summary>
        Private serialNumberField As String
        
        '''<remarks/>
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemID() As Integer
            Get
                Return Me.purchaseItemIDField
            End Get
            Set
                Me.purchaseItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemKitID() As Integer
            Get
                Return Me.purchaseItemKitIDField
            End Get
            Set
                Me.purchaseItemKitIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class ReceivingContainer_ReceiveProduct_Response
        
        ''' <summary>
        ''' The reply to a container receive call: the receive records, plus two lists of
        ''' POContainerItem lines, one for lines to receive and one for lines to unreceive. Each of
        ''' the three arrays can be Nothing independently of the others.
        ''' </summary>
        Private receivesField() As PurchaseItemReceive
        
        Private itemsToReceiveField() As POContainerItem
        
        Private itemsToUnReceiveField() As POContainerItem
        
        '''<remarks/>
        Public Property receives() As PurchaseItemReceive()
            Get
                ' The property is spelled receives, in lower case, and XmlSerializer uses the
                ' property name as the element name. Element names are case-sensitive, so renaming
                ' or recasing this property changes which XML element it reads and writes.
                Return Me.receivesField
            End Get
            Set
                Me.receivesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemsToReceive() As POContainerItem()
            Get
                ' ItemsToReceive and ItemsToUnReceive hold the same POContainerItem type. Which
                ' list a line is in is its only difference, so code handling them must keep the
                ' two arrays apart.
                Return Me.itemsToReceiveField
            End Get
            Set
                Me.itemsToReceiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemsToUnReceive() As POContainerItem()
            Get
                Return Me.itemsToUnReceiveField
            End Get
            Set
                Me.itemsToUnReceiveField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseItemReceive
        
        ''' <summary>
        ''' One receive record: which product and purchase line was received, how many, into which
        ''' warehouse, location and bin, and when and by whom. It also holds stock levels taken
        ''' before the receive, lot and expiry data, container links and cost per unit.
        ''' </summary>
        Private locationBinNameField As String
        
        ''' <summary>
        ''' LocationBinMovementID is the only Long in this file. Copying it into an Integer throws
        ''' an overflow once it passes 2,147,483,647, so keep it 64-bit wherever it is passed on.
        ''' </summary>
        Private locationBinMovementIDField As Long
        
        ''' <summary>
        ''' ShippingCostPerUnit is a Decimal per unit. Multiplying it by QtyReceived gives a line
        ''' figure, for example 1.25 × 8 = 10.00, but no such total is stored in this class.
        ''' </summary>
        Private shippingCostPerUnitField As Decimal
        
        Private containerIDField As Integer
        
        ''' <summary>
        ''' QtyAggregateNonSellableBeforeReceive, QtyReservedBeforeReceive and QtyBeforeReceive are
        ''' values taken before the receive, and nothing here updates them. With 20 before and 5
        ''' received, the level after is 25 only if the caller adds them.
        ''' </summary>
        Private qtyAggregateNonSellableBeforeReceiveField As Integer
        
        Private qtyReservedBeforeReceiveField As Integer
        
        Private qtyBeforeReceiveField As Integer
        
        ''' <summary>
        ''' The property name, exactly as written, is also the XML element name, so it has to stay
        ''' spelled this way for the flag to be read and written.
        ''' </summary>
        Private calcuateInvenentoryField As Boolean
        
        Private receiveSessionIDField As Integer
        
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' This class uses Id, while POContainerItem, WarehouseLot and POContainer use ID. Element
        ''' names are case-sensitive, so each must keep its own casing.
        ''' </summary>
        Private idField As Integer
        
        Private purchaseIDField As Integer
        
        Private purchaseItemIDField As Integer
        
        ''' <summary>
        ''' ReceivedOn reads Date.MinValue when missing. ReceivedBy is an Integer key that reads 0
        ''' in the same case.
        ''' </summary>
        Private receivedOnField As Date
        
        Private receivedByField As Integer
        
        Private productIDField As String
        
        Private qtyReceivedField As Integer
        
        Private locationIDField As Integer
        
        Private locationBinIDField As Integer
        
        ''' <summary>
        ''' LotNumber can be Nothing while ExpiryDate still holds Date.MinValue, since a Date cannot
        ''' be empty. Check the lot number before treating the date as a real expiry.
        ''' </summary>
        Private lotNumberField As String
        
        Private expiryDateField As Date
        
        ''' <summary>
        ''' ContainerItemID links this record to a POContainerItem.ID, and ContainerID to a
        ''' container. Both read 0 when missing, the same value a record with no container link
        ''' would carry.
        ''' </summary>
        Private containerItemIDField As Integer
        
        ''' <summary>
        ''' ApplyCMOnRelatedOrderAdjustment is an Integer, so any number the XML carries, not just 0
        ''' or 1, passes through unchanged.
        ''' </summary>
        Private applyCMOnRelatedOrderAdjustmentField As Integer
        
        '''<remarks/>
        Public Property LocationBinName() As String
            Get
                Return Me.locationBinNameField
            End Get
            Set
                Me.locationBinNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationBinMovementID() As Long
            Get
                Return Me.locationBinMovementIDField
            End Get
            Set
                Me.locationBinMovementIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingCostPerUnit() As Decimal
            Get
                Return Me.shippingCostPerUnitField
            End Get
            Set
                Me.shippingCostPerUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ContainerID() As Integer
            Get
                Return Me.containerIDField
            End Get
            Set
                Me.containerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyAggregateNonSellableBeforeReceive() As Integer
            Get
                Return Me.qtyAggregateNonSellableBeforeReceiveField
            End Get
            Set
                Me.qtyAggregateNonSellableBeforeReceiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReservedBeforeReceive() As Integer
            Get
                Return Me.qtyReservedBeforeReceiveField
            End Get
            Set
                Me.qtyReservedBeforeReceiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyBeforeReceive() As Integer
            Get
                Return Me.qtyBeforeReceiveField
            End Get
            Set
                Me.qtyBeforeReceiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalcuateInvenentory() As Boolean
            Get
                Return Me.calcuateInvenentoryField
            End Get
            Set
                Me.calcuateInvenentoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceiveSessionID() As Integer
            Get
                Return Me.receiveSessionIDField
            End Get
            Set
                Me.receiveSessionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemID() As Integer
            Get
                Return Me.purchaseItemIDField
            End Get
            Set
                Me.purchaseItemIDField = value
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
        Public Property ReceivedBy() As Integer
            Get
                Return Me.receivedByField
            End Get
            Set
                Me.receivedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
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
        Public Property LocationID() As Integer
            Get
                Return Me.locationIDField
            End Get
            Set
                Me.locationIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocationBinID() As Integer
            Get
                Return Me.locationBinIDField
            End Get
            Set
                Me.locationBinIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LotNumber() As String
            Get
                Return Me.lotNumberField
            End Get
            Set
                Me.lotNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryDate() As Date
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ContainerItemID() As Integer
            Get
                Return Me.containerItemIDField
            End Get
            Set
                Me.containerItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ApplyCMOnRelatedOrderAdjustment() As Integer
            Get
                Return Me.applyCMOnRelatedOrderAdjustmentField
            End Get
            Set
                Me.applyCMOnRelatedOrderAdjustmentField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class POContainerItem
        
        ''' <summary>
        ''' One line of a container: the container and purchase keys, the product, the quantity and
        ''' received quantity, a serial list held as one string, a cost-adjustment key, and volume,
        ''' duty and tariff figures. ReceivingContainerItemInfo and the receive response both carry
        ''' arrays of it.
        ''' </summary>
        Private idField As Integer
        
        Private containerIDField As Integer
        
        ''' <summary>
        ''' POID and POItemID are named differently from PurchaseItemReceive's PurchaseID and
        ''' PurchaseItemID, so code that copies between the two classes must map these fields by
        ''' hand.
        ''' </summary>
        Private pOIDField As Integer
        
        Private pOItemIDField As Integer
        
        Private productIDField As String
        
        ''' <summary>
        ''' Qty and QtyReceived are not linked by any code. A line with Qty 12 and QtyReceived 7
        ''' shows 5 remaining only through the caller's own subtraction, and nothing stops
        ''' QtyReceived from exceeding Qty.
        ''' </summary>
        Private qtyField As Integer
        
        Private qtyReceivedField As Integer
        
        ''' <summary>
        ''' SerialisList holds all serials as one String, not an array. Splitting it into separate
        ''' serial numbers is left to the caller.
        ''' </summary>
        Private serialisListField As String
        
        ''' <summary>
        ''' CostAdjustmentID is an Integer key that reads 0 when missing. It is separate from
        ''' POContainer.CostAdjustment, which holds a Decimal amount.
        ''' </summary>
        Private costAdjustmentIDField As Integer
        
        ''' <summary>
        ''' Cbm, DutiesPercent and TariffsPercent are Decimals with no range checks. This class does
        ''' not fix whether a percentage is held as 5 or as 0.05, so confirm what the sender means
        ''' before multiplying.
        ''' </summary>
        Private cbmField As Decimal
        
        Private dutiesPercentField As Decimal
        
        Private tariffsPercentField As Decimal
        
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
        Public Property ContainerID() As Integer
            Get
                Return Me.containerIDField
            End Get
            Set
                Me.containerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property POID() As Integer
            Get
                Return Me.pOIDField
            End Get
            Set
                Me.pOIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property POItemID() As Integer
            Get
                Return Me.pOItemIDField
            End Get
            Set
                Me.pOItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Qty() As Integer
            Get
                Return Me.qtyField
            End Get
            Set
                Me.qtyField = value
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
        Public Property SerialisList() As String
            Get
                Return Me.serialisListField
            End Get
            Set
                Me.serialisListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CostAdjustmentID() As Integer
            Get
                Return Me.costAdjustmentIDField
            End Get
            Set
                Me.costAdjustmentIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cbm() As Decimal
            Get
                Return Me.cbmField
            End Get
            Set
                Me.cbmField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DutiesPercent() As Decimal
            Get
                Return Me.dutiesPercentField
            End Get
            Set
                Me.dutiesPercentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TariffsPercent() As Decimal
            Get
                Return Me.tariffsPercentField
            End Get
            Set
                Me.tariffsPercentField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class ReceivingContainerItemInfo
        
        ''' <summary>
        ''' One product's entry in a container being received: product identity and display data,
        ''' required and received totals, serial and expiry settings, the container lines for the
        ''' product, the bins it can go to, and product information. ReceivingContainerInfo.Items
        ''' holds an array of these.
        ''' </summary>
        Private productIDField As String
        
        Private uPCField As String
        
        Private logoFileNameField As String
        
        Private logoURLField As String
        
        Private aliasesField() As String
        
        ''' <summary>
        ''' QtyReceived and QtyRequired are stored as sent and are not recomputed from
        ''' POContainerItems. If three lines of Qty 4 are listed, QtyRequired is still whatever the
        ''' XML says, not necessarily 12.
        ''' </summary>
        Private qtyReceivedField As Integer
        
        Private qtyRequiredField As Integer
        
        ''' <summary>
        ''' These three serial settings match those on ProductWarehouseBin, but the two sets are
        ''' independent copies. A bin in Bins can carry different values from this entry.
        ''' </summary>
        Private requireSerialScanField As Boolean
        
        Private serialNumberLengthField As Integer
        
        Private useDefaultSerialNumberLengthField As Boolean
        
        ''' <summary>
        ''' POContainerItems and Bins are separate arrays, and either can be Nothing. Nothing here
        ''' ties a container line to a particular bin.
        ''' </summary>
        Private pOContainerItemsField() As POContainerItem
        
        Private binsField() As ProductWarehouseBin
        
        ''' <summary>
        ''' This property has the same POProductInformation type that PurchaseItemData exposes as
        ''' POProductInformation, but its element name is ProductInformation. The two classes
        ''' therefore cannot be mapped to each other by matching property names.
        ''' </summary>
        Private productInformationField As POProductInformation
        
        ''' <summary>
        ''' IsNewArrival and IsExpirable read False when their elements are missing, so a missing
        ''' flag looks the same as False.
        ''' </summary>
        Private isNewArrivalField As Boolean
        
        Private isExpirableField As Boolean
        
        Private iTF14sField() As Product_ITF14
        
        '''<remarks/>
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LogoFileName() As String
            Get
                Return Me.logoFileNameField
            End Get
            Set
                Me.logoFileNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LogoURL() As String
            Get
                Return Me.logoURLField
            End Get
            Set
                Me.logoURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Aliases() As String()
            Get
                Return Me.aliasesField
            End Get
            Set
                Me.aliasesField = value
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
        Public Property QtyRequired() As Integer
            Get
                Return Me.qtyRequiredField
            End Get
            Set
                Me.qtyRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RequireSerialScan() As Boolean
            Get
                Return Me.requireSerialScanField
            End Get
            Set
                Me.requireSerialScanField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNumberLength() As Integer
            Get
                Return Me.serialNumberLengthField
            End Get
            Set
                Me.serialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseDefaultSerialNumberLength() As Boolean
            Get
                Return Me.useDefaultSerialNumberLengthField
            End Get
            Set
                Me.useDefaultSerialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property POContainerItems() As POContainerItem()
            Get
                Return Me.pOContainerItemsField
            End Get
            Set
                Me.pOContainerItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bins() As ProductWarehouseBin()
            Get
                Return Me.binsField
            End Get
            Set
                Me.binsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductInformation() As POProductInformation
            Get
                Return Me.productInformationField
            End Get
            Set
                Me.productInformationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsNewArrival() As Boolean
            Get
                Return Me.isNewArrivalField
            End Get
            Set
                Me.isNewArrivalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsExpirable() As Boolean
            Get
                Return Me.isExpirableField
            End Get
            Set
                Me.isExpirableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ITF14s() As Product_ITF14()
            Get
                Return Me.iTF14sField
            End Get
            Set
                Me.iTF14sField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class ReceivingContainerInfo
        
        ''' <summary>
        ''' One page of a container's receiving view: paging counters, container totals, the
        ''' container's name and key, the product entries, and the container's lots.
        ''' </summary>
        Private totalPagesField As Integer
        
        ''' <summary>
        ''' TotalPages, CurrentPage and TotalItems are stored as sent. Nothing keeps CurrentPage
        ''' within TotalPages or ties Items.Length to TotalItems, so TotalItems 45 over 3 pages need
        ''' not mean 15 entries here.
        ''' </summary>
        Private currentPageField As Integer
        
        Private totalItemsField As Integer
        
        ''' <summary>
        ''' TotalQtyOrdered and TotalQtyReceived are not summed from Items. They can differ from the
        ''' QtyRequired and QtyReceived values on the entries of the current page.
        ''' </summary>
        Private totalQtyOrderedField As Integer
        
        Private totalQtyReceivedField As Integer
        
        Private containerNameField As String
        
        Private containerIDField As Integer
        
        ''' <summary>
        ''' Items is Nothing when its element is missing, so check it before reading Length or
        ''' looping.
        ''' </summary>
        Private itemsField() As ReceivingContainerItemInfo
        
        ''' <summary>
        ''' Lots is an array at container level, separate from Items. Pairing a lot with a product
        ''' entry is up to the caller, for example by LotNumber or PurchaseID.
        ''' </summary>
        Private lotsField() As WarehouseLot
        
        '''<remarks/>
        Public Property TotalPages() As Integer
            Get
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurrentPage() As Integer
            Get
                Return Me.currentPageField
            End Get
            Set
                Me.currentPageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalItems() As Integer
            Get
                Return Me.totalItemsField
            End Get
            Set
                Me.totalItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalQtyOrdered() As Integer
            Get
                Return Me.totalQtyOrderedField
            End Get
            Set
                Me.totalQtyOrderedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalQtyReceived() As Integer
            Get
                Return Me.totalQtyReceivedField
            End Get
            Set
                Me.totalQtyReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ContainerName() As String
            Get
                Return Me.containerNameField
            End Get
            Set
                Me.containerNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ContainerID() As Integer
            Get
                Return Me.containerIDField
            End Get
            Set
                Me.containerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Items() As ReceivingContainerItemInfo()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lots() As WarehouseLot()
            Get
                Return Me.lotsField
            End Get
            Set
                Me.lotsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class WarehouseLot
        
        ''' <summary>
        ''' One lot record: its warehouse, purchase and client keys, lot number and expiry date,
        ''' received totals, created and updated stamps, and a disabled flag.
        ''' </summary>
        Private idField As Integer
        
        Private warehouseIDField As Integer
        
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' TotalUnitsReceived and TotalItemsReceived are separate Integers. Nothing here relates
        ''' them to each other or to PurchaseItemReceive records.
        ''' </summary>
        Private totalUnitsReceivedField As Integer
        
        Private totalItemsReceivedField As Integer
        
        Private lotNumberField As String
        
        ''' <summary>
        ''' ExpiryDate, CreatedOn and UpdatedOn read Date.MinValue when missing. CreatedBy and
        ''' UpdatedBy are Integer keys that read 0 in that case.
        ''' </summary>
        Private expiryDateField As Date
        
        Private createdOnField As Date
        
        Private createdByField As Integer
        
        Private updatedOnField As Date
        
        Private updatedByField As Integer
        
        Private clientIDField As Integer
        
        ''' <summary>
        ''' IsDisabled is False when its element is missing, so code that only tests this flag
        ''' treats such a lot as active.
        ''' </summary>
        Private isDisabledField As Boolean
        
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
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalUnitsReceived() As Integer
            Get
                Return Me.totalUnitsReceivedField
            End Get
            Set
                Me.totalUnitsReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalItemsReceived() As Integer
            Get
                Return Me.totalItemsReceivedField
            End Get
            Set
                Me.totalItemsReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LotNumber() As String
            Get
                Return Me.lotNumberField
            End Get
            Set
                Me.lotNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryDate() As Date
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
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
        Public Property CreatedBy() As Integer
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdatedOn() As Date
            Get
                Return Me.updatedOnField
            End Get
            Set
                Me.updatedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdatedBy() As Integer
            Get
                Return Me.updatedByField
            End Get
            Set
                Me.updatedByField = value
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
        
        '''<remarks/>
        Public Property IsDisabled() As Boolean
            Get
                Return Me.isDisabledField
            End Get
            Set
                Me.isDisabledField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class POContainer
        
        ''' <summary>
        ''' One container record: its key and client, the dates from creation to receipt, the
        ''' warehouse and bin it is received into, shipping and import cost figures, vessel, invoice
        ''' and order reference strings, shipping and container status values, and a cost adjustment
        ''' amount.
        ''' </summary>
        Private idField As Integer
        
        Private clientIDField As Integer
        
        Private containerNameField As String
        
        ''' <summary>
        ''' CreatedOn, ShippedOn, EstimatedArrivalDate, ReceivedDate and ETAPort are Dates that
        ''' cannot be Nothing. A container with no receipt yet still shows ReceivedDate as
        ''' Date.MinValue, so compare against Date.MinValue before displaying these dates or doing
        ''' date arithmetic with them.
        ''' </summary>
        Private createdOnField As Date
        
        Private shippedOnField As Date
        
        Private isExportedField As Boolean
        
        Private notesField As String
        
        ''' <summary>
        ''' TotalQty, TotalQtyReceived and TotalItems are stored as sent and are not derived from
        ''' any POContainerItem lines. For example, TotalQty 100 with TotalQtyReceived 60 leaves 40
        ''' only by the caller's subtraction.
        ''' </summary>
        Private totalQtyField As Integer
        
        Private totalQtyReceivedField As Integer
        
        Private totalItemsField As Integer
        
        Private estimatedArrivalDateField As Date
        
        Private receivedDateField As Date
        
        ''' <summary>
        ''' ReceivingWarehouseID and ReceivingWarehouseBinID read 0 when missing, the same value as
        ''' an explicit zero.
        ''' </summary>
        Private receivingWarehouseIDField As Integer
        
        Private receivingWarehouseBinIDField As Integer
        
        Private eTAPortField As Date
        
        Private portNameField As String
        
        Private shippingCostField As Decimal
        
        ''' <summary>
        ''' ShippingStatus and ContainerStatus are typed as ShippingStatusType and
        ''' ContainerStatusType rather than Integer, so XmlSerializer reads and writes them by those
        ''' types' own rules.
        ''' </summary>
        Private shippingStatusField As ShippingStatusType
        
        ''' <summary>
        ''' Each import total and its per-dollar rate are stored separately and not derived from
        ''' each other. A tax total of 500 on 10,000 of goods points to a rate of 0.05, but
        ''' ImportTaxesPerDollar holds only what was sent.
        ''' </summary>
        Private importTaxesTotalField As Decimal
        
        Private importTaxesPerDollarField As Decimal
        
        ''' <summary>
        ''' Each freight property name, as written, is also its XML element name, so neither may be
        ''' renamed without breaking the match.
        ''' </summary>
        Private importFrieightTotalField As Decimal
        
        Private importFrieghtPerDollarField As Decimal
        
        Private importTariffTotalField As Decimal
        
        Private importDutyTotalField As Decimal
        
        ''' <summary>
        ''' VesselNumber, InvoiceNumber and OrderSourceSPONumber are free text and stay Nothing when
        ''' missing.
        ''' </summary>
        Private vesselNumberField As String
        
        Private invoiceNumberField As String
        
        Private orderSourceSPONumberField As String
        
        Private containerStatusField As ContainerStatusType
        
        ''' <summary>
        ''' CostAdjustment is a Decimal amount and reads 0 when missing, so zero and missing cannot
        ''' be told apart here.
        ''' </summary>
        Private costAdjustmentField As Decimal
        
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
        Public Property ClientID() As Integer
            Get
                Return Me.clientIDField
            End Get
            Set
                Me.clientIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ContainerName() As String
            Get
                Return Me.containerNameField
            End Get
            Set
                Me.containerNameField = value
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
        Public Property ShippedOn() As Date
            Get
                Return Me.shippedOnField
            End Get
            Set
                Me.shippedOnField = value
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
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalQty() As Integer
            Get
                Return Me.totalQtyField
            End Get
            Set
                Me.totalQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalQtyReceived() As Integer
            Get
                Return Me.totalQtyReceivedField
            End Get
            Set
                Me.totalQtyReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalItems() As Integer
            Get
                Return Me.totalItemsField
            End Get
            Set
                Me.totalItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstimatedArrivalDate() As Date
            Get
                Return Me.estimatedArrivalDateField
            End Get
            Set
                Me.estimatedArrivalDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedDate() As Date
            Get
                Return Me.receivedDateField
            End Get
            Set
                Me.receivedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivingWarehouseID() As Integer
            Get
                Return Me.receivingWarehouseIDField
            End Get
            Set
                Me.receivingWarehouseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivingWarehouseBinID() As Integer
            Get
                Return Me.receivingWarehouseBinIDField
            End Get
            Set
                Me.receivingWarehouseBinIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETAPort() As Date
            Get
                Return Me.eTAPortField
            End Get
            Set
                Me.eTAPortField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PortName() As String
            Get
                Return Me.portNameField
            End Get
            Set
                Me.portNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingCost() As Decimal
            Get
                Return Me.shippingCostField
            End Get
            Set
                Me.shippingCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingStatus() As ShippingStatusType
            Get
                Return Me.shippingStatusField
            End Get
            Set
                Me.shippingStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImportTaxesTotal() As Decimal
            Get
                Return Me.importTaxesTotalField
            End Get
            Set
                Me.importTaxesTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImportTaxesPerDollar() As Decimal
            Get
                Return Me.importTaxesPerDollarField
            End Get
            Set
                Me.importTaxesPerDollarField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImportFrieightTotal() As Decimal
            Get
                Return Me.importFrieightTotalField
            End Get
            Set
                Me.importFrieightTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImportFrieghtPerDollar() As Decimal
            Get
                Return Me.importFrieghtPerDollarField
            End Get
            Set
                Me.importFrieghtPerDollarField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImportTariffTotal() As Decimal
            Get
                Return Me.importTariffTotalField
            End Get
            Set
                Me.importTariffTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ImportDutyTotal() As Decimal
            Get
                Return Me.importDutyTotalField
            End Get
            Set
                Me.importDutyTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VesselNumber() As String
            Get
                Return Me.vesselNumberField
            End Get
            Set
                Me.vesselNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InvoiceNumber() As String
            Get
                Return Me.invoiceNumberField
            End Get
            Set
                Me.invoiceNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderSourceSPONumber() As String
            Get
                Return Me.orderSourceSPONumberField
            End Get
            Set
                Me.orderSourceSPONumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ContainerStatus() As ContainerStatusType
            Get
                Return Me.containerStatusField
            End Get
            Set
                Me.containerStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CostAdjustment() As Decimal
            Get
                Return Me.costAdjustmentField
            End Get
            Set
                Me.costAdjustmentField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class POContainer_GetAll_Response
        
        ''' <summary>
        ''' One page of container records. CurrentPage and TotalPages are stored as sent and are not
        ''' checked against each other or against Items, which stays Nothing when its element is
        ''' missing, so a caller looping over pages should guard both.
        ''' </summary>
        Private currentPageField As Integer
        
        Private totalPagesField As Integer
        
        Private itemsField() As POContainer
        
        '''<remarks/>
        Public Property CurrentPage() As Integer
            Get
                Return Me.currentPageField
            End Get
            Set
                Me.currentPageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalPages() As Integer
            Get
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Items() As POContainer()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
    End Class
End Namespace
