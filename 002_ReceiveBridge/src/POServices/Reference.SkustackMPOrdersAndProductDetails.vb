' Defines the data shapes that a web service exchanges through XmlSerializer for purchase-order
' receiving and for product catalog details. PurchaseOrderForSkustackMP carries header data,
' order-wide totals, paging counters and an array of PurchaseOrderItemForSkustackMP lines. Each
' line nests a POCrossDockInfo, a POProductInformation and several arrays of lot, bin and
' identifier records. ProductImageBase is an abstract base that XmlSerializer ties to
' ProductImage. ProductInventoryKey, ProductChoice, ProductChoiceItem and ProductProperty each use
' their own XML namespace. Every property only reads or writes its own private field, so the types
' share no state and need no call order; XmlSerializer fills them through the implicit
' parameterless constructor and the public read/write properties.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    ''' <summary>
    ''' One purchase-order line as the service sends it: product identifiers, receiving flags,
    ''' quantities, lot and bin lists, and nested product and cross-dock data. XmlSerializer maps
    ''' each public property to an element with exactly the property's name, in the namespace given
    ''' on XmlTypeAttribute. Renaming a property or changing that namespace stops the matching
    ''' elements from binding. Elements that don't bind are skipped, and their fields keep their
    ''' defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseOrderItemForSkustackMP
        
        ''' <summary>
        ''' Backs ID. Like every Integer and Boolean field here, it reads 0 or False when its
        ''' element is missing, so a missing value cannot be told apart from a real zero or False.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Backs PurchaseID. Nothing here checks it against the Id of the
        ''' PurchaseOrderForSkustackMP whose PurchaseOrderItems array holds this line, so both
        ''' values are kept exactly as received.
        ''' </summary>
        Private purchaseIDField As Integer
        
        Private logoURLField As String
        
        Private productIDField As String
        
        Private productNameField As String
        
        Private uPCField As String
        
        Private eANField As String
        
        Private aSINField As String
        
        Private fNSKUField As String
        
        ''' <summary>
        ''' Array fields such as this stay Nothing until a caller sets them or the XML carries the
        ''' element, so loops over Aliases, ITF14s, LotExpirys, LotSuggestions or BinSuggestions
        ''' need a Nothing check first.
        ''' </summary>
        Private aliasesField() As String
        
        Private iTF14sField() As Product_ITF14
        
        Private vendorSKUField As String
        
        ''' <summary>
        ''' Stored apart from LotExpirys. Setting IsExpirable to False does not clear the lot array,
        ''' and nothing in this class keeps the two consistent.
        ''' </summary>
        Private isExpirableField As Boolean
        
        Private lotExpirysField() As ProductWarehouseBinLotExpiry
        
        Private lotSuggestionsField() As WarehouseLot
        
        Private binSuggestionsField() As ProductWarehouseBin
        
        Private requiresSerialScanField As Boolean
        
        ''' <summary>
        ''' UseDefaultSerialNumberLength and DefaultSerialNumberLength are independent values. The
        ''' length reads 0 when absent, and neither setter looks at the other field, so code that
        ''' uses them must apply the flag itself.
        ''' </summary>
        Private useDefaultSerialNumberLengthField As Boolean
        
        Private defaultSerialNumberLengthField As Integer
        
        Private caseQtyField As Integer
        
        Private isNewArrivalField As Boolean
        
        ''' <summary>
        ''' QtyOrdered and QtyReceived have no bounds check. For example, 12 ordered and 15 received
        ''' are stored and sent back as 12 and 15, and negative counts also pass through unchanged.
        ''' </summary>
        Private qtyOrderedField As Integer
        
        Private qtyReceivedField As Integer
        
        Private requiresTransparencyStickerField As Boolean
        
        Private pOItemNotesField As String
        
        Private fBAShipmentIdField As String
        
        ''' <summary>
        ''' Kept separate from QtyOrdered and from CrossDockInfo.FBAQty; no code here derives any of
        ''' these from the others.
        ''' </summary>
        Private fBAAllocationQtyField As Integer
        
        Private productProblemDescriptionField As String
        
        Private productInformationField As POProductInformation
        
        ''' <summary>
        ''' Nothing unless the XML carries the element or a caller assigns it, so reading
        ''' CrossDockInfo.ProductID on a line without cross-dock data raises NullReferenceException.
        ''' </summary>
        Private crossDockInfoField As POCrossDockInfo
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property PurchaseID() As Integer
            Get
                Return Me.purchaseIDField
            End Get
            Set
                Me.purchaseIDField = value
            End Set
        End Property
        
        Public Property LogoURL() As String
            Get
                Return Me.logoURLField
            End Get
            Set
                Me.logoURLField = value
            End Set
        End Property
        
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
            End Set
        End Property
        
        Public Property UPC() As String
            Get
                Return Me.uPCField
            End Get
            Set
                Me.uPCField = value
            End Set
        End Property
        
        Public Property EAN() As String
            Get
                Return Me.eANField
            End Get
            Set
                Me.eANField = value
            End Set
        End Property
        
        Public Property ASIN() As String
            Get
                Return Me.aSINField
            End Get
            Set
                Me.aSINField = value
            End Set
        End Property
        
        Public Property FNSKU() As String
            Get
                Return Me.fNSKUField
            End Get
            Set
                Me.fNSKUField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Get returns the stored array itself, not a copy, so writing into the returned array
        ''' changes this line's aliases directly.
        ''' </summary>
        Public Property Aliases() As String()
            Get
                Return Me.aliasesField
            End Get
            Set
                Me.aliasesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Aliases, the getter hands out the stored array reference, so edits made through it
        ''' land in this object.
        ''' </summary>
        Public Property ITF14s() As Product_ITF14()
            Get
                Return Me.iTF14sField
            End Get
            Set
                Me.iTF14sField = value
            End Set
        End Property
        
        Public Property VendorSKU() As String
            Get
                Return Me.vendorSKUField
            End Get
            Set
                Me.vendorSKUField = value
            End Set
        End Property
        
        Public Property IsExpirable() As Boolean
            Get
                Return Me.isExpirableField
            End Get
            Set
                Me.isExpirableField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the same array reference that was set or deserialized, so callers
        ''' share it with this object.
        ''' </summary>
        Public Property LotExpirys() As ProductWarehouseBinLotExpiry()
            Get
                Return Me.lotExpirysField
            End Get
            Set
                Me.lotExpirysField = value
            End Set
        End Property
        
        Public Property LotSuggestions() As WarehouseLot()
            Get
                Return Me.lotSuggestionsField
            End Get
            Set
                Me.lotSuggestionsField = value
            End Set
        End Property
        
        Public Property BinSuggestions() As ProductWarehouseBin()
            Get
                Return Me.binSuggestionsField
            End Get
            Set
                Me.binSuggestionsField = value
            End Set
        End Property
        
        Public Property RequiresSerialScan() As Boolean
            Get
                Return Me.requiresSerialScanField
            End Get
            Set
                Me.requiresSerialScanField = value
            End Set
        End Property
        
        Public Property UseDefaultSerialNumberLength() As Boolean
            Get
                Return Me.useDefaultSerialNumberLengthField
            End Get
            Set
                Me.useDefaultSerialNumberLengthField = value
            End Set
        End Property
        
        Public Property DefaultSerialNumberLength() As Integer
            Get
                Return Me.defaultSerialNumberLengthField
            End Get
            Set
                Me.defaultSerialNumberLengthField = value
            End Set
        End Property
        
        Public Property CaseQty() As Integer
            Get
                Return Me.caseQtyField
            End Get
            Set
                Me.caseQtyField = value
            End Set
        End Property
        
        Public Property IsNewArrival() As Boolean
            Get
                Return Me.isNewArrivalField
            End Get
            Set
                Me.isNewArrivalField = value
            End Set
        End Property
        
        Public Property QtyOrdered() As Integer
            Get
                Return Me.qtyOrderedField
            End Get
            Set
                Me.qtyOrderedField = value
            End Set
        End Property
        
        Public Property QtyReceived() As Integer
            Get
                Return Me.qtyReceivedField
            End Get
            Set
                Me.qtyReceivedField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain flag with no link to the other receiving flags such as RequiresSerialScan; each
        ''' is carried as sent.
        ''' </summary>
        Public Property RequiresTransparencySticker() As Boolean
            Get
                Return Me.requiresTransparencyStickerField
            End Get
            Set
                Me.requiresTransparencyStickerField = value
            End Set
        End Property
        
        Public Property POItemNotes() As String
            Get
                Return Me.pOItemNotesField
            End Get
            Set
                Me.pOItemNotesField = value
            End Set
        End Property
        
        Public Property FBAShipmentId() As String
            Get
                Return Me.fBAShipmentIdField
            End Get
            Set
                Me.fBAShipmentIdField = value
            End Set
        End Property
        
        Public Property FBAAllocationQty() As Integer
            Get
                Return Me.fBAAllocationQtyField
            End Get
            Set
                Me.fBAAllocationQtyField = value
            End Set
        End Property
        
        Public Property ProductProblemDescription() As String
            Get
                Return Me.productProblemDescriptionField
            End Get
            Set
                Me.productProblemDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds a POProductInformation reference that stays Nothing when the element is absent, so
        ''' callers must check it before use.
        ''' </summary>
        Public Property ProductInformation() As POProductInformation
            Get
                Return Me.productInformationField
            End Get
            Set
                Me.productInformationField = value
            End Set
        End Property
        
        Public Property CrossDockInfo() As POCrossDockInfo
            Get
                Return Me.crossDockInfoField
            End Get
            Set
                Me.crossDockInfoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Cross-dock figures for one product, attached to a purchase-order line through its
    ''' CrossDockInfo property. It has its own ProductID, which nothing here compares with the
    ''' owning line's ProductID, so a mismatch is carried along without notice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class POCrossDockInfo
        
        Private productIDField As String
        
        ''' <summary>
        ''' OrderedQty and FBAQty are separate integers with no range check. If a caller needs their
        ''' difference, for example 10 and 4 giving 6, it must compute that itself.
        ''' </summary>
        Private orderedQtyField As Integer
        
        Private fBAQtyField As Integer
        
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        Public Property OrderedQty() As Integer
            Get
                Return Me.orderedQtyField
            End Get
            Set
                Me.orderedQtyField = value
            End Set
        End Property
        
        Public Property FBAQty() As Integer
            Get
                Return Me.fBAQtyField
            End Get
            Set
                Me.fBAQtyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One page of a purchase order: Id, vendor name, invoice number, pallet reference, a
    ''' case-quantity flag, totals, paging counters, serial records and the line items. The totals
    ''' and paging numbers are stored as sent rather than computed from PurchaseOrderItems. They can
    ''' therefore differ from what counting or summing that array would give.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class PurchaseOrderForSkustackMP
        
        ''' <summary>
        ''' TotalPages and CurrentPage have no range check and read 0 when absent. A loop running
        ''' CurrentPage from 1 to a TotalPages of 0 would therefore run zero times.
        ''' </summary>
        Private totalPagesField As Integer
        
        Private currentPageField As Integer
        
        ''' <summary>
        ''' TotalQtyOrdered is not summed from the lines. Two lines with QtyOrdered 3 and 5 show a
        ''' total of 8 only if the service sent 8, and TotalQtyReceived works the same way.
        ''' </summary>
        Private totalQtyOrderedField As Integer
        
        Private totalQtyReceivedField As Integer
        
        ''' <summary>
        ''' TotalItems is a received count, not PurchaseOrderItems.Length; on a paged result the two
        ''' need not agree.
        ''' </summary>
        Private totalItemsField As Integer
        
        Private palletReferenceField As String
        
        ''' <summary>
        ''' Backs Id, spelled with a lowercase d, unlike ID on the line class. XML element names are
        ''' case-sensitive, so the two map to different element names, and renaming either one
        ''' changes which element it binds to.
        ''' </summary>
        Private idField As Integer
        
        Private vendorNameField As String
        
        Private vendorInvoiceNumberField As String
        
        ''' <summary>
        ''' An order-level flag kept apart from each line's CaseQty; nothing in these classes
        ''' applies it to the lines.
        ''' </summary>
        Private enableQtyPerCaseField As Boolean
        
        ''' <summary>
        ''' The order holds serial records in one array beside PurchaseOrderItems rather than inside
        ''' each line, so linking a serial to its line is left to the caller.
        ''' </summary>
        Private receivedSerialsField() As PurchaseItemReceiveSerial
        
        ''' <summary>
        ''' Can be Nothing when the response carries no items element. The getter returns the stored
        ''' array reference, so changes made through it affect this order.
        ''' </summary>
        Private purchaseOrderItemsField() As PurchaseOrderItemForSkustackMP
        
        Public Property TotalPages() As Integer
            Get
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
            End Set
        End Property
        
        Public Property CurrentPage() As Integer
            Get
                Return Me.currentPageField
            End Get
            Set
                Me.currentPageField = value
            End Set
        End Property
        
        Public Property TotalQtyOrdered() As Integer
            Get
                Return Me.totalQtyOrderedField
            End Get
            Set
                Me.totalQtyOrderedField = value
            End Set
        End Property
        
        Public Property TotalQtyReceived() As Integer
            Get
                Return Me.totalQtyReceivedField
            End Get
            Set
                Me.totalQtyReceivedField = value
            End Set
        End Property
        
        Public Property TotalItems() As Integer
            Get
                Return Me.totalItemsField
            End Get
            Set
                Me.totalItemsField = value
            End Set
        End Property
        
        Public Property PalletReference() As String
            Get
                Return Me.palletReferenceField
            End Get
            Set
                Me.palletReferenceField = value
            End Set
        End Property
        
        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        Public Property VendorInvoiceNumber() As String
            Get
                Return Me.vendorInvoiceNumberField
            End Get
            Set
                Me.vendorInvoiceNumberField = value
            End Set
        End Property
        
        Public Property EnableQtyPerCase() As Boolean
            Get
                Return Me.enableQtyPerCaseField
            End Get
            Set
                Me.enableQtyPerCaseField = value
            End Set
        End Property
        
        Public Property ReceivedSerials() As PurchaseItemReceiveSerial()
            Get
                Return Me.receivedSerialsField
            End Get
            Set
                Me.receivedSerialsField = value
            End Set
        End Property
        
        Public Property PurchaseOrderItems() As PurchaseOrderItemForSkustackMP()
            Get
                Return Me.purchaseOrderItemsField
            End Get
            Set
                Me.purchaseOrderItemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Abstract base holding the image fields that every image shares: id, owning product id, disk
    ''' and original file names, source text and a default flag. MustInherit stops direct creation.
    ''' XmlIncludeAttribute registers ProductImage with XmlSerializer, so a member typed as
    ''' ProductImageBase can hold a ProductImage, written with an xsi:type attribute naming the
    ''' subclass. Another subclass would need its own XmlIncludeAttribute here; without one,
    ''' XmlSerializer throws InvalidOperationException when it meets that subclass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductImage))>  _
    Public MustInherit Class ProductImageBase
        
        Private diskFileNameField As String
        
        ''' <summary>
        ''' Integer id, while ProductID below is a String, so the image's own key and the product
        ''' reference use different types.
        ''' </summary>
        Private idField As Integer
        
        Private imageSourceField As String
        
        ''' <summary>
        ''' Only a per-image flag. Nothing here enforces a single default image per product, so a
        ''' product may have none or several marked.
        ''' </summary>
        Private isDefaultField As Boolean
        
        Private originalFileNameField As String
        
        Private productIDField As String
        
        Public Property DiskFileName() As String
            Get
                Return Me.diskFileNameField
            End Get
            Set
                Me.diskFileNameField = value
            End Set
        End Property
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property ImageSource() As String
            Get
                Return Me.imageSourceField
            End Get
            Set
                Me.imageSourceField = value
            End Set
        End Property
        
        Public Property IsDefault() As Boolean
            Get
                Return Me.isDefaultField
            End Get
            Set
                Me.isDefaultField = value
            End Set
        End Property
        
        Public Property OriginalFileName() As String
            Get
                Return Me.originalFileNameField
            End Get
            Set
                Me.originalFileNameField = value
            End Set
        End Property
        
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds to ProductImageBase the per-channel and display flags, hosted URLs with their expiry
    ''' dates, file size, pixel dimensions, file type, timestamps and caption. It uses the same XML
    ''' namespace as the base, so inherited and own properties are read from one namespace.
    ''' XmlSerializer writes the inherited base properties before these ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Class ProductImage
        Inherits ProductImageBase
        
        ''' <summary>
        ''' IsMagentoExclude and the three IsMagento image flags below are independent Booleans.
        ''' Nothing here stops several of them being True together, or all being False.
        ''' </summary>
        Private isMagentoExcludeField As Boolean
        
        Private isSwatchImageField As Boolean
        
        Private conditionSpecificImageNumberField As Integer
        
        ''' <summary>
        ''' A Long, so sizes above Integer.MaxValue (2,147,483,647 bytes) fit. Converting the value
        ''' to Integer in calling code would overflow for such files.
        ''' </summary>
        Private fileSizeField As Long
        
        Private isMagentoThumbnailImageField As Boolean
        
        Private isMagentoSmallImageField As Boolean
        
        Private isMagentoBaseImageField As Boolean
        
        ''' <summary>
        ''' Date is a value type, so a missing element leaves Date.MinValue (1 January 0001). Any
        ''' comparison with the current time then treats the hosted URL as long expired.
        ''' </summary>
        Private webHostedImageURLExpiresOnField As Date
        
        Private webHostedImageURLField As String
        
        ''' <summary>
        ''' Same Date.MinValue default as WebHostedImageURLExpiresOn. The date and EBayHostedURL are
        ''' stored separately, so one can be set while the other is empty.
        ''' </summary>
        Private eBayHostedURLExpiryDateField As Date
        
        Private eBayHostedURLField As String
        
        Private isOtherImageField As Boolean
        
        ''' <summary>
        ''' Width and Height have no range check and read 0 when absent. An aspect ratio such as 800
        ''' by 600 giving 1.33 needs a zero check on Height first.
        ''' </summary>
        Private widthField As Integer
        
        Private heightField As Integer
        
        Private fileTypeField As FileType
        
        ''' <summary>
        ''' DateModified and DateCreated are not checked against each other, so a modified date
        ''' earlier than the created date is kept as given.
        ''' </summary>
        Private dateModifiedField As Date
        
        Private dateCreatedField As Date
        
        Private includeIneBayListingField As Boolean
        
        ''' <summary>
        ''' SupplementImageOrder is kept even when IsSupplementImage is False. Nothing here clears
        ''' it, sorts images by it or rejects two images with the same order.
        ''' </summary>
        Private isSupplementImageField As Boolean
        
        Private supplementImageOrderField As Integer
        
        Private isMainDescriptionImageField As Boolean
        
        ''' <summary>
        ''' Caption and FileName are plain strings. FileName is kept apart from the inherited
        ''' DiskFileName and OriginalFileName, and nothing here keeps the three in step.
        ''' </summary>
        Private captionField As String
        
        Private fileNameField As String
        
        Public Property IsMagentoExclude() As Boolean
            Get
                Return Me.isMagentoExcludeField
            End Get
            Set
                Me.isMagentoExcludeField = value
            End Set
        End Property
        
        Public Property IsSwatchImage() As Boolean
            Get
                Return Me.isSwatchImageField
            End Get
            Set
                Me.isSwatchImageField = value
            End Set
        End Property
        
        Public Property ConditionSpecificImageNumber() As Integer
            Get
                Return Me.conditionSpecificImageNumberField
            End Get
            Set
                Me.conditionSpecificImageNumberField = value
            End Set
        End Property
        
        Public Property FileSize() As Long
            Get
                Return Me.fileSizeField
            End Get
            Set
                Me.fileSizeField = value
            End Set
        End Property
        
        Public Property IsMagentoThumbnailImage() As Boolean
            Get
                Return Me.isMagentoThumbnailImageField
            End Get
            Set
                Me.isMagentoThumbnailImageField = value
            End Set
        End Property
        
        Public Property IsMagentoSmallImage() As Boolean
            Get
                Return Me.isMagentoSmallImageField
            End Get
            Set
                Me.isMagentoSmallImageField = value
            End Set
        End Property
        
        Public Property IsMagentoBaseImage() As Boolean
            Get
                Return Me.isMagentoBaseImageField
            End Get
            Set
                Me.isMagentoBaseImageField = value
            End Set
        End Property
        
        Public Property WebHostedImageURLExpiresOn() As Date
            Get
                Return Me.webHostedImageURLExpiresOnField
            End Get
            Set
                Me.webHostedImageURLExpiresOnField = value
            End Set
        End Property
        
        Public Property WebHostedImageURL() As String
            Get
                Return Me.webHostedImageURLField
            End Get
            Set
                Me.webHostedImageURLField = value
            End Set
        End Property
        
        Public Property EBayHostedURLExpiryDate() As Date
            Get
                Return Me.eBayHostedURLExpiryDateField
            End Get
            Set
                Me.eBayHostedURLExpiryDateField = value
            End Set
        End Property
        
        Public Property EBayHostedURL() As String
            Get
                Return Me.eBayHostedURLField
            End Get
            Set
                Me.eBayHostedURLField = value
            End Set
        End Property
        
        Public Property IsOtherImage() As Boolean
            Get
                Return Me.isOtherImageField
            End Get
            Set
                Me.isOtherImageField = value
            End Set
        End Property
        
        Public Property Width() As Integer
            Get
                Return Me.widthField
            End Get
            Set
                Me.widthField = value
            End Set
        End Property
        
        Public Property Height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
            End Set
        End Property
        
        Public Property FileType() As FileType
            Get
                Return Me.fileTypeField
            End Get
            Set
                Me.fileTypeField = value
            End Set
        End Property
        
        Public Property DateModified() As Date
            Get
                Return Me.dateModifiedField
            End Get
            Set
                Me.dateModifiedField = value
            End Set
        End Property
        
        Public Property DateCreated() As Date
            Get
                Return Me.dateCreatedField
            End Get
            Set
                Me.dateCreatedField = value
            End Set
        End Property
        
        Public Property IncludeIneBayListing() As Boolean
            Get
                Return Me.includeIneBayListingField
            End Get
            Set
                Me.includeIneBayListingField = value
            End Set
        End Property
        
        Public Property IsSupplementImage() As Boolean
            Get
                Return Me.isSupplementImageField
            End Get
            Set
                Me.isSupplementImageField = value
            End Set
        End Property
        
        Public Property SupplementImageOrder() As Integer
            Get
                Return Me.supplementImageOrderField
            End Get
            Set
                Me.supplementImageOrderField = value
            End Set
        End Property
        
        Public Property IsMainDescriptionImage() As Boolean
            Get
                Return Me.isMainDescriptionImageField
            End Get
            Set
                Me.isMainDescriptionImageField = value
            End Set
        End Property
        
        Public Property Caption() As String
            Get
                Return Me.captionField
            End Get
            Set
                Me.captionField = value
            End Set
        End Property
        
        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set
                Me.fileNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Quantity held under one inventory key for a product, along with its SKU. This class and the
    ''' three classes after it each declare their own XML namespace, different from the
    ''' purchase-order classes. Their elements must carry exactly that namespace to bind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Catalog/ProductInventoryKey")>  _
    Public Class ProductInventoryKey
        
        Private productIDField As String
        
        Private inventoryKeyField As String
        
        ''' <summary>
        ''' Integer quantity with no sign or range check; it reads 0 when the element is absent.
        ''' </summary>
        Private qtyField As Integer
        
        Private sKUField As String
        
        Public Property ProductID() As String
            Get
                Return Me.productIDField
            End Get
            Set
                Me.productIDField = value
            End Set
        End Property
        
        Public Property InventoryKey() As String
            Get
                Return Me.inventoryKeyField
            End Get
            Set
                Me.inventoryKeyField = value
            End Set
        End Property
        
        Public Property Qty() As Integer
            Get
                Return Me.qtyField
            End Get
            Set
                Me.qtyField = value
            End Set
        End Property
        
        Public Property SKU() As String
            Get
                Return Me.sKUField
            End Get
            Set
                Me.sKUField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One selectable option inside a ProductChoice's Items array, with display text and value,
    ''' sort position, selection flag, image and four Decimal adjustments. ChoiceID is stored as
    ''' sent, and nothing here checks it against the ID of the ProductChoice that holds the item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Catalog/ProductChoiceItem")>  _
    Public Class ProductChoiceItem
        
        Private idField As Integer
        
        Private choiceIDField As Integer
        
        Private displayTextField As String
        
        Private displayValueField As String
        
        ''' <summary>
        ''' XmlSerializer fills Items in document order and this value is never applied to it. Items
        ''' with SortOrder 2 then 1 stay in that order until a caller sorts them.
        ''' </summary>
        Private sortOrderField As Integer
        
        ''' <summary>
        ''' Several items in one choice may all be marked Selected, or none; the flag is only
        ''' stored.
        ''' </summary>
        Private selectedField As Boolean
        
        Private imageURLField As String
        
        ''' <summary>
        ''' The four adjustments are Decimal, so fractions such as 0.10 are held exactly. They
        ''' accept negative values, read 0 when absent, and nothing here adds them to any base
        ''' amount.
        ''' </summary>
        Private priceAdjustmentField As Decimal
        
        Private costAdjustmentField As Decimal
        
        Private shippingCostAdjustmentField As Decimal
        
        Private weightAdjustmentField As Decimal
        
        ''' <summary>
        ''' Only a stored flag; nothing in this class skips or filters items that have it set.
        ''' </summary>
        Private nullItemField As Boolean
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property ChoiceID() As Integer
            Get
                Return Me.choiceIDField
            End Get
            Set
                Me.choiceIDField = value
            End Set
        End Property
        
        Public Property DisplayText() As String
            Get
                Return Me.displayTextField
            End Get
            Set
                Me.displayTextField = value
            End Set
        End Property
        
        Public Property DisplayValue() As String
            Get
                Return Me.displayValueField
            End Get
            Set
                Me.displayValueField = value
            End Set
        End Property
        
        Public Property SortOrder() As Integer
            Get
                Return Me.sortOrderField
            End Get
            Set
                Me.sortOrderField = value
            End Set
        End Property
        
        Public Property Selected() As Boolean
            Get
                Return Me.selectedField
            End Get
            Set
                Me.selectedField = value
            End Set
        End Property
        
        Public Property ImageURL() As String
            Get
                Return Me.imageURLField
            End Get
            Set
                Me.imageURLField = value
            End Set
        End Property
        
        Public Property PriceAdjustment() As Decimal
            Get
                Return Me.priceAdjustmentField
            End Get
            Set
                Me.priceAdjustmentField = value
            End Set
        End Property
        
        Public Property CostAdjustment() As Decimal
            Get
                Return Me.costAdjustmentField
            End Get
            Set
                Me.costAdjustmentField = value
            End Set
        End Property
        
        Public Property ShippingCostAdjustment() As Decimal
            Get
                Return Me.shippingCostAdjustmentField
            End Get
            Set
                Me.shippingCostAdjustmentField = value
            End Set
        End Property
        
        Public Property WeightAdjustment() As Decimal
            Get
                Return Me.weightAdjustmentField
            End Get
            Set
                Me.weightAdjustmentField = value
            End Set
        End Property
        
        Public Property NullItem() As Boolean
            Get
                Return Me.nullItemField
            End Get
            Set
                Me.nullItemField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A named choice on a product, with a ProductChoiceType code, a shared flag, text sizing
    ''' fields, raw Html and its array of ProductChoiceItem options. Each property only stores its
    ''' value, so the text sizing fields are kept whatever TypeCode holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Catalog/ProductChoice")>  _
    Public Class ProductChoice
        
        Private idField As Integer
        
        Private propertyNameField As String
        
        Private displayNameField As String
        
        Private typeCodeField As ProductChoiceType
        
        Private isSharedField As Boolean
        
        ''' <summary>
        ''' TextRows and TextColumns read 0 when absent and have no lower bound, so a caller that
        ''' sizes a text area from them should handle 0.
        ''' </summary>
        Private textRowsField As Integer
        
        Private textColumnsField As Integer
        
        Private textWrapField As Boolean
        
        ''' <summary>
        ''' Html is an ordinary string. XmlSerializer escapes markup characters when writing and
        ''' restores them when reading, so the text comes back unchanged rather than as nested XML.
        ''' </summary>
        Private htmlField As String
        
        ''' <summary>
        ''' Stays Nothing when the XML has no items element. The getter returns this array
        ''' reference, not a copy.
        ''' </summary>
        Private itemsField() As ProductChoiceItem
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property PropertyName() As String
            Get
                Return Me.propertyNameField
            End Get
            Set
                Me.propertyNameField = value
            End Set
        End Property
        
        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property
        
        Public Property TypeCode() As ProductChoiceType
            Get
                Return Me.typeCodeField
            End Get
            Set
                Me.typeCodeField = value
            End Set
        End Property
        
        Public Property IsShared() As Boolean
            Get
                Return Me.isSharedField
            End Get
            Set
                Me.isSharedField = value
            End Set
        End Property
        
        Public Property TextRows() As Integer
            Get
                Return Me.textRowsField
            End Get
            Set
                Me.textRowsField = value
            End Set
        End Property
        
        Public Property TextColumns() As Integer
            Get
                Return Me.textColumnsField
            End Get
            Set
                Me.textColumnsField = value
            End Set
        End Property
        
        Public Property TextWrap() As Boolean
            Get
                Return Me.textWrapField
            End Get
            Set
                Me.textWrapField = value
            End Set
        End Property
        
        Public Property Html() As String
            Get
                Return Me.htmlField
            End Get
            Set
                Me.htmlField = value
            End Set
        End Property
        
        Public Property Items() As ProductChoiceItem()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Definition of one product property: internal and display names, visibility flags for the
    ''' site and for drop shippers, a ProductPropertyType code, a default value and a culture code.
    ''' Each property only stores its value, so nothing here checks that DefaultValue fits TypeCode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bvsoftware.com/bvc2004/schemas/2004/05/17/Catalog/ProductProperty")>  _
    Public Class ProductProperty
        
        Private idField As Integer
        
        Private propertyNameField As String
        
        Private displayNameField As String
        
        ''' <summary>
        ''' DisplayOnSite and DisplayToDropShipper are independent flags, so a property can be shown
        ''' to one audience and not the other.
        ''' </summary>
        Private displayOnSiteField As Boolean
        
        Private displayToDropShipperField As Boolean
        
        Private typeCodeField As ProductPropertyType
        
        ''' <summary>
        ''' Always a string, whatever TypeCode says, and nothing here converts it. A numeric default
        ''' such as 5 therefore arrives as the text "5".
        ''' </summary>
        Private defaultValueField As String
        
        ''' <summary>
        ''' Kept as text and not parsed into a culture object, so a name that no culture matches
        ''' passes through until a caller tries to use it.
        ''' </summary>
        Private cultureCodeField As String
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property PropertyName() As String
            Get
                Return Me.propertyNameField
            End Get
            Set
                Me.propertyNameField = value
            End Set
        End Property
        
        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property
        
        Public Property DisplayOnSite() As Boolean
            Get
                Return Me.displayOnSiteField
            End Get
            Set
                Me.displayOnSiteField = value
            End Set
        End Property
        
        Public Property DisplayToDropShipper() As Boolean
            Get
                Return Me.displayToDropShipperField
            End Get
            Set
                Me.displayToDropShipperField = value
            End Set
        End Property
        
        Public Property TypeCode() As ProductPropertyType
            Get
                Return Me.typeCodeField
            End Get
            Set
                Me.typeCodeField = value
            End Set
        End Property
        
        Public Property DefaultValue() As String
            Get
                Return Me.defaultValueField
            End Get
            Set
                Me.defaultValueField = value
            End Set
        End Property
        
        Public Property CultureCode() As String
            Get
                Return Me.cultureCodeField
            End Get
            Set
                Me.cultureCodeField = value
            End Set
        End Property
    End Class
    
End Namespace
