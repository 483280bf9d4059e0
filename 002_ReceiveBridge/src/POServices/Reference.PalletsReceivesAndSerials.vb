' Defines the XML-serializable records exchanged with the purchase-order web service for pallet
' receiving, receive requests, receive sessions, serial lookups, company/buyer/vendor lists and
' receiving details. Every class is a bag of public properties over private backing fields with no
' logic, so XmlSerializer maps each property to an element of the same name inside the namespace
' set by each class's XmlType attribute. Larger records nest smaller ones through arrays: a pallet
' response wraps a Pallet whose PalletItem entries carry lot-expiry and ITF14 records, a receive
' request carries its product lines, and the serial-info and receiving-details responses gather
' serial, history and receive records. There is no shared state and no required call order; values
' change when a caller sets a property or when the serializer fills an object from a response.
' Option Strict Off lets code in these Partial classes use implicit narrowing conversions without
' a compile error.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceivePalletItem
        
        ''' <summary>
        ''' Backing store for PurchaseItemID; as an Integer it stays 0 when the element is missing
        ''' from incoming XML, so a missing ID cannot be told apart from an ID of 0.
        ''' </summary>
        Private purchaseItemIDField As Integer
        
        ''' <summary>
        ''' Received count for that purchase item on the pallet; nothing checks the range, so zero
        ''' or negative values pass through to or from the service unchanged.
        ''' </summary>
        Private qtyReceivedField As Integer
        
        '''<remarks/>
        Public Property PurchaseItemID() As Integer
            Get
                ' Returns the stored value directly; XmlSerializer calls this getter when it
                ' writes the PurchaseItemID element.
                Return Me.purchaseItemIDField
            End Get
            Set
                ' Stores the value without validation; the serializer calls this setter when it
                ' reads a PurchaseItemID element.
                Me.purchaseItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReceived() As Integer
            Get
                ' XmlSerializer reads this getter to write QtyReceived, so whatever a caller last
                ' set is what goes over the wire.
                Return Me.qtyReceivedField
            End Get
            Set
                Me.qtyReceivedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceivePallet_Response
        
        ''' <summary>
        ''' Pallet record carried by the response; stays Nothing if the response had no Pallet
        ''' element, so check it before reading Pallet.Items.
        ''' </summary>
        Private palletField As Pallet
        
        ''' <summary>
        ''' Per-purchase-item quantities for the pallet; serialized as a
        ''' PurchaseItemReceivePalletItemList wrapper with one PurchaseItemReceivePalletItem child
        ''' per entry, and left Nothing when that wrapper is missing.
        ''' </summary>
        Private purchaseItemReceivePalletItemListField() As PurchaseItemReceivePalletItem
        
        '''<remarks/>
        Public Property Pallet() As Pallet
            Get
                Return Me.palletField
            End Get
            Set
                Me.palletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemReceivePalletItemList() As PurchaseItemReceivePalletItem()
            Get
                ' Returns the array this object holds rather than a copy, so changing an element
                ' through the result changes this response.
                Return Me.purchaseItemReceivePalletItemListField
            End Get
            Set
                ' Stores the caller's array reference itself; afterwards the caller and this
                ' object share the same elements.
                Me.purchaseItemReceivePalletItemListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class Pallet
        
        ''' <summary>
        ''' Pallet identifier; 0 when the element is missing, the same as an unset value.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Free-text reference for the pallet; Nothing when the element is missing and an empty
        ''' string when the element is present but empty.
        ''' </summary>
        Private referenceNumberField As String
        
        ''' <summary>
        ''' Items on the pallet; a present but empty Items wrapper yields a zero-length array while
        ''' a missing one leaves Nothing, so readers must handle both before looping.
        ''' </summary>
        Private itemsField() As PalletItem
        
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
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Items() As PalletItem()
            Get
                ' Hands out the stored array itself; sorting or editing it in place also changes
                ' this Pallet.
                Return Me.itemsField
            End Get
            Set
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
    Partial Public Class PalletItem
        
        ''' <summary>
        ''' Identifier of this pallet line; 0 when not supplied.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Pallet ID repeated on each item; nothing here keeps it equal to the ID of the Pallet
        ''' that contains the item, so the two can disagree.
        ''' </summary>
        Private palletIDField As Integer
        
        ''' <summary>
        ''' Quantity of this line; stored independently of QtyPerPallet, with no check that one is
        ''' bounded by the other.
        ''' </summary>
        Private qtyField As Integer
        
        ''' <summary>
        ''' Product key held as a String, unlike the Integer IDs elsewhere in this class, so leading
        ''' zeros or letters survive serialization.
        ''' </summary>
        Private productIDField As String
        
        Private productNameField As String
        
        ''' <summary>
        ''' Barcode text as sent; no length or check-digit validation happens here.
        ''' </summary>
        Private uPCField As String
        
        ''' <summary>
        ''' Link text for the product image, kept as a plain String with no URI parsing, so
        ''' malformed values are stored as given.
        ''' </summary>
        Private logoURLField As String
        
        ''' <summary>
        ''' Boolean flag that defaults to False when the element is missing, so an omitted element
        ''' reads the same as an explicit False.
        ''' </summary>
        Private requireSerialScanField As Boolean
        
        ''' <summary>
        ''' Serial number length as an Integer; 0 when not supplied.
        ''' </summary>
        Private serialNumberLengthField As Integer
        
        ''' <summary>
        ''' Companion flag to SerialNumberLength; nothing in this class chooses between the two, so
        ''' consuming code decides which applies.
        ''' </summary>
        Private useDefaultSerialNumberLengthField As Boolean
        
        ''' <summary>
        ''' Expiry flag kept separately from LotExpirys; nothing here requires the lot list to be
        ''' filled when this is True or empty when it is False.
        ''' </summary>
        Private isExpirableField As Boolean
        
        ''' <summary>
        ''' Lot and expiry records for the product; Nothing when the element is missing, a
        ''' zero-length array when the wrapper is empty.
        ''' </summary>
        Private lotExpirysField() As ProductWarehouseBinLotExpiry
        
        ''' <summary>
        ''' ITF14 records for the product, each holding its own Qty; serialized as a wrapper with
        ''' one Product_ITF14 child per entry.
        ''' </summary>
        Private iTF14sField() As Product_ITF14
        
        ''' <summary>
        ''' Serial strings already tied to this line; a String array serializes as a Serials wrapper
        ''' with one string child element per value.
        ''' </summary>
        Private serialsField() As String
        
        ''' <summary>
        ''' Alternate codes for the product in the same wrapper-of-strings form as Serials;
        ''' duplicates are not filtered.
        ''' </summary>
        Private aliasesField() As String
        
        ''' <summary>
        ''' Per-pallet quantity stored as received; not derived from Qty or any other field here.
        ''' </summary>
        Private qtyPerPalletField As Integer
        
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
        Public Property PalletID() As Integer
            Get
                Return Me.palletIDField
            End Get
            Set
                Me.palletIDField = value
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
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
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
        Public Property RequireSerialScan() As Boolean
            Get
                ' Plain read of the flag; a reader cannot tell whether the service sent False or
                ' sent nothing.
                Return Me.requireSerialScanField
            End Get
            Set
                Me.requireSerialScanField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNumberLength() As Integer
            Get
                ' Returns the stored length as is; 0 is returned both for an explicit 0 and for a
                ' missing element.
                Return Me.serialNumberLengthField
            End Get
            Set
                Me.serialNumberLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UseDefaultSerialNumberLength() As Boolean
            Get
                ' Returns the flag with no reference to SerialNumberLength; combining the two is
                ' left to the caller.
                Return Me.useDefaultSerialNumberLengthField
            End Get
            Set
                Me.useDefaultSerialNumberLengthField = value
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
        Public Property LotExpirys() As ProductWarehouseBinLotExpiry()
            Get
                ' Returns the stored lot array itself, or Nothing if none was set or received.
                Return Me.lotExpirysField
            End Get
            Set
                Me.lotExpirysField = value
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
        Public Property Serials() As String()
            Get
                ' Hands out the stored serial array; adding serials means assigning a new array
                ' because arrays here have fixed length.
                Return Me.serialsField
            End Get
            Set
                Me.serialsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Aliases() As String()
            Get
                ' Returns the stored alias array, or Nothing when the element was missing.
                Return Me.aliasesField
            End Get
            Set
                Me.aliasesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyPerPallet() As Integer
            Get
                Return Me.qtyPerPalletField
            End Get
            Set
                Me.qtyPerPalletField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class ProductWarehouseBinLotExpiry
        
        ''' <summary>
        ''' Barcode text for the product in this lot record, stored as sent.
        ''' </summary>
        Private uPCField As String
        
        ''' <summary>
        ''' Warehouse identifier; stored next to WarehouseName with nothing here keeping the two
        ''' consistent.
        ''' </summary>
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' Display name of the warehouse as received; not looked up from WarehouseID.
        ''' </summary>
        Private warehouseNameField As String
        
        ''' <summary>
        ''' Bin identifier; BinName below is carried separately and not checked against it.
        ''' </summary>
        Private binIDField As Integer
        
        ''' <summary>
        ''' Bin name text as received.
        ''' </summary>
        Private binNameField As String
        
        ''' <summary>
        ''' Product key as a String, matching the type of PalletItem.ProductID.
        ''' </summary>
        Private productIDField As String
        
        ''' <summary>
        ''' Date is a value type, so when this element is missing the property holds
        ''' DateTime.MinValue rather than Nothing.
        ''' </summary>
        Private lastUpdatedOnField As Date
        
        ''' <summary>
        ''' User identifier as an Integer; 0 when not supplied.
        ''' </summary>
        Private lastUpdatedByField As Integer
        
        ''' <summary>
        ''' Quantity available in this lot and bin as reported; nothing here recalculates it.
        ''' </summary>
        Private qtyAvailableField As Integer
        
        ''' <summary>
        ''' Lot number text; Nothing when the element is missing.
        ''' </summary>
        Private lotNumberField As String
        
        ''' <summary>
        ''' Non-nullable Date, so it is always written on serialization; a lot with no expiry set is
        ''' sent as DateTime.MinValue.
        ''' </summary>
        Private expiryDateField As Date
        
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
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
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
        Public Property BinID() As Integer
            Get
                Return Me.binIDField
            End Get
            Set
                Me.binIDField = value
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
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastUpdatedOn() As Date
            Get
                ' Returns the stored timestamp; DateTime.MinValue signals it was never set or
                ' received.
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
                ' Returns the stored expiry; compare against DateTime.MinValue to detect an unset
                ' value.
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class Product_ITF14
        
        ''' <summary>
        ''' Product key this ITF14 entry belongs to, as a String.
        ''' </summary>
        Private productIDField As String
        
        ''' <summary>
        ''' Barcode text for the inner unit, kept alongside the ITF14 code.
        ''' </summary>
        Private uPCField As String
        
        ''' <summary>
        ''' ITF14 code text as received; no format or check-digit validation here.
        ''' </summary>
        Private iTF14Field As String
        
        ''' <summary>
        ''' Unit count for this ITF14 code, stored as an Integer with no range check.
        ''' </summary>
        Private qtyField As Integer
        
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
        Public Property ITF14() As String
            Get
                ' Returns the stored ITF14 text unchanged.
                Return Me.iTF14Field
            End Get
            Set
                Me.iTF14Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Qty() As Integer
            Get
                ' Returns the unit count; 0 when the element was missing.
                Return Me.qtyField
            End Get
            Set
                Me.qtyField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveRequestProduct
        
        ''' <summary>
        ''' Quantity to receive on this request line; sent as given, including zero or negative
        ''' values.
        ''' </summary>
        Private qtyReceivedField As Integer
        
        ''' <summary>
        ''' Target warehouse identifier for the received stock; 0 if the caller never set it.
        ''' </summary>
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' Target bin by name rather than by ID; Nothing is omitted from the XML while an empty
        ''' string is written as an empty element.
        ''' </summary>
        Private binNameField As String
        
        ''' <summary>
        ''' Purchase item this line receives against; 0 is sent when unset.
        ''' </summary>
        Private purchaseItemIDField As Integer
        
        ''' <summary>
        ''' Purchase ID repeated on each line; nothing here keeps it equal to
        ''' PurchaseItemReceiveRequest.PurchaseID.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' Container identifier; sent as 0 when the caller leaves it unset.
        ''' </summary>
        Private containerIDField As Integer
        
        ''' <summary>
        ''' Lot number text for the received goods; Nothing leaves the element out of the request.
        ''' </summary>
        Private lotNumberField As String
        
        ''' <summary>
        ''' Date cannot be Nothing, so every line sends an ExpiryDate, DateTime.MinValue when the
        ''' caller did not set one.
        ''' </summary>
        Private expiryDateField As Date
        
        ''' <summary>
        ''' Container item identifier, sent as 0 when unset.
        ''' </summary>
        Private containerItemIDField As Integer
        
        '''<remarks/>
        Public Property QtyReceived() As Integer
            Get
                ' Returns the quantity the caller set; the serializer reads it when building the
                ' request.
                Return Me.qtyReceivedField
            End Get
            Set
                Me.qtyReceivedField = value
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
        Public Property BinName() As String
            Get
                Return Me.binNameField
            End Get
            Set
                Me.binNameField = value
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
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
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
                ' Returns the stored expiry; callers building a request set this to avoid sending
                ' DateTime.MinValue.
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveRequest
        
        ''' <summary>
        ''' Purchase identifier for the whole request, also repeated on each product line.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' Lines to receive; when Nothing the serializer leaves the Products element out, and an
        ''' empty array writes an empty wrapper.
        ''' </summary>
        Private productsField() As PurchaseItemReceiveRequestProduct
        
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
        Public Property Products() As PurchaseItemReceiveRequestProduct()
            Get
                ' Returns the stored array itself, so filling its elements after assignment
                ' changes what is sent.
                Return Me.productsField
            End Get
            Set
                ' Stores the caller's array reference; later changes to that array show up in the
                ' request.
                Me.productsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class RBQueuedJobDetails
        
        ''' <summary>
        ''' Job identifier as an Integer; 0 when the element is missing.
        ''' </summary>
        Private jobIDField As Integer
        
        ''' <summary>
        ''' Count stored as received; nothing here derives it from other data.
        ''' </summary>
        Private otherJobsField As Integer
        
        '''<remarks/>
        Public Property JobID() As Integer
            Get
                ' Returns the stored job ID unchanged.
                Return Me.jobIDField
            End Get
            Set
                Me.jobIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OtherJobs() As Integer
            Get
                Return Me.otherJobsField
            End Get
            Set
                Me.otherJobsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveSession
        
        ''' <summary>
        ''' Decimal keeps an exact base-10 cost and serializes as xs:decimal; defaults to 0 when
        ''' missing.
        ''' </summary>
        Private shippingCostField As Decimal
        
        ''' <summary>
        ''' Order reference text; Nothing when the element is missing.
        ''' </summary>
        Private vendorOrderIDField As String
        
        ''' <summary>
        ''' Invoice number text as received.
        ''' </summary>
        Private receiveInvoiceNumberField As String
        
        ''' <summary>
        ''' Session identifier; 0 when the element is missing.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Purchase identifier for the session, stored as a plain Integer.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' Non-nullable Date, so a missing ReceivedOn reads as DateTime.MinValue.
        ''' </summary>
        Private receivedOnField As Date
        
        ''' <summary>
        ''' Receiving user identifier; 0 when not supplied.
        ''' </summary>
        Private receivedByField As Integer
        
        '''<remarks/>
        Public Property ShippingCost() As Decimal
            Get
                ' Returns the stored Decimal unchanged, with no rounding.
                Return Me.shippingCostField
            End Get
            Set
                Me.shippingCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorOrderID() As String
            Get
                Return Me.vendorOrderIDField
            End Get
            Set
                Me.vendorOrderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceiveInvoiceNumber() As String
            Get
                Return Me.receiveInvoiceNumberField
            End Get
            Set
                Me.receiveInvoiceNumberField = value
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
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveSerialHistory
        
        ''' <summary>
        ''' Long, unlike the Integer IDs elsewhere in this file, so values above Integer.MaxValue
        ''' fit; under Option Strict Off, assigning it to an Integer compiles and throws
        ''' OverflowException at run time when too large.
        ''' </summary>
        Private idField As Long
        
        ''' <summary>
        ''' Product key text for the serial this history row describes.
        ''' </summary>
        Private productIDField As String
        
        ''' <summary>
        ''' Serial number text; not validated against any length setting.
        ''' </summary>
        Private serialNumberField As String
        
        ''' <summary>
        ''' Order identifier; 0 when the row has none or the element was missing.
        ''' </summary>
        Private orderIDField As Integer
        
        ''' <summary>
        ''' Order item identifier; 0 when not supplied.
        ''' </summary>
        Private orderItemIDField As Integer
        
        ''' <summary>
        ''' Integer link stored as received; 0 means no value was sent.
        ''' </summary>
        Private rMAIdField As Integer
        
        ''' <summary>
        ''' Credit memo identifier, 0 when absent; CreditMemoReason below is stored independently.
        ''' </summary>
        Private creditMemoIDField As Integer
        
        ''' <summary>
        ''' Warehouse identifier for this history row.
        ''' </summary>
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' Bin identifier; stored independently of BinName, with no check that they match.
        ''' </summary>
        Private locationBinIDField As Integer
        
        ''' <summary>
        ''' Reason text; Nothing when the element is missing.
        ''' </summary>
        Private creditMemoReasonField As String
        
        ''' <summary>
        ''' Shipment link as an Integer; 0 when not supplied.
        ''' </summary>
        Private fBAShipmentIDField As Integer
        
        ''' <summary>
        ''' Transfer request identifier; 0 when not supplied.
        ''' </summary>
        Private warehouseTransferRequestIDField As Integer
        
        ''' <summary>
        ''' Non-nullable Date, so an unset expiry reads as DateTime.MinValue.
        ''' </summary>
        Private expiryDateField As Date
        
        ''' <summary>
        ''' Receive identifier; 0 when the row is not tied to one.
        ''' </summary>
        Private purchaseReceiveIDField As Integer
        
        ''' <summary>
        ''' Purchase identifier for this row.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' User identifier for the update; 0 when missing.
        ''' </summary>
        Private updatedByField As Integer
        
        ''' <summary>
        ''' Update timestamp; DateTime.MinValue when missing.
        ''' </summary>
        Private updatedOnField As Date
        
        ''' <summary>
        ''' Movement kind for this row, stored as received.
        ''' </summary>
        Private movementTypeField As SerialMovementType
        
        ''' <summary>
        ''' Bin name text kept beside LocationBinID.
        ''' </summary>
        Private binNameField As String
        
        ''' <summary>
        ''' Kit assembly prep session identifier; 0 when not supplied.
        ''' </summary>
        Private kitAssemblyPrepSessionIDField As Integer
        
        ''' <summary>
        ''' Kit assembly identifier; 0 when not supplied.
        ''' </summary>
        Private kitAssemblyIDField As Integer
        
        ''' <summary>
        ''' Lot number text for the serial at this point in its history.
        ''' </summary>
        Private lotNumberField As String
        
        '''<remarks/>
        Public Property ID() As Long
            Get
                ' Returns the 64-bit ID; callers storing it should keep a Long to avoid a run-time
                ' overflow.
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        Public Property SerialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderItemID() As Integer
            Get
                Return Me.orderItemIDField
            End Get
            Set
                Me.orderItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMAId() As Integer
            Get
                Return Me.rMAIdField
            End Get
            Set
                Me.rMAIdField = value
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
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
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
        Public Property CreditMemoReason() As String
            Get
                Return Me.creditMemoReasonField
            End Get
            Set
                Me.creditMemoReasonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FBAShipmentID() As Integer
            Get
                Return Me.fBAShipmentIDField
            End Get
            Set
                Me.fBAShipmentIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseTransferRequestID() As Integer
            Get
                Return Me.warehouseTransferRequestIDField
            End Get
            Set
                Me.warehouseTransferRequestIDField = value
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
        Public Property PurchaseReceiveID() As Integer
            Get
                Return Me.purchaseReceiveIDField
            End Get
            Set
                Me.purchaseReceiveIDField = value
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
        Public Property UpdatedBy() As Integer
            Get
                Return Me.updatedByField
            End Get
            Set
                Me.updatedByField = value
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
        Public Property MovementType() As SerialMovementType
            Get
                ' Returns the stored movement value unchanged.
                Return Me.movementTypeField
            End Get
            Set
                Me.movementTypeField = value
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
        Public Property KitAssemblyPrepSessionID() As Integer
            Get
                Return Me.kitAssemblyPrepSessionIDField
            End Get
            Set
                Me.kitAssemblyPrepSessionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KitAssemblyID() As Integer
            Get
                Return Me.kitAssemblyIDField
            End Get
            Set
                Me.kitAssemblyIDField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveSerial_GetInfo_Response
        
        ''' <summary>
        ''' Current record for the looked-up serial; Nothing when the response did not include it.
        ''' </summary>
        Private purchaseItemReceiveSerialField As PurchaseItemReceiveSerial
        
        ''' <summary>
        ''' History rows for the serial; Nothing when missing and a zero-length array when the
        ''' wrapper is empty, so readers check both.
        ''' </summary>
        Private purchaseItemReceiveSerialHistoryField() As PurchaseItemReceiveSerialHistory
        
        ''' <summary>
        ''' File name text as received; not combined with any path here.
        ''' </summary>
        Private logoFileNameField As String
        
        ''' <summary>
        ''' Barcode text returned with the serial info.
        ''' </summary>
        Private uPCField As String
        
        '''<remarks/>
        Public Property PurchaseItemReceiveSerial() As PurchaseItemReceiveSerial
            Get
                ' Returns the stored serial record; check for Nothing before reading its fields.
                Return Me.purchaseItemReceiveSerialField
            End Get
            Set
                Me.purchaseItemReceiveSerialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemReceiveSerialHistory() As PurchaseItemReceiveSerialHistory()
            Get
                ' Returns the stored history array itself, in the order the service sent it.
                Return Me.purchaseItemReceiveSerialHistoryField
            End Get
            Set
                Me.purchaseItemReceiveSerialHistoryField = value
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
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveSerial
        
        ''' <summary>
        ''' Purchase identifier; 0 when missing, like every Integer field of this class.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' Order identifier; 0 when the serial is not tied to an order or the element was missing.
        ''' </summary>
        Private orderIDField As Integer
        
        Private orderItemIDField As Integer
        
        ''' <summary>
        ''' Integer link kept as received; 0 means no value.
        ''' </summary>
        Private rMAIdField As Integer
        
        Private creditMemoIDField As Integer
        
        ''' <summary>
        ''' Warehouse identifier, stored separately from WarehouseName below.
        ''' </summary>
        Private warehouseIDField As Integer
        
        ''' <summary>
        ''' Bin identifier, stored separately from BinName below.
        ''' </summary>
        Private locationBinIDField As Integer
        
        ''' <summary>
        ''' Reason text for the credit memo; Nothing when missing.
        ''' </summary>
        Private creditMemoReasonField As String
        
        Private fBAShipmentIDField As Integer
        
        Private warehouseTransferRequestIDField As Integer
        
        ''' <summary>
        ''' Non-nullable Date, reading DateTime.MinValue when the serial has no expiry set.
        ''' </summary>
        Private expiryDateField As Date
        
        Private binNameField As String
        
        ''' <summary>
        ''' Warehouse name text as received; not looked up from WarehouseID.
        ''' </summary>
        Private warehouseNameField As String
        
        Private productIDField As String
        
        ''' <summary>
        ''' Receive identifier; 0 when not supplied.
        ''' </summary>
        Private purchaseReceiveIDField As Integer
        
        ''' <summary>
        ''' Boolean flag that defaults to False when the element is missing.
        ''' </summary>
        Private isManuallyAddedField As Boolean
        
        ''' <summary>
        ''' Shipment link as an Integer; 0 when not supplied.
        ''' </summary>
        Private newEggDotComShipmentIDField As Integer
        
        ''' <summary>
        ''' Shipment link as an Integer; 0 when not supplied.
        ''' </summary>
        Private wFSShipmentIDField As Integer
        
        ''' <summary>
        ''' Serial number text; no length rule is enforced here.
        ''' </summary>
        Private serialNumberField As String
        
        Private kitAssemblyPrepSessionIDField As Integer
        
        Private kitAssemblyIDField As Integer
        
        ''' <summary>
        ''' Lot number text; Nothing when missing.
        ''' </summary>
        Private lotNumberField As String
        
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
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderItemID() As Integer
            Get
                Return Me.orderItemIDField
            End Get
            Set
                Me.orderItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMAId() As Integer
            Get
                Return Me.rMAIdField
            End Get
            Set
                Me.rMAIdField = value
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
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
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
        Public Property CreditMemoReason() As String
            Get
                Return Me.creditMemoReasonField
            End Get
            Set
                Me.creditMemoReasonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FBAShipmentID() As Integer
            Get
                Return Me.fBAShipmentIDField
            End Get
            Set
                Me.fBAShipmentIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseTransferRequestID() As Integer
            Get
                Return Me.warehouseTransferRequestIDField
            End Get
            Set
                Me.warehouseTransferRequestIDField = value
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
        Public Property BinName() As String
            Get
                Return Me.binNameField
            End Get
            Set
                Me.binNameField = value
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
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseReceiveID() As Integer
            Get
                Return Me.purchaseReceiveIDField
            End Get
            Set
                Me.purchaseReceiveIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsManuallyAdded() As Boolean
            Get
                ' Returns the stored flag; False both for an explicit False and for a missing
                ' element.
                Return Me.isManuallyAddedField
            End Get
            Set
                Me.isManuallyAddedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewEggDotComShipmentID() As Integer
            Get
                Return Me.newEggDotComShipmentIDField
            End Get
            Set
                Me.newEggDotComShipmentIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WFSShipmentID() As Integer
            Get
                Return Me.wFSShipmentIDField
            End Get
            Set
                Me.wFSShipmentIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialNumber() As String
            Get
                ' Returns the stored serial text unchanged.
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KitAssemblyPrepSessionID() As Integer
            Get
                Return Me.kitAssemblyPrepSessionIDField
            End Get
            Set
                Me.kitAssemblyPrepSessionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KitAssemblyID() As Integer
            Get
                Return Me.kitAssemblyIDField
            End Get
            Set
                Me.kitAssemblyIDField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class BuyerBasicInfoListType
        
        ''' <summary>
        ''' Buyer identifier; 0 when missing.
        ''' </summary>
        Private buyerIDField As Integer
        
        ''' <summary>
        ''' Buyer display name as received.
        ''' </summary>
        Private buyerNameField As String
        
        '''<remarks/>
        Public Property BuyerID() As Integer
            Get
                Return Me.buyerIDField
            End Get
            Set
                Me.buyerIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BuyerName() As String
            Get
                Return Me.buyerNameField
            End Get
            Set
                Me.buyerNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class VendorBasicInfoListType
        
        ''' <summary>
        ''' Vendor identifier; 0 when missing.
        ''' </summary>
        Private vendorIDField As Integer
        
        ''' <summary>
        ''' Vendor display name as received.
        ''' </summary>
        Private vendorNameField As String
        
        '''<remarks/>
        Public Property VendorID() As Integer
            Get
                Return Me.vendorIDField
            End Get
            Set
                Me.vendorIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class CompanyBasicInfoListType
        
        ''' <summary>
        ''' Company identifier; 0 when missing.
        ''' </summary>
        Private companyIDField As Integer
        
        ''' <summary>
        ''' Company display name as received.
        ''' </summary>
        Private companyNameField As String
        
        ''' <summary>
        ''' Vendors under this company; readers reach a vendor by looping CompanyList and then each
        ''' Vendors array, checking Nothing at both levels.
        ''' </summary>
        Private vendorsField() As VendorBasicInfoListType
        
        '''<remarks/>
        Public Property CompanyID() As Integer
            Get
                Return Me.companyIDField
            End Get
            Set
                Me.companyIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Vendors() As VendorBasicInfoListType()
            Get
                ' Returns the stored vendor array itself, or Nothing when none was received.
                Return Me.vendorsField
            End Get
            Set
                Me.vendorsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class GetCompanyBuyerVendorBasicListsResult
        
        ''' <summary>
        ''' Companies, each carrying its own vendor list; Nothing when the element is missing.
        ''' </summary>
        Private companyListField() As CompanyBasicInfoListType
        
        ''' <summary>
        ''' Buyers kept at the top level of the result rather than under a company.
        ''' </summary>
        Private buyersField() As BuyerBasicInfoListType
        
        '''<remarks/>
        Public Property CompanyList() As CompanyBasicInfoListType()
            Get
                ' Returns the stored company array; its entries' Vendors arrays may each be
                ' Nothing.
                Return Me.companyListField
            End Get
            Set
                Me.companyListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Buyers() As BuyerBasicInfoListType()
            Get
                Return Me.buyersField
            End Get
            Set
                Me.buyersField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItemReceiveData
        
        ''' <summary>
        ''' Product key as a String.
        ''' </summary>
        Private productIDField As String
        
        ''' <summary>
        ''' Purchase identifier for this receive record.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' Purchase item identifier; 0 when missing.
        ''' </summary>
        Private purchaseItemIDField As Integer
        
        ''' <summary>
        ''' Receive record identifier; 0 when missing.
        ''' </summary>
        Private purchaseItemReceiveIDField As Integer
        
        ''' <summary>
        ''' Quantity received in this record, stored as reported.
        ''' </summary>
        Private qtyReceivedField As Integer
        
        ''' <summary>
        ''' Barcode text as received.
        ''' </summary>
        Private uPCField As String
        
        ''' <summary>
        ''' Bin identifier, kept alongside LocationID and LocationBinName with no consistency check.
        ''' </summary>
        Private locationBinIDField As Integer
        
        ''' <summary>
        ''' Location identifier; 0 when missing.
        ''' </summary>
        Private locationIDField As Integer
        
        ''' <summary>
        ''' Bin name text as received.
        ''' </summary>
        Private locationBinNameField As String
        
        ''' <summary>
        ''' Non-nullable Date; DateTime.MinValue when missing.
        ''' </summary>
        Private receivedOnField As Date
        
        ''' <summary>
        ''' Receiving user identifier; 0 when missing.
        ''' </summary>
        Private receivedByField As Integer
        
        ''' <summary>
        ''' Session identifier held as a plain Integer; this record holds no reference to a
        ''' PurchaseItemReceiveSession object.
        ''' </summary>
        Private receiveSessionIDField As Integer
        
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
        Public Property PurchaseItemReceiveID() As Integer
            Get
                Return Me.purchaseItemReceiveIDField
            End Get
            Set
                Me.purchaseItemReceiveIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReceived() As Integer
            Get
                ' Returns the stored received quantity with no summing across records.
                Return Me.qtyReceivedField
            End Get
            Set
                Me.qtyReceivedField = value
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
        Public Property LocationBinID() As Integer
            Get
                Return Me.locationBinIDField
            End Get
            Set
                Me.locationBinIDField = value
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
        Public Property LocationBinName() As String
            Get
                Return Me.locationBinNameField
            End Get
            Set
                Me.locationBinNameField = value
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
        Public Property ReceiveSessionID() As Integer
            Get
                Return Me.receiveSessionIDField
            End Get
            Set
                Me.receiveSessionIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseOrderReceivingDetails
        
        ''' <summary>
        ''' Page count as sent; nothing here derives it from TotalItems and ResultsPerPage.
        ''' </summary>
        Private totalPagesField As Integer
        
        ''' <summary>
        ''' Page number as sent; not checked against TotalPages.
        ''' </summary>
        Private currentPageField As Integer
        
        ''' <summary>
        ''' Ordered total as reported; not summed from PurchaseItemDataList here.
        ''' </summary>
        Private totalQtyOrderedField As Integer
        
        ''' <summary>
        ''' Received total as reported; not summed from PurchaseItemReceiveDataList here.
        ''' </summary>
        Private totalQtyReceivedField As Integer
        
        ''' <summary>
        ''' Item count as reported, independent of the length of any array in this object.
        ''' </summary>
        Private totalItemsField As Integer
        
        ''' <summary>
        ''' Page size as sent; 0 when the element is missing.
        ''' </summary>
        Private resultsPerPageField As Integer
        
        ''' <summary>
        ''' Purchase identifier these details describe.
        ''' </summary>
        Private purchaseIDField As Integer
        
        ''' <summary>
        ''' Vendor name text, stored separately from VendorID.
        ''' </summary>
        Private vendorNameField As String
        
        ''' <summary>
        ''' Vendor identifier; 0 when missing.
        ''' </summary>
        Private vendorIDField As Integer
        
        ''' <summary>
        ''' Purchase item rows for this purchase; Nothing when the element is missing.
        ''' </summary>
        Private purchaseItemDataListField() As PurchaseItemData
        
        ''' <summary>
        ''' Receive records for this purchase; a zero-length array when the wrapper is empty.
        ''' </summary>
        Private purchaseItemReceiveDataListField() As PurchaseItemReceiveData
        
        ''' <summary>
        ''' Serial rows of type PurchaseItemSerial; filled independently of SerialsNew.
        ''' </summary>
        Private serialsField() As PurchaseItemSerial
        
        ''' <summary>
        ''' Serial rows of type PurchaseItemReceiveSerial held beside Serials; either list may be
        ''' Nothing on its own, so readers check each.
        ''' </summary>
        Private serialsNewField() As PurchaseItemReceiveSerial
        
        ''' <summary>
        ''' Non-nullable Date; DateTime.MinValue when nothing was sent.
        ''' </summary>
        Private lastReceivedOnDateField As Date
        
        ''' <summary>
        ''' User identifier; 0 when missing.
        ''' </summary>
        Private lastReceivedByUserIDField As Integer
        
        ''' <summary>
        ''' Session identifier; 0 when missing.
        ''' </summary>
        Private receivedSessionIDField As Integer
        
        '''<remarks/>
        Public Property TotalPages() As Integer
            Get
                ' Returns the stored page count as received.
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
        Public Property TotalItems() As Integer
            Get
                Return Me.totalItemsField
            End Get
            Set
                Me.totalItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ResultsPerPage() As Integer
            Get
                Return Me.resultsPerPageField
            End Get
            Set
                Me.resultsPerPageField = value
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
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorID() As Integer
            Get
                Return Me.vendorIDField
            End Get
            Set
                Me.vendorIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemDataList() As PurchaseItemData()
            Get
                ' Returns the stored array itself; changes to its elements change this object.
                Return Me.purchaseItemDataListField
            End Get
            Set
                Me.purchaseItemDataListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PurchaseItemReceiveDataList() As PurchaseItemReceiveData()
            Get
                Return Me.purchaseItemReceiveDataListField
            End Get
            Set
                Me.purchaseItemReceiveDataListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Serials() As PurchaseItemSerial()
            Get
                Return Me.serialsField
            End Get
            Set
                Me.serialsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SerialsNew() As PurchaseItemReceiveSerial()
            Get
                ' Returns the stored array, or Nothing when the element was absent.
                Return Me.serialsNewField
            End Get
            Set
                Me.serialsNewField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastReceivedOnDate() As Date
            Get
                ' Returns the stored date; compare with DateTime.MinValue to detect an unset
                ' value.
                Return Me.lastReceivedOnDateField
            End Get
            Set
                Me.lastReceivedOnDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastReceivedByUserID() As Integer
            Get
                Return Me.lastReceivedByUserIDField
            End Get
            Set
                Me.lastReceivedByUserIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedSessionID() As Integer
            Get
                Return Me.receivedSessionIDField
            End Get
            Set
                Me.receivedSessionIDField = value
            End Set
        End Property
    End Class
    
End Namespace
