' Defines data classes that the XML serializer maps to and from the service's messages for RMA
' lookups and receiving, order returns, lot expiry, license plates, warehouses and shipping
' packages. Each class keeps private backing fields behind public read/write properties, and the
' serializer reads and writes only through those properties, so a value reaches the XML only after
' a caller sets the property. The classes nest: RMAItemSummaryResponse holds RMAItemSummary rows,
' which in turn hold bin, lot and OrderLotExpiry arrays, and RMAItemSummaryListResponse holds
' RMAItemSummaryList rows. No member validates, computes or shares state across instances, and
' each getter returns its field unchanged.
Namespace POServices
    
    ''' <summary>
    ''' Every class here carries this same set of attributes. XmlType places the type and its
    ''' elements in the XML namespace the service expects, so changing that string stops the class
    ''' from matching messages that use the old one. Serializable lets runtime formatters copy the
    ''' private fields. DebuggerStepThrough makes the debugger step over these accessors.
    ''' DesignerCategory("code") opens the class in the code view rather than a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class RMAGetIDsOptions
        
        ''' <summary>
        ''' Holds the filter values for an RMA ID lookup request. The Integer filters are value
        ''' types, so a filter the caller never sets still holds 0 and is written to the XML as 0.
        ''' Nothing in this class can mark a filter as absent, so the receiver gets 0 for RMAStatus,
        ''' Reason, OrderNumber and the others unless the caller assigns another value.
        ''' </summary>
        Private rMAStatusField As Integer
        
        ''' <summary>
        ''' String filters start as Nothing, and the serializer leaves out an element whose string
        ''' is Nothing. CustomerName therefore appears in the request only once a value is assigned;
        ''' an empty string is written as an empty element rather than omitted.
        ''' </summary>
        Private customerNameField As String
        
        Private productIdField As String
        
        Private reasonField As Integer
        
        ''' <summary>
        ''' FromDate and ToDate are held as strings rather than Date, so whatever text the caller
        ''' stores is sent unchanged. No format or ordering check happens here, so a ToDate earlier
        ''' than FromDate passes through exactly as given.
        ''' </summary>
        Private fromDateField As String
        
        Private toDateField As String
        
        Private orderNumberField As Integer
        
        Private orderSourceField As Integer
        
        ''' <summary>
        ''' OrderSourceOrderId is a string while OrderNumber and RMANumber are Integer. These order
        ''' references are stored side by side, and nothing here requires one rather than another to
        ''' be set.
        ''' </summary>
        Private orderSourceOrderIdField As String
        
        Private rMANumberField As Integer
        
        Private resolutionField As Integer
        
        Private receiveStatusField As Integer
        
        '''<remarks/>
        Public Property RMAStatus() As Integer
            Get
                Return Me.rMAStatusField
            End Get
            Set
                ' The setters in this file store the incoming value with no range check and raise
                ' no change notification. A status of -1, for example, is kept and sent as -1, and
                ' data-bound views are not told that the value changed.
                Me.rMAStatusField = value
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
        
        '''<remarks/>
        Public Property ProductId() As String
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Reason() As Integer
            Get
                Return Me.reasonField
            End Get
            Set
                Me.reasonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FromDate() As String
            Get
                Return Me.fromDateField
            End Get
            Set
                Me.fromDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ToDate() As String
            Get
                Return Me.toDateField
            End Get
            Set
                Me.toDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderNumber() As Integer
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property orderSource() As Integer
            Get
                ' The serializer uses each member name as the element name, so this property is
                ' written and read as orderSource with a lowercase first letter. Renaming it to
                ' match its neighbours would change the element it binds to.
                Return Me.orderSourceField
            End Get
            Set
                Me.orderSourceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderSourceOrderId() As String
            Get
                Return Me.orderSourceOrderIdField
            End Get
            Set
                Me.orderSourceOrderIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMANumber() As Integer
            Get
                Return Me.rMANumberField
            End Get
            Set
                Me.rMANumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Resolution() As Integer
            Get
                Return Me.resolutionField
            End Get
            Set
                Me.resolutionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceiveStatus() As Integer
            Get
                Return Me.receiveStatusField
            End Get
            Set
                ' ReceiveStatus shares the 0 default of the other Integer filters. A request built
                ' with New RMAGetIDsOptions() that sets only CustomerName still carries
                ' ReceiveStatus 0, along with 0 for every other Integer filter.
                Me.receiveStatusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class OrderReturn
        
        ''' <summary>
        ''' Describes one return record against an order line. AdjustedSitePrice, SiteCost and
        ''' ParentSKUCost are Decimal, which the serializer writes in culture-invariant form. A
        ''' value of 12.5 goes out as 12.5 even on a machine whose culture uses a comma for
        ''' decimals, and an unset price is written as 0.
        ''' </summary>
        Private adjustedSitePriceField As Decimal
        
        Private siteCostField As Decimal
        
        Private parentSKUCostField As Decimal
        
        ''' <summary>
        ''' WarehouseBinID and WarehouseID are stored independently. Nothing here checks that the
        ''' bin belongs to the warehouse, and either one can be 0 while the other is set.
        ''' </summary>
        Private warehouseBinIDField As Integer
        
        ''' <summary>
        ''' QtyReturnedDoNotCount is kept apart from QtyReturned, and neither is derived from the
        ''' other. A record with QtyReturned 4 and QtyReturnedDoNotCount 1 keeps both numbers as
        ''' given, with no sum or difference computed in this class.
        ''' </summary>
        Private qtyReturnedDoNotCountField As Integer
        
        ''' <summary>
        ''' The Boolean flags are written as the XML literals true or false, and an unset flag is
        ''' false. A reply that omits the element therefore reads back as false, not as unknown.
        ''' </summary>
        Private bExportedField As Boolean
        
        Private qBExportedField As Boolean
        
        Private warehouseIDField As Integer
        
        Private idField As Integer
        
        Private orderIDField As Integer
        
        Private orderItemIDField As Integer
        
        ''' <summary>
        ''' OrderItemKitItemID sits beside OrderItemID. When only one applies, the other still
        ''' serializes as 0, so 0 is what a reader sees for the unused one.
        ''' </summary>
        Private orderItemKitItemIDField As Integer
        
        Private productIDField As String
        
        Private qtyReturnedField As Integer
        
        ''' <summary>
        ''' ReturnedOn is a Date, and the serializer writes its Kind into the text: a Z suffix for
        ''' Utc, an offset for Local and neither for Unspecified. The same moment can therefore go
        ''' out in different forms depending on how the caller built the value. Unset, it holds
        ''' Date.MinValue and is still written.
        ''' </summary>
        Private returnedOnField As Date
        
        Private receivedByField As Integer
        
        ''' <summary>
        ''' ApplicationName is a reference type, so while it is Nothing its element is left out of
        ''' the XML.
        ''' </summary>
        Private applicationNameField As String
        
        '''<remarks/>
        Public Property AdjustedSitePrice() As Decimal
            Get
                Return Me.adjustedSitePriceField
            End Get
            Set
                Me.adjustedSitePriceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteCost() As Decimal
            Get
                Return Me.siteCostField
            End Get
            Set
                Me.siteCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ParentSKUCost() As Decimal
            Get
                Return Me.parentSKUCostField
            End Get
            Set
                Me.parentSKUCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseBinID() As Integer
            Get
                Return Me.warehouseBinIDField
            End Get
            Set
                Me.warehouseBinIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QtyReturnedDoNotCount() As Integer
            Get
                Return Me.qtyReturnedDoNotCountField
            End Get
            Set
                Me.qtyReturnedDoNotCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bExported() As Boolean
            Get
                Return Me.bExportedField
            End Get
            Set
                Me.bExportedField = value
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
        Public Property WarehouseID() As Integer
            Get
                Return Me.warehouseIDField
            End Get
            Set
                Me.warehouseIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' ID, OrderID and OrderItemID default to 0, both on a new instance and on
                ' deserialization when the element is missing. A 0 here cannot distinguish a
                ' missing value from a real zero.
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        Public Property OrderItemKitItemID() As Integer
            Get
                Return Me.orderItemKitItemIDField
            End Get
            Set
                Me.orderItemKitItemIDField = value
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
        Public Property QtyReturned() As Integer
            Get
                Return Me.qtyReturnedField
            End Get
            Set
                Me.qtyReturnedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnedOn() As Date
            Get
                Return Me.returnedOnField
            End Get
            Set
                Me.returnedOnField = value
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
        Public Property ApplicationName() As String
            Get
                Return Me.applicationNameField
            End Get
            Set
                Me.applicationNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class RMA_ReceiveItem_Response
        
        ''' <summary>
        ''' Result of an RMA item receive call. IsSuccess starts false and stays false when the
        ''' element is missing from the reply, so a reply without it reads as unsuccessful.
        ''' </summary>
        Private isSuccessField As Boolean
        
        ''' <summary>
        ''' ReceivedIntoPWB and ReceivedLotExpiry are object references that stay Nothing when the
        ''' reply omits them. Callers must test for Nothing before reading their members even when
        ''' IsSuccess is true, because no rule in this class ties the flag to these objects.
        ''' </summary>
        Private receivedIntoPWBField As ProductWarehouseBin
        
        Private receivedLotExpiryField As ProductWarehouseBinLotExpiry
        
        '''<remarks/>
        Public Property IsSuccess() As Boolean
            Get
                Return Me.isSuccessField
            End Get
            Set
                Me.isSuccessField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedIntoPWB() As ProductWarehouseBin
            Get
                Return Me.receivedIntoPWBField
            End Get
            Set
                Me.receivedIntoPWBField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivedLotExpiry() As ProductWarehouseBinLotExpiry
            Get
                Return Me.receivedLotExpiryField
            End Get
            Set
                Me.receivedLotExpiryField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class RMAItemSummaryList
        
        ''' <summary>
        ''' One row of an RMA list page. NumItems, NumUnits and NumUnitsReceived are carried exactly
        ''' as received, and nothing checks that NumUnitsReceived stays at or below NumUnits; a row
        ''' with 3 units and 5 received keeps both figures.
        ''' </summary>
        Private rMAIDField As Integer
        
        Private createdONField As Date
        
        ''' <summary>
        ''' ReturnReason is free text here, not a code. While it is Nothing the element is omitted.
        ''' </summary>
        Private returnReasonField As String
        
        Private numItemsField As Integer
        
        Private numUnitsField As Integer
        
        Private numUnitsReceivedField As Integer
        
        ''' <summary>
        ''' StatusCode is a raw Integer, and no enum or lookup in this class maps it to a meaning.
        ''' An unset status is written as 0.
        ''' </summary>
        Private statusCodeField As Integer
        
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
        Public Property CreatedON() As Date
            Get
                Return Me.createdONField
            End Get
            Set
                Me.createdONField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnReason() As String
            Get
                Return Me.returnReasonField
            End Get
            Set
                Me.returnReasonField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumItems() As Integer
            Get
                Return Me.numItemsField
            End Get
            Set
                Me.numItemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumUnits() As Integer
            Get
                Return Me.numUnitsField
            End Get
            Set
                Me.numUnitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumUnitsReceived() As Integer
            Get
                Return Me.numUnitsReceivedField
            End Get
            Set
                Me.numUnitsReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StatusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class RMAItemSummaryListResponse
        
        ''' <summary>
        ''' Wraps one page of RMAItemSummaryList rows together with TotalPages and CurrentPage. Both
        ''' paging values are copied from the reply as they arrive; nothing checks that CurrentPage
        ''' lies between 1 and TotalPages, and neither is computed from Items.
        ''' </summary>
        Private totalPagesField As Integer
        
        Private currentPageField As Integer
        
        ''' <summary>
        ''' Items is serialized as an Items element holding one child element per row, each named
        ''' after the element type. A reply without the element leaves Items as Nothing, while an
        ''' empty wrapper yields a zero-length array, so code that loops over Items has to check for
        ''' Nothing first.
        ''' </summary>
        Private itemsField() As RMAItemSummaryList
        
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
        Public Property Items() As RMAItemSummaryList()
            Get
                ' The getter returns the array field itself, not a copy. Assigning Items(0)
                ' through it therefore replaces the row held by this response.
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
    Public Class ReceivingLicensePlate
        
        ''' <summary>
        ''' A license plate record used in receiving: an ID, a Name, a ReferenceID, a BinID, a Type
        ''' and a creation time. ReferenceID and BinID are plain integers, and no link between them
        ''' is enforced here.
        ''' </summary>
        Private idField As Integer
        
        Private nameField As String
        
        Private referenceIDField As Integer
        
        Private binIDField As Integer
        
        ''' <summary>
        ''' Type is an enum, which the serializer writes by member name rather than by number. A
        ''' value with no named member in ReceivingLicensePlateType cannot be written and makes
        ''' serialization fail. A new instance holds the enum's zero value.
        ''' </summary>
        Private typeField As ReceivingLicensePlateType
        
        ''' <summary>
        ''' CreatedOn holds Date.MinValue until it is set or read from a reply, and it is written
        ''' even when never assigned.
        ''' </summary>
        Private createdOnField As Date
        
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
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReferenceID() As Integer
            Get
                Return Me.referenceIDField
            End Get
            Set
                Me.referenceIDField = value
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
        Public Property Type() As ReceivingLicensePlateType
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class OrderLotExpiry
        
        ''' <summary>
        ''' Records a lot number, expiry date and quantity for an order line. OrderItemID and
        ''' OrderItemBundleItemID are separate integers that are both written even when unused, so
        ''' the unused one shows as 0.
        ''' </summary>
        Private idField As Integer
        
        Private orderIDField As Integer
        
        Private productIDField As String
        
        Private orderItemIDField As Integer
        
        Private orderItemBundleItemIDField As Integer
        
        ''' <summary>
        ''' LotNumber is a string, so lot codes that contain letters or leading zeros keep their
        ''' exact text. While it is Nothing it is left out of the XML.
        ''' </summary>
        Private lotNumberField As String
        
        ''' <summary>
        ''' ExpiryDate holds Date.MinValue until it is set, and a reader sees that same value when
        ''' the reply omits the element.
        ''' </summary>
        Private expiryDateField As Date
        
        Private qtyField As Integer
        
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
        Public Property OrderID() As Integer
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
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
        Public Property OrderItemID() As Integer
            Get
                Return Me.orderItemIDField
            End Get
            Set
                Me.orderItemIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderItemBundleItemID() As Integer
            Get
                Return Me.orderItemBundleItemIDField
            End Get
            Set
                Me.orderItemBundleItemIDField = value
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
        Public Property Qty() As Integer
            Get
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
    Public Class RMAItemSummary
        
        ''' <summary>
        ''' Carries the detail for one RMA item: identity and product fields, quantities, bin and
        ''' lot lists, serial-scan settings and shipped lot records. LogoBytes is a byte array
        ''' written as base64 text by the attribute on its property, so a 3-byte array becomes 4
        ''' characters and a 300-byte array becomes 400. When LogoBytes is Nothing, the element is
        ''' left out.
        ''' </summary>
        Private logoBytesField() As Byte
        
        ''' <summary>
        ''' ImageID, ImageURL and LogoBytes are independent fields. Any of them, all of them or none
        ''' may be filled, and nothing here chooses between them.
        ''' </summary>
        Private imageIDField As Integer
        
        Private imageURLField As String
        
        Private rMAItemIDField As Integer
        
        Private rMAIDField As Integer
        
        Private clientIDField As Integer
        
        ''' <summary>
        ''' ReturnedToWarehouseName and ReturnedToWarehouseID are stored separately, so changing one
        ''' does not update the other.
        ''' </summary>
        Private returnedToWarehouseNameField As String
        
        Private returnedToWarehouseIDField As Integer
        
        Private productIDField As String
        
        ''' <summary>
        ''' OriginalOrderItemKitItemProductID is a separate string from ProductID. Both are kept as
        ''' received and may differ.
        ''' </summary>
        Private originalOrderItemKitItemProductIDField As String
        
        Private productNameField As String
        
        ''' <summary>
        ''' UPC is a string, so a value such as 012345 keeps its leading zero. An Integer field
        ''' would turn that value into 12345.
        ''' </summary>
        Private uPCField As String
        
        ''' <summary>
        ''' SerialNumbers is a single string, while Serials further down is a string array. Both
        ''' exist on the same object and neither is built from the other, so code reading serials
        ''' has to know which one the service filled.
        ''' </summary>
        Private serialNumbersField As String
        
        Private originalOrderIDField As Integer
        
        Private originalOrderItemIDField As Integer
        
        Private returnReasonField As String
        
        ''' <summary>
        ''' QtyReceived and TotalQty are stored as received, with no remainder derived here. A
        ''' caller who wants the units still to receive must compute TotalQty minus QtyReceived
        ''' itself; for example, 10 minus 4 gives 6.
        ''' </summary>
        Private qtyReceivedField As Integer
        
        Private totalQtyField As Integer
        
        ''' <summary>
        ''' Bins and LotExpirys are each written as a wrapper element with one child per entry.
        ''' Nothing omits the wrapper, while an empty array writes the wrapper with no children.
        ''' </summary>
        Private binsField() As ProductWarehouseBin
        
        Private lotExpirysField() As ProductWarehouseBinLotExpiry
        
        ''' <summary>
        ''' IsRequireSerialScan, SerialNumberLength and UseDefaultSerialNumberLength are three
        ''' separate settings. This class does not decide which length applies when
        ''' UseDefaultSerialNumberLength is true; that choice belongs to the code that reads them.
        ''' </summary>
        Private isRequireSerialScanField As Boolean
        
        Private serialNumberLengthField As Integer
        
        Private useDefaultSerialNumberLengthField As Boolean
        
        ''' <summary>
        ''' QtyReturnedDoNotCount here is separate from QtyReceived and TotalQty and takes no part
        ''' in any total within this class.
        ''' </summary>
        Private qtyReturnedDoNotCountField As Integer
        
        Private serialsField() As String
        
        ''' <summary>
        ''' ITF14s holds Product_ITF14 entries in a wrapper element, and it stays Nothing when the
        ''' reply omits it.
        ''' </summary>
        Private iTF14sField() As Product_ITF14
        
        ''' <summary>
        ''' IsExpirable defaults to false. Nothing here checks that LotExpirys or ShippedLotExpiries
        ''' hold entries when it is true.
        ''' </summary>
        Private isExpirableField As Boolean
        
        ''' <summary>
        ''' Aliases is a String array, and the serializer writes each entry as a child element named
        ''' string inside the Aliases element.
        ''' </summary>
        Private aliasesField() As String
        
        ''' <summary>
        ''' ShippedLotExpiries uses OrderLotExpiry, while LotExpirys uses
        ''' ProductWarehouseBinLotExpiry. The two lists have different shapes and are not merged or
        ''' compared here.
        ''' </summary>
        Private shippedLotExpiriesField() As OrderLotExpiry
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property LogoBytes() As Byte()
            Get
                Return Me.logoBytesField
            End Get
            Set
                Me.logoBytesField = value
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
        Public Property ImageURL() As String
            Get
                Return Me.imageURLField
            End Get
            Set
                Me.imageURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RMAItemID() As Integer
            Get
                Return Me.rMAItemIDField
            End Get
            Set
                Me.rMAItemIDField = value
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
        Public Property ClientID() As Integer
            Get
                Return Me.clientIDField
            End Get
            Set
                Me.clientIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReturnedToWarehouseName() As String
            Get
                Return Me.returnedToWarehouseNameField
            End Get
            Set
                Me.returnedToWarehouseNameField = value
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
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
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
        Public Property SerialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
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
        Public Property ReturnReason() As String
            Get
                Return Me.returnReasonField
            End Get
            Set
                Me.returnReasonField = value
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
        Public Property TotalQty() As Integer
            Get
                Return Me.totalQtyField
            End Get
            Set
                Me.totalQtyField = value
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
        Public Property LotExpirys() As ProductWarehouseBinLotExpiry()
            Get
                Return Me.lotExpirysField
            End Get
            Set
                Me.lotExpirysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsRequireSerialScan() As Boolean
            Get
                Return Me.isRequireSerialScanField
            End Get
            Set
                Me.isRequireSerialScanField = value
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
        Public Property QtyReturnedDoNotCount() As Integer
            Get
                Return Me.qtyReturnedDoNotCountField
            End Get
            Set
                Me.qtyReturnedDoNotCountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Serials() As String()
            Get
                ' Returns the stored array itself, so edits to its entries show in this object and
                ' in any later serialization of it.
                Return Me.serialsField
            End Get
            Set
                Me.serialsField = value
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
        Public Property IsExpirable() As Boolean
            Get
                Return Me.isExpirableField
            End Get
            Set
                Me.isExpirableField = value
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
        Public Property ShippedLotExpiries() As OrderLotExpiry()
            Get
                Return Me.shippedLotExpiriesField
            End Get
            Set
                Me.shippedLotExpiriesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class RMAItemSummaryResponse
        
        ''' <summary>
        ''' Groups the RMAItemSummary rows of a reply with one ReceivingLicensePlate and an array of
        ''' WarehouseLot records. Each of these may be Nothing when the reply omits it, and no rule
        ''' here requires a license plate when Items has entries.
        ''' </summary>
        Private itemsField() As RMAItemSummary
        
        Private receivingLicensePlateField As ReceivingLicensePlate
        
        ''' <summary>
        ''' Lots follows the same array rules as Items: Nothing when the element is absent, and
        ''' zero-length when the wrapper is empty.
        ''' </summary>
        Private lotsField() As WarehouseLot
        
        '''<remarks/>
        Public Property Items() As RMAItemSummary()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceivingLicensePlate() As ReceivingLicensePlate
            Get
                Return Me.receivingLicensePlateField
            End Get
            Set
                Me.receivingLicensePlateField = value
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
    Public Class LookedUpSerialNumber
        
        ''' <summary>
        ''' Holds a serial-number lookup result: ProductID and SerialNumber strings plus PurchaseID
        ''' and PurchaseReceiveID integers. When the reply carries no PurchaseID element the field
        ''' reads 0, because an Integer cannot hold Nothing.
        ''' </summary>
        Private productIDField As String
        
        Private serialNumberField As String
        
        Private purchaseIDField As Integer
        
        Private purchaseReceiveIDField As Integer
        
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
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class Warehouse
        
        ''' <summary>
        ''' Holds a warehouse record: identity, owning ClientID, type, address, and flags governing
        ''' bins, sellability, default status and cost handling. Nothing here keeps the flags
        ''' consistent; for example, IsDefault and IsDisabled can both be true on one instance.
        ''' </summary>
        Private dropShipCentralWarehouseCodeField As String
        
        ''' <summary>
        ''' EnforceBins and EnforceBinsEnabledOn are stored separately. Setting EnforceBins to true
        ''' does not stamp EnforceBinsEnabledOn, which stays Date.MinValue until it is assigned.
        ''' </summary>
        Private enforceBinsField As Boolean
        
        Private allowUseQtyForFBAShipmentsField As Boolean
        
        Private qBWarehouseNameField As String
        
        ''' <summary>
        ''' WarehouseAddress is an Address reference, and its element is left out while it is
        ''' Nothing.
        ''' </summary>
        Private warehouseAddressField As Address
        
        ''' <summary>
        ''' WarehouseType is written by enum member name. A number with no named member in
        ''' WarehouseTypeType cannot be serialized.
        ''' </summary>
        Private warehouseTypeField As WarehouseTypeType
        
        Private isSellAbleField As Boolean
        
        Private isDefaultField As Boolean
        
        Private createdByField As Integer
        
        Private createdOnField As Date
        
        Private idField As Integer
        
        Private nameField As String
        
        Private clientIDField As Integer
        
        Private isDisabledField As Boolean
        
        Private ignoreInventoryWhenCalculatingAverageCostField As Boolean
        
        Private enforceBinsEnabledOnField As Date
        
        Private doNotGenerateInstockPandLField As Boolean
        
        '''<remarks/>
        Public Property DropShipCentralWarehouseCode() As String
            Get
                Return Me.dropShipCentralWarehouseCodeField
            End Get
            Set
                Me.dropShipCentralWarehouseCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnforceBins() As Boolean
            Get
                Return Me.enforceBinsField
            End Get
            Set
                Me.enforceBinsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AllowUseQtyForFBAShipments() As Boolean
            Get
                Return Me.allowUseQtyForFBAShipmentsField
            End Get
            Set
                Me.allowUseQtyForFBAShipmentsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property QBWarehouseName() As String
            Get
                Return Me.qBWarehouseNameField
            End Get
            Set
                Me.qBWarehouseNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseAddress() As Address
            Get
                Return Me.warehouseAddressField
            End Get
            Set
                Me.warehouseAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseType() As WarehouseTypeType
            Get
                Return Me.warehouseTypeField
            End Get
            Set
                Me.warehouseTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsSellAble() As Boolean
            Get
                Return Me.isSellAbleField
            End Get
            Set
                Me.isSellAbleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsDefault() As Boolean
            Get
                Return Me.isDefaultField
            End Get
            Set
                Me.isDefaultField = value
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
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        
        '''<remarks/>
        Public Property IgnoreInventoryWhenCalculatingAverageCost() As Boolean
            Get
                Return Me.ignoreInventoryWhenCalculatingAverageCostField
            End Get
            Set
                Me.ignoreInventoryWhenCalculatingAverageCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnforceBinsEnabledOn() As Date
            Get
                Return Me.enforceBinsEnabledOnField
            End Get
            Set
                Me.enforceBinsEnabledOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DoNotGenerateInstockPandL() As Boolean
            Get
                Return Me.doNotGenerateInstockPandLField
            End Get
            Set
                Me.doNotGenerateInstockPandLField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Orders/Order")>  _
    Public Class WalmartOrderSpecifics
        
        ''' <summary>
        ''' Order-level extra fields declared under a different XML namespace from the service
        ''' classes above, so these elements match only messages that use that namespace. TaxTotal
        ''' and CalculatedSubTotal are strings rather than Decimal, so amounts pass through as text
        ''' with no numeric parsing or culture conversion here.
        ''' </summary>
        Private taxTotalField As String
        
        Private calculatedSubTotalField As String
        
        ''' <summary>
        ''' TcNumber and ShippingMethod are also plain strings and are omitted while they are
        ''' Nothing.
        ''' </summary>
        Private tcNumberField As String
        
        Private shippingMethodField As String
        
        '''<remarks/>
        Public Property TaxTotal() As String
            Get
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalculatedSubTotal() As String
            Get
                Return Me.calculatedSubTotalField
            End Get
            Set
                Me.calculatedSubTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TcNumber() As String
            Get
                Return Me.tcNumberField
            End Get
            Set
                Me.tcNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingMethod() As String
            Get
                Return Me.shippingMethodField
            End Get
            Set
                Me.shippingMethodField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Shipping/Package")>  _
    Public Class Package
        
        ''' <summary>
        ''' One shipping package: carrier and service details, costs, dimensions, addresses, dates
        ''' and verification state, declared under yet another XML namespace. DeliveryStatus is an
        ''' enum written by member name and holds the zero value until it is set.
        ''' </summary>
        Private deliveryStatusField As DeliveryStatusType
        
        Private deliveryDateField As Date
        
        Private sSCCNumberField As String
        
        ''' <summary>
        ''' DeliveryStatusCode and DeliveryStatusDescription are strings kept beside the
        ''' DeliveryStatus enum and are not derived from it, so the three can disagree.
        ''' </summary>
        Private deliveryStatusCodeField As String
        
        Private deliveryStatusDescriptionField As String
        
        Private shippingAccountNumberField As String
        
        Private shippingAccountNumberIsThirdPartyField As Boolean
        
        Private shippedVerifiedField As Boolean
        
        ''' <summary>
        ''' ShippingInsuranceAmount and ShippingInsuranceCost are separate Decimal values, both
        ''' written in invariant form and both 0 when unset.
        ''' </summary>
        Private shippingInsuranceAmountField As Decimal
        
        Private shippingInsuranceCostField As Decimal
        
        ''' <summary>
        ''' FinalShippingFeePaidWhenShipping and FinalShippingFee are separate Decimal fields.
        ''' Neither is computed from ShippingCost or from the other.
        ''' </summary>
        Private finalShippingFeePaidWhenShippingField As Decimal
        
        ''' <summary>
        ''' Qty, OrderItemBundleItemID and OrderItemID are written even when unused, so a reader
        ''' sees 0 for any that were never assigned.
        ''' </summary>
        Private qtyField As Integer
        
        Private orderItemBundleItemIDField As Integer
        
        Private orderItemIDField As Integer
        
        ''' <summary>
        ''' TrackingNumberNonTrackable is kept apart from TrackingNumber, and both strings may be
        ''' filled or empty independently.
        ''' </summary>
        Private trackingNumberNonTrackableField As String
        
        Private stationIDField As Integer
        
        Private orderIDField As Integer
        
        Private finalShippingFeeField As Decimal
        
        Private idField As Integer
        
        ''' <summary>
        ''' SourceAddress and DestinationAddress are separate Address references. Each is omitted
        ''' while it is Nothing, and assigning the same instance to both shares that one object.
        ''' </summary>
        Private sourceAddressField As Address
        
        Private destinationAddressField As Address
        
        Private declaredValueField As Decimal
        
        ''' <summary>
        ''' Length, Width, Height and Weight are Double and are written in invariant form, so 2.5
        ''' goes out as 2.5. No unit is recorded in this class, so values are passed along as
        ''' whatever unit the caller and service use.
        ''' </summary>
        Private lengthField As Double
        
        Private widthField As Double
        
        Private heightField As Double
        
        Private weightField As Double
        
        ''' <summary>
        ''' ShippingType is written by member name of ShippingMethodType2, and a number with no
        ''' named member makes serialization fail.
        ''' </summary>
        Private shippingTypeField As ShippingMethodType2
        
        Private shippingServiceCodeField As String
        
        Private shippingMethodNameField As String
        
        Private shippingCostField As Decimal
        
        Private trackingNumberField As String
        
        ''' <summary>
        ''' ShipDate, EstimatedDeliveryDate and DeliveryDate each hold Date.MinValue until set, and
        ''' each is written with its Kind as described for the other dates in this file.
        ''' </summary>
        Private shipDateField As Date
        
        Private estimatedDeliveryDateField As Date
        
        ''' <summary>
        ''' ShippedVerifiedBy and ShippedVerifiedOn are not linked to the ShippedVerified flag;
        ''' setting the flag leaves them at 0 and Date.MinValue.
        ''' </summary>
        Private shippedVerifiedByField As Integer
        
        Private shippedVerifiedOnField As Date
        
        ''' <summary>
        ''' The element name is taken from the property name exactly as it is spelled, so renaming
        ''' this property would change the element it reads and writes.
        ''' </summary>
        Private isDeliveryStatusDisconnctedField As Boolean
        
        Private packageTypeField As String
        
        ''' <summary>
        ''' ForSingleItem defaults to false, and nothing here checks it against Qty or OrderItemID.
        ''' </summary>
        Private forSingleItemField As Boolean
        
        '''<remarks/>
        Public Property DeliveryStatus() As DeliveryStatusType
            Get
                Return Me.deliveryStatusField
            End Get
            Set
                Me.deliveryStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeliveryDate() As Date
            Get
                Return Me.deliveryDateField
            End Get
            Set
                Me.deliveryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SSCCNumber() As String
            Get
                Return Me.sSCCNumberField
            End Get
            Set
                Me.sSCCNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeliveryStatusCode() As String
            Get
                Return Me.deliveryStatusCodeField
            End Get
            Set
                Me.deliveryStatusCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeliveryStatusDescription() As String
            Get
                Return Me.deliveryStatusDescriptionField
            End Get
            Set
                Me.deliveryStatusDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingAccountNumber() As String
            Get
                Return Me.shippingAccountNumberField
            End Get
            Set
                Me.shippingAccountNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingAccountNumberIsThirdParty() As Boolean
            Get
                Return Me.shippingAccountNumberIsThirdPartyField
            End Get
            Set
                Me.shippingAccountNumberIsThirdPartyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippedVerified() As Boolean
            Get
                Return Me.shippedVerifiedField
            End Get
            Set
                Me.shippedVerifiedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingInsuranceAmount() As Decimal
            Get
                Return Me.shippingInsuranceAmountField
            End Get
            Set
                Me.shippingInsuranceAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingInsuranceCost() As Decimal
            Get
                Return Me.shippingInsuranceCostField
            End Get
            Set
                Me.shippingInsuranceCostField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FinalShippingFeePaidWhenShipping() As Decimal
            Get
                Return Me.finalShippingFeePaidWhenShippingField
            End Get
            Set
                Me.finalShippingFeePaidWhenShippingField = value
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
        Public Property OrderItemBundleItemID() As Integer
            Get
                Return Me.orderItemBundleItemIDField
            End Get
            Set
                Me.orderItemBundleItemIDField = value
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
        Public Property TrackingNumberNonTrackable() As String
            Get
                Return Me.trackingNumberNonTrackableField
            End Get
            Set
                Me.trackingNumberNonTrackableField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StationID() As Integer
            Get
                Return Me.stationIDField
            End Get
            Set
                Me.stationIDField = value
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
        Public Property FinalShippingFee() As Decimal
            Get
                Return Me.finalShippingFeeField
            End Get
            Set
                Me.finalShippingFeeField = value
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
        Public Property SourceAddress() As Address
            Get
                Return Me.sourceAddressField
            End Get
            Set
                Me.sourceAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DestinationAddress() As Address
            Get
                Return Me.destinationAddressField
            End Get
            Set
                Me.destinationAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DeclaredValue() As Decimal
            Get
                Return Me.declaredValueField
            End Get
            Set
                Me.declaredValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Length() As Double
            Get
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Width() As Double
            Get
                Return Me.widthField
            End Get
            Set
                Me.widthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Height() As Double
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Weight() As Double
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingType() As ShippingMethodType2
            Get
                Return Me.shippingTypeField
            End Get
            Set
                Me.shippingTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingServiceCode() As String
            Get
                Return Me.shippingServiceCodeField
            End Get
            Set
                Me.shippingServiceCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingMethodName() As String
            Get
                Return Me.shippingMethodNameField
            End Get
            Set
                Me.shippingMethodNameField = value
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
        Public Property TrackingNumber() As String
            Get
                Return Me.trackingNumberField
            End Get
            Set
                Me.trackingNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipDate() As Date
            Get
                Return Me.shipDateField
            End Get
            Set
                Me.shipDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EstimatedDeliveryDate() As Date
            Get
                Return Me.estimatedDeliveryDateField
            End Get
            Set
                Me.estimatedDeliveryDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippedVerifiedBy() As Integer
            Get
                Return Me.shippedVerifiedByField
            End Get
            Set
                Me.shippedVerifiedByField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippedVerifiedOn() As Date
            Get
                Return Me.shippedVerifiedOnField
            End Get
            Set
                Me.shippedVerifiedOnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsDeliveryStatusDisconncted() As Boolean
            Get
                Return Me.isDeliveryStatusDisconnctedField
            End Get
            Set
                Me.isDeliveryStatusDisconnctedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageType() As String
            Get
                Return Me.packageTypeField
            End Get
            Set
                Me.packageTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ForSingleItem() As Boolean
            Get
                ' Returns the stored flag unchanged; it reads false after deserializing a reply
                ' that lacks the element.
                Return Me.forSingleItemField
            End Get
            Set
                Me.forSingleItemField = value
            End Set
        End Property
    End Class
    
End Namespace
