Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols


Namespace POServices
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="POServicesSoap", [Namespace]:="http://api.evnolia.com/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductImageBase)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessEntityBase)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Address()))>  _
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This field is ReadOnly, so it can only be assigned in a constructor or an initializer of
        ''' this class. After construction the same handler stays with this instance for its whole
        ''' life and cannot be swapped per call. Its behaviour comes from
        ''' ISoapClientHttpsUpgradeHandler, not from this class.
        ''' </summary>
        Private ReadOnly httpsUpgradeHandler As ISoapClientHttpsUpgradeHandler
        
        ''' <summary>
        ''' This is instance state, not Shared. Each proxy instance carries its own AuthHeader
        ''' value, so two instances can hold different values. Every operation issued through one
        ''' instance sees whatever this field holds when that operation reads it.
        ''' </summary>
        Private authHeaderValueField As AuthHeader
        
        ''' <summary>
        ''' Each SendOrPostCallback field from here on belongs to one operation of this class.
        ''' SendOrPostCallback is the delegate type that SoapHttpClientProtocol.InvokeAsync takes
        ''' for completion. The library posts that delegate through the synchronization context
        ''' captured when the call began. In Windows Forms, a call started on the UI thread
        ''' therefore completes on the UI thread, and a call started on a worker thread has no such
        ''' guarantee. A field that was never assigned holds Nothing, so any code that reads one of
        ''' these before assigning it must allow for that.
        ''' </summary>
        Private PurchaseItemKitReceive_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the completion delegate for fetching one kit receive. Its public counterpart,
        ''' matched by name, is the PurchaseItemKitReceive_GetCompleted event declared below with
        ''' the PurchaseItemKitReceive_GetCompletedEventHandler type.
        ''' </summary>
        Private PurchaseItemKitReceive_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from the single-record fetch field above, so a list-by-purchase-item call and
        ''' a single fetch on one instance never share a delegate. The matching public event is
        ''' PurchaseItemKitReceive_ListAllByPurchaseItemIDCompleted.
        ''' </summary>
        Private PurchaseItemKitReceive_ListAllByPurchaseItemIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The delegate type is SendOrPostCallback, which takes one Object argument and returns
        ''' nothing. Any method stored here must therefore be a Sub with a single Object parameter,
        ''' whatever result GetRelatedOrderCompleted later carries.
        ''' </summary>
        Private GetRelatedOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Matched by name with the GetVendorSKUCompleted event below. The field is Private, but
        ''' because the class is Partial, every partial declaration of POServices can read and
        ''' assign it, not just this file.
        ''' </summary>
        Private GetVendorSKUOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic identifiers are case-insensitive, so the capital H in WareHouse here does
        ''' not make this name differ from a spelling with a lowercase h. A new member whose name
        ''' differed from this one only by letter case would clash with it.
        ''' </summary>
        Private HandleInventoryOnlyViaWareHouseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shares the WareHouse casing with the field above. The matching event
        ''' EnableMultiWareHousesCompleted uses the same casing, though Visual Basic would treat
        ''' either spelling as the same identifier.
        ''' </summary>
        Private EnableMultiWareHousesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the lowercase Warehouses spelling, unlike the two fields above. Because case is
        ''' ignored, that difference has no effect on binding. The paired event is
        ''' ListWarehousesCompleted.
        ''' </summary>
        Private ListWarehousesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The delegate slot for the default-warehouse lookup. Its event,
        ''' GetDefaultWarehouseCompleted, is typed GetDefaultWarehouseCompletedEventHandler rather
        ''' than a shared handler type, so each warehouse query keeps its own handler signature.
        ''' </summary>
        Private GetDefaultWarehouseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain PurchaseNote_Add form, the first of three note-add variants. Its event is
        ''' PurchaseNote_AddCompleted, distinct from the _New and _New2 events.
        ''' </summary>
        Private PurchaseNote_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain, _New and _New2 variants of PurchaseNote_Add each keep a separate callback. A
        ''' completion for one variant is never delivered through another variant's field. Merging
        ''' or renaming these fields would change which event a finished call can reach.
        ''' </summary>
        Private PurchaseNote_Add_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completes the set of three PurchaseNote_Add callbacks. The paired event
        ''' PurchaseNote_Add_New2Completed has its own handler type, so a subscriber to the _New
        ''' event is not notified by this slot.
        ''' </summary>
        Private PurchaseNote_Add_New2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Deletion of a purchase note by ID. It pairs with PurchaseNote_Delete_ByIdCompleted. No
        ''' plain PurchaseNote_Delete field is declared alongside it.
        ''' </summary>
        Private PurchaseNote_Delete_ByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Starts with Purchase_Notes_ and not PurchaseNote_ like its neighbours. The event
        ''' Purchase_Notes_UpdateCompleted keeps the same prefix, so any search for note members
        ''' needs both forms.
        ''' </summary>
        Private Purchase_Notes_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Retrieval of all purchase notes. It pairs with the PurchaseNote_GetAllCompleted event,
        ''' whose handler type carries the same operation name.
        ''' </summary>
        Private PurchaseNote_GetAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' First of the PurchaseItem_SerialNumbersNew group. LookUp and Get below are separate
        ''' fields with separate events, so a lookup and a fetch can be in flight together on one
        ''' instance.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_LookUpOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Single-fetch slot for the SerialNumbersNew group, paired with
        ''' PurchaseItem_SerialNumbersNew_GetCompleted.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Deletes all serials tied to a purchase receive and is distinct from the single and
        ''' multiple deletes that follow. Its event is
        ''' PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompleted.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Single-serial delete. Pairs with PurchaseItem_SerialNumbersNew_DeleteCompleted.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Multiple-serial delete. It is a separate identifier from the single delete above, so
        ''' completions of the two forms reach different events.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_DeleteMultipleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The SerialNumbersNew group has an UpdateMultiple slot but no single Update slot. The
        ''' paired event is PurchaseItem_SerialNumbersNew_UpdateMultipleCompleted.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_UpdateMultipleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Single-save slot. Pairs with PurchaseItem_SerialNumbersNew_SaveCompleted.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Not the same member as PurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted
        ''' further down. The _2 suffix makes a distinct identifier with its own event.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Unlike the fields around it, this is not a completion callback. It is per-instance
        ''' option state of type ServiceOptions. Like the header value above it, each proxy instance
        ''' keeps its own copy, and it is not shared between instances.
        ''' </summary>
        Private serviceOptionsValueField As ServiceOptions
        
        ''' <summary>
        ''' The _New manual-serial form is declared before the plain form below, and each has its
        ''' own event: Product_AddManualSerial_NewCompleted here.
        ''' </summary>
        Private Product_AddManualSerial_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain manual-serial add for a product. It pairs with Product_AddManualSerialCompleted
        ''' and stays independent of the _New slot above.
        ''' </summary>
        Private Product_AddManualSerialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the PurchaseItem_ prefix rather than Product_, so it is not one of the
        ''' Product_AddManualSerial pair. Its event is PurchaseItem_AddForManualSerialAddCompleted.
        ''' </summary>
        Private PurchaseItem_AddForManualSerialAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with PurchaseItem_AttachSerialsManuallyCompleted. Attaching serials and adding a
        ''' purchase item for manual serials are separate operations with separate slots.
        ''' </summary>
        Private PurchaseItem_AttachSerialsManuallyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _2 save-multiple form. The trailing _2 is what separates this identifier from
        ''' PurchaseItem_SerialNumbersNew_SaveMultipleOperationCompleted, so removing that suffix
        ''' would make the two names clash.
        ''' </summary>
        Private PurchaseItem_SerialNumbersNew_SaveMultiple_2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' PurchaseItem_SaveSerials is outside the SerialNumbersNew group even though it also saves
        ''' serials. It pairs with PurchaseItem_SaveSerialsCompleted.
        ''' </summary>
        Private PurchaseItem_SaveSerialsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Counterpart of the save slot above for deletion. The paired event is
        ''' PurchaseItem_DeleteSerialsCompleted.
        ''' </summary>
        Private PurchaseItem_DeleteSerialsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Purchase_ prefix separates this from GenerateRandomSerialsOperationCompleted below.
        ''' The two random-serial operations each raise their own event.
        ''' </summary>
        Private Purchase_GenerateRandomSerialsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Unprefixed random-serial generation. It pairs with GenerateRandomSerialsCompleted and
        ''' shares nothing with the Purchase_ form above.
        ''' </summary>
        Private GenerateRandomSerialsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The RMA lookups by plain details, by order ID, by tracking and by order source RMA
        ''' number each have a separate field. The lookups can run side by side, each completing on
        ''' its own callback.
        ''' </summary>
        Private RMAItem_GetSerialsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' RMAGetDetails has no underscore after RMA, unlike the RMA_ fields below. Code searching
        ''' for RMA_ names will miss this and the next three slots.
        ''' </summary>
        Private RMAGetDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Details looked up by order ID. The event is RMAGetDetailsByOrderIDCompleted.
        ''' </summary>
        Private RMAGetDetailsByOrderIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Details looked up by tracking. The event is RMAGetDetailsByTrackingCompleted.
        ''' </summary>
        Private RMAGetDetailsByTrackingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Details looked up by order source RMA number. The event is
        ''' RMAGetDetailsByOrderSourceRMANumberCompleted.
        ''' </summary>
        Private RMAGetDetailsByOrderSourceRMANumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain RMA list, first of four list variants. Its event is RMA_ListCompleted.
        ''' </summary>
        Private RMA_ListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New list form. It pairs with RMA_List_NewCompleted and runs independently of the
        ''' plain list slot.
        ''' </summary>
        Private RMA_List_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A list filtered by order source order ID. It is distinct from the RMA-ID filter below by
        ''' one word in its name.
        ''' </summary>
        Private RMA_List_By_OrderSourceOrderIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A list filtered by order source RMA ID. Pairs with
        ''' RMA_List_By_OrderSourceRMAIDCompleted.
        ''' </summary>
        Private RMA_List_By_OrderSourceRMAIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain RMA item receive, first of three receive variants. Its event is
        ''' RMA_ReceiveItemCompleted.
        ''' </summary>
        Private RMA_ReceiveItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New receive variant. It pairs with RMA_ReceiveItem_NewCompleted.
        ''' </summary>
        Private RMA_ReceiveItem_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New2 receive variant. Each of the three RMA receive forms keeps a separate slot and
        ''' event.
        ''' </summary>
        Private RMA_ReceiveItem_New2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the RMAItem_ prefix like RMAItem_GetSerials above. It pairs with
        ''' RMAItem_GetUntestedCompleted.
        ''' </summary>
        Private RMAItem_GetUntestedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with RMA_OrderReturnReleaseReservedCompleted, whose handler type has the same
        ''' operation name.
        ''' </summary>
        Private RMA_OrderReturnReleaseReservedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Bin-product add by name and SKU. It is kept separate from the SKU-only form below, which
        ''' has its own event.
        ''' </summary>
        Private WarehouseBinProduct_AddByNameSKUOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Bin-product add by SKU alone. Pairs with WarehouseBinProduct_AddBySKUCompleted.
        ''' </summary>
        Private WarehouseBinProduct_AddBySKUOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Order IDs related to RMAs. It is separate from the RMA ID list in the next field.
        ''' </summary>
        Private RMA_GetOrderIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with RMA_GetIDsCompleted. These IDs and the order IDs above come back through
        ''' different events.
        ''' </summary>
        Private RMA_GetIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Singular RMA fetch. The trailing s is the only difference from the next field's
        ''' operation name, and it is enough to make them distinct identifiers.
        ''' </summary>
        Private RMA_GetRMAOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plural fetch, paired with RMA_GetRMAsCompleted.
        ''' </summary>
        Private RMA_GetRMAsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' First of three RMA update slots: plain, Ex and Item. Its event is
        ''' RMA_UpdateRMACompleted.
        ''' </summary>
        Private RMA_UpdateRMAOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Ex update form. It pairs with RMA_UpdateRMAExCompleted.
        ''' </summary>
        Private RMA_UpdateRMAExOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Updates an RMA item rather than the RMA itself. It pairs with
        ''' RMA_UpdateRMAItemCompleted.
        ''' </summary>
        Private RMA_UpdateRMAItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain RMA notes fetch. It is separate from the _New fetch below.
        ''' </summary>
        Private RMA_GetNotesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New notes fetch. Pairs with RMA_GetNotes_NewCompleted.
        ''' </summary>
        Private RMA_GetNotes_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the RMA_Notes_ prefix, whereas the add operations below use RMA_AddNote. Creating
        ''' and adding notes are therefore separate slots with separate events.
        ''' </summary>
        Private RMA_Notes_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain RMA_AddNote, first of four add-note variants (plain, _Return, _New, _New2). Each
        ''' has its own field and event.
        ''' </summary>
        Private RMA_AddNoteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _Return add-note form. Pairs with RMA_AddNote_ReturnCompleted.
        ''' </summary>
        Private RMA_AddNote_ReturnOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New add-note form. Pairs with RMA_AddNote_NewCompleted.
        ''' </summary>
        Private RMA_AddNote_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New2 add-note form. Pairs with RMA_AddNote_New2Completed.
        ''' </summary>
        Private RMA_AddNote_New2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain RMA note delete. Its event is RMA_Notes_DeleteCompleted.
        ''' </summary>
        Private RMA_Notes_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' RMA_Notes_Delete and RMA_Notes_Delete_ById keep separate callbacks. The same split
        ''' applies to the three RMA_Notes_Update forms below. A completion for one form never
        ''' arrives through another form's field.
        ''' </summary>
        Private RMA_Notes_Delete_ByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RMA_Notes_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RMA_Notes_Update_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RMA_Notes_Update_ByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Archiving an RMA note. It is separate from the unarchive slot that follows.
        ''' </summary>
        Private RMA_ArchiveNoteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The capital A in UnArchive is ignored by Visual Basic when binding, so this name must
        ''' not differ from another member by case alone. Pairs with RMA_UnArchiveNoteCompleted.
        ''' </summary>
        Private RMA_UnArchiveNoteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Creation of an RMA note tag sub-type. Create, Delete and GetAll each have their own
        ''' slot.
        ''' </summary>
        Private RMANoteTagSubType_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delete form of the tag sub-type operations. Pairs with
        ''' RMANoteTagSubType_DeleteCompleted.
        ''' </summary>
        Private RMANoteTagSubType_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lists all tag sub-types. Pairs with RMANoteTagSubType_GetAllCompleted.
        ''' </summary>
        Private RMANoteTagSubType_GetAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the plural RMANotes_ prefix, unlike the RMA_Notes_ and RMANoteTagSubType_ fields.
        ''' It pairs with RMANotes_GetTagsCompleted.
        ''' </summary>
        Private RMANotes_GetTagsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' User email lookup by ID. It is separate from the user name lookup below.
        ''' </summary>
        Private GetUserEmailByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' User name lookup by ID. Pairs with GetUserNameByIDCompleted.
        ''' </summary>
        Private GetUserNameByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ReceiveBridge_SerialScan_SettingUpgradeCompleted. The handler type carries
        ''' the full operation name.
        ''' </summary>
        Private ReceiveBridge_SerialScan_SettingUpgradeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Reads the receive lock. It is separate from the Acquire and Release slots, so a read of
        ''' the lock completes through its own event.
        ''' </summary>
        Private ReceiveLock_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Acquire and Release each have their own callback field. Nothing in these declarations
        ''' orders one against the other. If a release is started before an earlier acquire has
        ''' completed, the two completions arrive independently and in whatever order the calls
        ''' finish.
        ''' </summary>
        Private ReceiveLock_AcquireOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion slot for releasing the lock. Pairs with ReceiveLock_ReleaseCompleted.
        ''' </summary>
        Private ReceiveLock_ReleaseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Company fetch. Pairs with Company_GetCompleted.
        ''' </summary>
        Private Company_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Updating the product ID counter and getting a new product ID have separate callbacks.
        ''' Their completions are not ordered with respect to each other by anything declared here.
        ''' A caller that needs one result before starting the other has to wait for the first
        ''' completion itself.
        ''' </summary>
        Private Company_UpdateProductIDCounterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetNewProductIDCompleted. It shares no field with the counter update above.
        ''' </summary>
        Private GetNewProductIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCurrentApplicationNameCompleted.
        ''' </summary>
        Private GetCurrentApplicationNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Authenticate completion is reported through this field alone. Other operations
        ''' started at the same time on this instance complete through their own fields, regardless
        ''' of whether authentication has finished.
        ''' </summary>
        Private AuthenticateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Recalculating the last cost for a PO. Pairs with ReCalculatePOLastCostCompleted.
        ''' </summary>
        Private ReCalculatePOLastCostOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Single purchase order fetch. It differs from GetPurchaseOrdersOperationCompleted further
        ''' down only by the trailing s.
        ''' </summary>
        Private GetPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Purchase order update. Pairs with UpdatePurchaseOrderCompleted.
        ''' </summary>
        Private UpdatePurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The longest of three PO-received email names. Container, received-items and plain forms
        ''' each get their own slot.
        ''' </summary>
        Private SendPOReceivedEmailByReceivedItemsForContainerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The received-items email form without a container. Pairs with
        ''' SendPOReceivedEmailByReceivedItemsCompleted.
        ''' </summary>
        Private SendPOReceivedEmailByReceivedItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain PO-received email. Pairs with SendPOReceivedEmailCompleted.
        ''' </summary>
        Private SendPOReceivedEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Purchase order creation. Pairs with CreateNewPurchaseOrderCompleted.
        ''' </summary>
        Private CreateNewPurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Purchase order deletion. Pairs with DeletePurchaseOrderCompleted.
        ''' </summary>
        Private DeletePurchaseOrderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Unfiltered list of all purchase orders, the widest of six ListAll slots. The others
        ''' narrow by open, current, or ID-only results.
        ''' </summary>
        Private ListAllPurchaseOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Open orders only. Pairs with ListAllOpenPurchaseOrdersCompleted.
        ''' </summary>
        Private ListAllOpenPurchaseOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Current orders only. Pairs with ListAllCurrentPurchaseOrdersCompleted.
        ''' </summary>
        Private ListAllCurrentPurchaseOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Orders that are both current and open. Pairs with
        ''' ListAllCurrentOpenPurchaseOrdersCompleted.
        ''' </summary>
        Private ListAllCurrentOpenPurchaseOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ID-only form of the current-open list. It completes through its own event, separate
        ''' from the full-record list above.
        ''' </summary>
        Private ListAllCurrentOpenPurchaseOrderIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ID-only form of the open list. Pairs with ListAllOpenPurchaseOrderIDsCompleted.
        ''' </summary>
        Private ListAllOpenPurchaseOrderIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Test5 is used as it stands. Its event is Test5Completed.
        ''' </summary>
        Private Test5OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plural product fetch. It is distinct from GetProductOperationCompleted further down by
        ''' the trailing s.
        ''' </summary>
        Private GetProductsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Lite find form. It is separate from the full find below.
        ''' </summary>
        Private FindPurchaseOrdersLiteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Full purchase order find. Pairs with FindPurchaseOrdersCompleted.
        ''' </summary>
        Private FindPurchaseOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Buyer list. It is separate from the GetBuyersAll slot that follows.
        ''' </summary>
        Private GetBuyersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetBuyersAllCompleted.
        ''' </summary>
        Private GetBuyersAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Product pick on a credit memo item. The CreditMemoItem_ prefix separates it from the
        ''' pallet pick below.
        ''' </summary>
        Private CreditMemoItem_PickProductOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pallet pick on a credit memo. Pairs with CreditMemo_PickPalletCompleted.
        ''' </summary>
        Private CreditMemo_PickPalletOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Credit memo info with a picked filter. The pagination form below is a separate slot.
        ''' </summary>
        Private GetCreditMemoInfo_withPickedFilterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Adds pagination to the picked-filter form. Pairs with
        ''' GetCreditMemoInfo_withPickedFilter_andPaginationCompleted.
        ''' </summary>
        Private GetCreditMemoInfo_withPickedFilter_andPaginationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain credit memo info. It pairs with GetCreditMemoInfoCompleted.
        ''' </summary>
        Private GetCreditMemoInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Singular PO info. The plural and summary forms below each have their own slots.
        ''' </summary>
        Private GetPurchaseOrderInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plural PO infos. Pairs with GetPurchaseOrderInfosCompleted.
        ''' </summary>
        Private GetPurchaseOrderInfosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain summary form, first of five summary variants, each with its own event.
        ''' </summary>
        Private GetPurchaseOrderInfosSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New summary variant. Pairs with GetPurchaseOrderInfosSummary_NewCompleted.
        ''' </summary>
        Private GetPurchaseOrderInfosSummary_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Summary looked up by vendor invoice number.
        ''' </summary>
        Private GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Summary looked up by tracking number.
        ''' </summary>
        Private GetPurchaseOrderInfosSummary_ByTrackingNumberOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Summary looked up by PO description.
        ''' </summary>
        Private GetPurchaseOrderInfosSummary_ByPODescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Singular product fetch. It pairs with GetProductCompleted, separate from
        ''' GetProductsCompleted.
        ''' </summary>
        Private GetProductOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The 2 suffix separates this from GetPurchaseOrderInfoOperationCompleted. Pairs with
        ''' GetPurchaseOrderInfo2Completed.
        ''' </summary>
        Private GetPurchaseOrderInfo2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' PO info with pagination and filters. The pagination-only form is a separate slot further
        ''' down.
        ''' </summary>
        Private GetPurchaseOrderInfo_WithPagination_andFiltersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPurchaseOrderInfoForSkustackMPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Containers for one PO ID. It is separate from the unfiltered container list below.
        ''' </summary>
        Private POContainer_GetAllForPOIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' All PO containers. Pairs with POContainer_GetAllCompleted.
        ''' </summary>
        Private POContainer_GetAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Containers looked up by container name. Pairs with
        ''' POContainer_GetAll_ByContainerNameCompleted.
        ''' </summary>
        Private POContainer_GetAll_ByContainerNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receiving container info with filters. It is separate from the plain form below.
        ''' </summary>
        Private GetReceivingContainerInfo_WithFiltersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain receiving container info. Pairs with GetReceivingContainerInfoCompleted.
        ''' </summary>
        Private GetReceivingContainerInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Items in a PO container. Pairs with GetPOContainerItemsCompleted.
        ''' </summary>
        Private GetPOContainerItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain receiving-container product receive. The 2 form below has its own event.
        ''' </summary>
        Private ReceivingContainer_ReceiveProductOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The 2 suffix is what makes this a distinct receive slot. Pairs with
        ''' ReceivingContainer_ReceiveProduct2Completed.
        ''' </summary>
        Private ReceivingContainer_ReceiveProduct2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pagination without filters. It is separate from the pagination-and-filters slot above.
        ''' </summary>
        Private GetPurchaseOrderInfo_WithPaginationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Purchase items for receiving. Pairs with
        ''' GetPurchaseOrderReceiving_GetPurchaseItemsCompleted.
        ''' </summary>
        Private GetPurchaseOrderReceiving_GetPurchaseItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Purchase item receives for receiving. Items and receives come back through separate
        ''' events.
        ''' </summary>
        Private GetPurchaseOrderReceiving_GetPurchaseItemReceivesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receiving details. Pairs with GetPurchaseOrderReceivingDetailsCompleted.
        ''' </summary>
        Private GetPurchaseOrderReceivingDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain lot creation. It is separate from the request-object form below.
        ''' </summary>
        Private WarehouseLot_CreateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lot creation that takes a request object. Pairs with
        ''' WarehouseLot_Create_WithRequestObjectCompleted.
        ''' </summary>
        Private WarehouseLot_Create_WithRequestObjectOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lot deletion. Pairs with WarehouseLot_DeleteCompleted.
        ''' </summary>
        Private WarehouseLot_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lots for a PO. Pairs with WarehouseLot_GetAllForPOCompleted.
        ''' </summary>
        Private WarehouseLot_GetAllForPOOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain PO information for products. The _New form below is separate.
        ''' </summary>
        Private Products_GetPOInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New form. Pairs with Products_GetPOInformation_NewCompleted.
        ''' </summary>
        Private Products_GetPOInformation_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the Orders_ prefix, unlike the purchase-order fields around it. Pairs with
        ''' Orders_GetProductShipWeightCompleted.
        ''' </summary>
        Private Orders_GetProductShipWeightOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plural purchase order fetch. It differs from GetPurchaseOrderOperationCompleted by one
        ''' letter and has its own event.
        ''' </summary>
        Private GetPurchaseOrdersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCurrentCompanyIDCompleted.
        ''' </summary>
        Private GetCurrentCompanyIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' PO ID fetch. Pairs with GetPurchaseOrderIDsCompleted.
        ''' </summary>
        Private GetPurchaseOrderIDsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Full form of the plural PO info fetch. It is separate from the plain plural slot.
        ''' </summary>
        Private GetPurchaseOrderInfosFullOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with MergeSimilarSKUCompleted.
        ''' </summary>
        Private MergeSimilarSKUOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with GetCompanyBuyerVendorBasicListsCompleted.
        ''' </summary>
        Private GetCompanyBuyerVendorBasicListsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Updating the receive counter on a purchase item. Pairs with
        ''' PurchaseItem_UpdateReceiveCounterCompleted.
        ''' </summary>
        Private PurchaseItem_UpdateReceiveCounterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Adding a document to a purchase. Pairs with Purchase_AddNewDocumentCompleted.
        ''' </summary>
        Private Purchase_AddNewDocumentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' First of seven PurchaseOrderItems slots (ListAll, SelectByID, SelectByOrderAndSKU,
        ''' GetTotalQtyForProduct, Update, CreateNew, Delete), each with its own event.
        ''' </summary>
        Private PurchaseOrderItems_ListAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item selected by ID. Pairs with PurchaseOrderItems_SelectByIDCompleted.
        ''' </summary>
        Private PurchaseOrderItems_SelectByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item selected by order and SKU. Pairs with
        ''' PurchaseOrderItems_SelectByOrderAndSKUCompleted.
        ''' </summary>
        Private PurchaseOrderItems_SelectByOrderAndSKUOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Total quantity for a product. Pairs with
        ''' PurchaseOrderItems_GetTotalQtyForProductCompleted.
        ''' </summary>
        Private PurchaseOrderItems_GetTotalQtyForProductOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item update. Pairs with PurchaseOrderItems_UpdateCompleted.
        ''' </summary>
        Private PurchaseOrderItems_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item creation. Pairs with PurchaseOrderItems_CreateNewCompleted.
        ''' </summary>
        Private PurchaseOrderItems_CreateNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Item deletion. Pairs with PurchaseOrderItems_DeleteCompleted.
        ''' </summary>
        Private PurchaseOrderItems_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kit item add. Pairs with PurchaseOrderItemKit_AddNewCompleted.
        ''' </summary>
        Private PurchaseOrderItemKit_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Declared among the PurchaseOrderItemKit slots, but it belongs to
        ''' PurchaseItemReceiveSerial. Its position has no effect on which event it pairs with,
        ''' PurchaseItemReceiveSerial_GetInfoCompleted.
        ''' </summary>
        Private PurchaseItemReceiveSerial_GetInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kit item deletion. Pairs with PurchaseOrderItemKit_DeleteCompleted.
        ''' </summary>
        Private PurchaseOrderItemKit_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kit item fetch. Pairs with PurchaseOrderItemKit_GetCompleted.
        ''' </summary>
        Private PurchaseOrderItemKit_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kit item list. Pairs with PurchaseOrderItemKit_ListAllCompleted.
        ''' </summary>
        Private PurchaseOrderItemKit_ListAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kit item update. Pairs with PurchaseOrderItemKit_UpdateCompleted.
        ''' </summary>
        Private PurchaseOrderItemKit_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ReceiveSession operations each have their own callback, and so does
        ''' PurchaseItemReceive_GetLastSession further down. These two GetLastSession fields are
        ''' distinct members. Completions from one are never reported through the other.
        ''' </summary>
        Private ReceiveSession_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Session deletion. Pairs with ReceiveSession_DeleteCompleted.
        ''' </summary>
        Private ReceiveSession_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Session update. Pairs with ReceiveSession_UpdateCompleted.
        ''' </summary>
        Private ReceiveSession_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Single session fetch. It is separate from the all-sessions slot below.
        ''' </summary>
        Private ReceiveSession_GetSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' All-sessions fetch. Pairs with ReceiveSession_GetAllSessionCompleted.
        ''' </summary>
        Private ReceiveSession_GetAllSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with ReceiveSession_GetLastSessionCompleted, not with the PurchaseItemReceive
        ''' GetLastSession event.
        ''' </summary>
        Private ReceiveSession_GetLastSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The spelling Calcuation is part of this member's name and is kept as it stands. This
        ''' field is separate from the two Calculation fields further down, and each of the three
        ''' holds its own callback. A rename that made two of these names equal would not compile. A
        ''' rename that swapped them would route a completion to the wrong operation without any
        ''' error.
        ''' </summary>
        Private QueueJobForInventoryCalcuationWhenReceivingPOinRBOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Shares the Calcuation spelling with the field above but lacks its WhenReceivingPOinRB
        ''' suffix. Pairs with QueueJobForInventoryCalcuationCompleted.
        ''' </summary>
        Private QueueJobForInventoryCalcuationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Spelled Calculation, taking a list of SKUs by name. Pairs with
        ''' QueueJobForInventoryCalculationSKUsCompleted.
        ''' </summary>
        Private QueueJobForInventoryCalculationSKUsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The WithInfo form. Pairs with QueueJobForInventoryCalculationWithInfoCompleted.
        ''' </summary>
        Private QueueJobForInventoryCalculationWithInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' PurchaseItemReceiveSingle has no underscore. It is not the same identifier as
        ''' PurchaseItemReceive_AddNew_SingleOperationCompleted below.
        ''' </summary>
        Private PurchaseItemReceiveSingleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Every PurchaseItemReceive_AddNew variant, the Bulk and Single forms, Pallet, and
        ''' PurchaseItemReceiveSingle has its own field. Two receives of different variants that are
        ''' in flight at once therefore complete through different callbacks. Neither completion
        ''' waits for the other.
        ''' </summary>
        Private PurchaseItemReceive_AddNew2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The 3 variant. Pairs with PurchaseItemReceive_AddNew3Completed.
        ''' </summary>
        Private PurchaseItemReceive_AddNew3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pallet receive. Pairs with PurchaseItemReceive_PalletCompleted.
        ''' </summary>
        Private PurchaseItemReceive_PalletOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Bulk receive. Pairs with PurchaseItemReceive_AddNew_BulkCompleted.
        ''' </summary>
        Private PurchaseItemReceive_AddNew_BulkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Single receive form under AddNew. Pairs with
        ''' PurchaseItemReceive_AddNew_SingleCompleted.
        ''' </summary>
        Private PurchaseItemReceive_AddNew_SingleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The 4 variant. Pairs with PurchaseItemReceive_AddNew4Completed.
        ''' </summary>
        Private PurchaseItemReceive_AddNew4OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plain AddNew, declared last of the receive variants. Pairs with
        ''' PurchaseItemReceive_AddNewCompleted.
        ''' </summary>
        Private PurchaseItemReceive_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four UpdateLocationBin variants (by ID, _ByName, _New and _ByName_New) each have a
        ''' separate field. A maintainer changing one of them leaves the other three untouched.
        ''' </summary>
        Private PurchaseItemReceive_UpdateLocationBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Bin update by name. Pairs with PurchaseItemReceive_UpdateLocationBin_ByNameCompleted.
        ''' </summary>
        Private PurchaseItemReceive_UpdateLocationBin_ByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _New bin update. Pairs with PurchaseItemReceive_UpdateLocationBin_NewCompleted.
        ''' </summary>
        Private PurchaseItemReceive_UpdateLocationBin_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The by-name _New bin update. Pairs with
        ''' PurchaseItemReceive_UpdateLocationBin_ByName_NewCompleted.
        ''' </summary>
        Private PurchaseItemReceive_UpdateLocationBin_ByName_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Bin lookup by name. Pairs with WarehouseBin_GetByNameCompleted.
        ''' </summary>
        Private WarehouseBin_GetByNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Queues an average cost calculation job. Pairs with
        ''' PurchaseItemReceive_QueueJobForAverageCostCalculationCompleted.
        ''' </summary>
        Private PurchaseItemReceive_QueueJobForAverageCostCalculationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receive deletion. Pairs with PurchaseItemReceive_DeleteCompleted.
        ''' </summary>
        Private PurchaseItemReceive_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receive update. Pairs with PurchaseItemReceive_UpdateCompleted.
        ''' </summary>
        Private PurchaseItemReceive_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Single receive fetch. Pairs with PurchaseItemReceive_GetCompleted.
        ''' </summary>
        Private PurchaseItemReceive_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receives by purchase item ID. Pairs with
        ''' PurchaseItemReceive_ListAllByPurchaseItemIDCompleted.
        ''' </summary>
        Private PurchaseItemReceive_ListAllByPurchaseItemIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receives by session ID. Pairs with PurchaseItemReceive_ListAllBySessionIDCompleted.
        ''' </summary>
        Private PurchaseItemReceive_ListAllBySessionIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Receives by purchase ID. Pairs with PurchaseItemReceive_ListAllByPurchaseIDCompleted.
        ''' </summary>
        Private PurchaseItemReceive_ListAllByPurchaseIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last session for receives. Pairs with PurchaseItemReceive_GetLastSessionCompleted.
        ''' </summary>
        Private PurchaseItemReceive_GetLastSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The PurchaseItemKitReceive AddNew and Delete fields sit here, apart from the Update, Get
        ''' and ListAllByPurchaseItemID fields at the top of the list. The order of these
        ''' declarations has no effect on behaviour, so they can be regrouped without changing how
        ''' any call completes.
        ''' </summary>
        Private PurchaseItemKitReceive_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kit receive deletion. Pairs with PurchaseItemKitReceive_DeleteCompleted, the last event
        ''' declared in the class.
        ''' </summary>
        Private PurchaseItemKitReceive_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field starts False, as every Boolean field in Visual Basic does. Nothing in this
        ''' file sets it. Until something else assigns it, the instance reads as not having had
        ''' UseDefaultCredentials chosen explicitly.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Event PurchaseItemKitReceive_UpdateCompleted As PurchaseItemKitReceive_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemKitReceive_GetCompleted As PurchaseItemKitReceive_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemKitReceive_ListAllByPurchaseItemIDCompleted As PurchaseItemKitReceive_ListAllByPurchaseItemIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRelatedOrderCompleted As GetRelatedOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event GetVendorSKUCompleted As GetVendorSKUCompletedEventHandler
        
        '''<remarks/>
        Public Event HandleInventoryOnlyViaWareHouseCompleted As HandleInventoryOnlyViaWareHouseCompletedEventHandler
        
        '''<remarks/>
        Public Event EnableMultiWareHousesCompleted As EnableMultiWareHousesCompletedEventHandler
        
        '''<remarks/>
        Public Event ListWarehousesCompleted As ListWarehousesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDefaultWarehouseCompleted As GetDefaultWarehouseCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseNote_AddCompleted As PurchaseNote_AddCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseNote_Add_NewCompleted As PurchaseNote_Add_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseNote_Add_New2Completed As PurchaseNote_Add_New2CompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseNote_Delete_ByIdCompleted As PurchaseNote_Delete_ByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event Purchase_Notes_UpdateCompleted As Purchase_Notes_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseNote_GetAllCompleted As PurchaseNote_GetAllCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_LookUpCompleted As PurchaseItem_SerialNumbersNew_LookUpCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_GetCompleted As PurchaseItem_SerialNumbersNew_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompleted As PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_DeleteCompleted As PurchaseItem_SerialNumbersNew_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_DeleteMultipleCompleted As PurchaseItem_SerialNumbersNew_DeleteMultipleCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_UpdateMultipleCompleted As PurchaseItem_SerialNumbersNew_UpdateMultipleCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_SaveCompleted As PurchaseItem_SerialNumbersNew_SaveCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_SaveMultipleCompleted As PurchaseItem_SerialNumbersNew_SaveMultipleCompletedEventHandler
        
        '''<remarks/>
        Public Event Product_AddManualSerial_NewCompleted As Product_AddManualSerial_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Product_AddManualSerialCompleted As Product_AddManualSerialCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_AddForManualSerialAddCompleted As PurchaseItem_AddForManualSerialAddCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_AttachSerialsManuallyCompleted As PurchaseItem_AttachSerialsManuallyCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SerialNumbersNew_SaveMultiple_2Completed As PurchaseItem_SerialNumbersNew_SaveMultiple_2CompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_SaveSerialsCompleted As PurchaseItem_SaveSerialsCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_DeleteSerialsCompleted As PurchaseItem_DeleteSerialsCompletedEventHandler
        
        '''<remarks/>
        Public Event Purchase_GenerateRandomSerialsCompleted As Purchase_GenerateRandomSerialsCompletedEventHandler
        
        '''<remarks/>
        Public Event GenerateRandomSerialsCompleted As GenerateRandomSerialsCompletedEventHandler
        
        '''<remarks/>
        Public Event RMAItem_GetSerialsCompleted As RMAItem_GetSerialsCompletedEventHandler
        
        '''<remarks/>
        Public Event RMAGetDetailsCompleted As RMAGetDetailsCompletedEventHandler
        
        '''<remarks/>
        Public Event RMAGetDetailsByOrderIDCompleted As RMAGetDetailsByOrderIDCompletedEventHandler
        
        '''<remarks/>
        Public Event RMAGetDetailsByTrackingCompleted As RMAGetDetailsByTrackingCompletedEventHandler
        
        '''<remarks/>
        Public Event RMAGetDetailsByOrderSourceRMANumberCompleted As RMAGetDetailsByOrderSourceRMANumberCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_ListCompleted As RMA_ListCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_List_NewCompleted As RMA_List_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_List_By_OrderSourceOrderIDCompleted As RMA_List_By_OrderSourceOrderIDCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_List_By_OrderSourceRMAIDCompleted As RMA_List_By_OrderSourceRMAIDCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_ReceiveItemCompleted As RMA_ReceiveItemCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_ReceiveItem_NewCompleted As RMA_ReceiveItem_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_ReceiveItem_New2Completed As RMA_ReceiveItem_New2CompletedEventHandler
        
        '''<remarks/>
        Public Event RMAItem_GetUntestedCompleted As RMAItem_GetUntestedCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_OrderReturnReleaseReservedCompleted As RMA_OrderReturnReleaseReservedCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseBinProduct_AddByNameSKUCompleted As WarehouseBinProduct_AddByNameSKUCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseBinProduct_AddBySKUCompleted As WarehouseBinProduct_AddBySKUCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_GetOrderIDsCompleted As RMA_GetOrderIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_GetIDsCompleted As RMA_GetIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_GetRMACompleted As RMA_GetRMACompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_GetRMAsCompleted As RMA_GetRMAsCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_UpdateRMACompleted As RMA_UpdateRMACompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_UpdateRMAExCompleted As RMA_UpdateRMAExCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_UpdateRMAItemCompleted As RMA_UpdateRMAItemCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_GetNotesCompleted As RMA_GetNotesCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_GetNotes_NewCompleted As RMA_GetNotes_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_Notes_CreateCompleted As RMA_Notes_CreateCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_AddNoteCompleted As RMA_AddNoteCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_AddNote_ReturnCompleted As RMA_AddNote_ReturnCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_AddNote_NewCompleted As RMA_AddNote_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_AddNote_New2Completed As RMA_AddNote_New2CompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_Notes_DeleteCompleted As RMA_Notes_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_Notes_Delete_ByIdCompleted As RMA_Notes_Delete_ByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_Notes_UpdateCompleted As RMA_Notes_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_Notes_Update_NewCompleted As RMA_Notes_Update_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_Notes_Update_ByIdCompleted As RMA_Notes_Update_ByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_ArchiveNoteCompleted As RMA_ArchiveNoteCompletedEventHandler
        
        '''<remarks/>
        Public Event RMA_UnArchiveNoteCompleted As RMA_UnArchiveNoteCompletedEventHandler
        
        '''<remarks/>
        Public Event RMANoteTagSubType_CreateCompleted As RMANoteTagSubType_CreateCompletedEventHandler
        
        '''<remarks/>
        Public Event RMANoteTagSubType_DeleteCompleted As RMANoteTagSubType_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event RMANoteTagSubType_GetAllCompleted As RMANoteTagSubType_GetAllCompletedEventHandler
        
        '''<remarks/>
        Public Event RMANotes_GetTagsCompleted As RMANotes_GetTagsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUserEmailByIDCompleted As GetUserEmailByIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUserNameByIDCompleted As GetUserNameByIDCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveBridge_SerialScan_SettingUpgradeCompleted As ReceiveBridge_SerialScan_SettingUpgradeCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveLock_GetCompleted As ReceiveLock_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveLock_AcquireCompleted As ReceiveLock_AcquireCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveLock_ReleaseCompleted As ReceiveLock_ReleaseCompletedEventHandler
        
        '''<remarks/>
        Public Event Company_GetCompleted As Company_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event Company_UpdateProductIDCounterCompleted As Company_UpdateProductIDCounterCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNewProductIDCompleted As GetNewProductIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCurrentApplicationNameCompleted As GetCurrentApplicationNameCompletedEventHandler
        
        '''<remarks/>
        Public Event AuthenticateCompleted As AuthenticateCompletedEventHandler
        
        '''<remarks/>
        Public Event ReCalculatePOLastCostCompleted As ReCalculatePOLastCostCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderCompleted As GetPurchaseOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePurchaseOrderCompleted As UpdatePurchaseOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event SendPOReceivedEmailByReceivedItemsForContainerCompleted As SendPOReceivedEmailByReceivedItemsForContainerCompletedEventHandler
        
        '''<remarks/>
        Public Event SendPOReceivedEmailByReceivedItemsCompleted As SendPOReceivedEmailByReceivedItemsCompletedEventHandler
        
        '''<remarks/>
        Public Event SendPOReceivedEmailCompleted As SendPOReceivedEmailCompletedEventHandler
        
        '''<remarks/>
        Public Event CreateNewPurchaseOrderCompleted As CreateNewPurchaseOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event DeletePurchaseOrderCompleted As DeletePurchaseOrderCompletedEventHandler
        
        '''<remarks/>
        Public Event ListAllPurchaseOrdersCompleted As ListAllPurchaseOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event ListAllOpenPurchaseOrdersCompleted As ListAllOpenPurchaseOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event ListAllCurrentPurchaseOrdersCompleted As ListAllCurrentPurchaseOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event ListAllCurrentOpenPurchaseOrdersCompleted As ListAllCurrentOpenPurchaseOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event ListAllCurrentOpenPurchaseOrderIDsCompleted As ListAllCurrentOpenPurchaseOrderIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event ListAllOpenPurchaseOrderIDsCompleted As ListAllOpenPurchaseOrderIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event Test5Completed As Test5CompletedEventHandler
        
        '''<remarks/>
        Public Event GetProductsCompleted As GetProductsCompletedEventHandler
        
        '''<remarks/>
        Public Event FindPurchaseOrdersLiteCompleted As FindPurchaseOrdersLiteCompletedEventHandler
        
        '''<remarks/>
        Public Event FindPurchaseOrdersCompleted As FindPurchaseOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event GetBuyersCompleted As GetBuyersCompletedEventHandler
        
        '''<remarks/>
        Public Event GetBuyersAllCompleted As GetBuyersAllCompletedEventHandler
        
        '''<remarks/>
        Public Event CreditMemoItem_PickProductCompleted As CreditMemoItem_PickProductCompletedEventHandler
        
        '''<remarks/>
        Public Event CreditMemo_PickPalletCompleted As CreditMemo_PickPalletCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCreditMemoInfo_withPickedFilterCompleted As GetCreditMemoInfo_withPickedFilterCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCreditMemoInfo_withPickedFilter_andPaginationCompleted As GetCreditMemoInfo_withPickedFilter_andPaginationCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCreditMemoInfoCompleted As GetCreditMemoInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfoCompleted As GetPurchaseOrderInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosCompleted As GetPurchaseOrderInfosCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosSummaryCompleted As GetPurchaseOrderInfosSummaryCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosSummary_NewCompleted As GetPurchaseOrderInfosSummary_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompleted As GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosSummary_ByTrackingNumberCompleted As GetPurchaseOrderInfosSummary_ByTrackingNumberCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosSummary_ByPODescriptionCompleted As GetPurchaseOrderInfosSummary_ByPODescriptionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetProductCompleted As GetProductCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfo2Completed As GetPurchaseOrderInfo2CompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfo_WithPagination_andFiltersCompleted As GetPurchaseOrderInfo_WithPagination_andFiltersCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfoForSkustackMPCompleted As GetPurchaseOrderInfoForSkustackMPCompletedEventHandler
        
        '''<remarks/>
        Public Event POContainer_GetAllForPOIDCompleted As POContainer_GetAllForPOIDCompletedEventHandler
        
        '''<remarks/>
        Public Event POContainer_GetAllCompleted As POContainer_GetAllCompletedEventHandler
        
        '''<remarks/>
        Public Event POContainer_GetAll_ByContainerNameCompleted As POContainer_GetAll_ByContainerNameCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReceivingContainerInfo_WithFiltersCompleted As GetReceivingContainerInfo_WithFiltersCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReceivingContainerInfoCompleted As GetReceivingContainerInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPOContainerItemsCompleted As GetPOContainerItemsCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceivingContainer_ReceiveProductCompleted As ReceivingContainer_ReceiveProductCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceivingContainer_ReceiveProduct2Completed As ReceivingContainer_ReceiveProduct2CompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfo_WithPaginationCompleted As GetPurchaseOrderInfo_WithPaginationCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderReceiving_GetPurchaseItemsCompleted As GetPurchaseOrderReceiving_GetPurchaseItemsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompleted As GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderReceivingDetailsCompleted As GetPurchaseOrderReceivingDetailsCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseLot_CreateCompleted As WarehouseLot_CreateCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseLot_Create_WithRequestObjectCompleted As WarehouseLot_Create_WithRequestObjectCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseLot_DeleteCompleted As WarehouseLot_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseLot_GetAllForPOCompleted As WarehouseLot_GetAllForPOCompletedEventHandler
        
        '''<remarks/>
        Public Event Products_GetPOInformationCompleted As Products_GetPOInformationCompletedEventHandler
        
        '''<remarks/>
        Public Event Products_GetPOInformation_NewCompleted As Products_GetPOInformation_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Orders_GetProductShipWeightCompleted As Orders_GetProductShipWeightCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrdersCompleted As GetPurchaseOrdersCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCurrentCompanyIDCompleted As GetCurrentCompanyIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderIDsCompleted As GetPurchaseOrderIDsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPurchaseOrderInfosFullCompleted As GetPurchaseOrderInfosFullCompletedEventHandler
        
        '''<remarks/>
        Public Event MergeSimilarSKUCompleted As MergeSimilarSKUCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCompanyBuyerVendorBasicListsCompleted As GetCompanyBuyerVendorBasicListsCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItem_UpdateReceiveCounterCompleted As PurchaseItem_UpdateReceiveCounterCompletedEventHandler
        
        '''<remarks/>
        Public Event Purchase_AddNewDocumentCompleted As Purchase_AddNewDocumentCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_ListAllCompleted As PurchaseOrderItems_ListAllCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_SelectByIDCompleted As PurchaseOrderItems_SelectByIDCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_SelectByOrderAndSKUCompleted As PurchaseOrderItems_SelectByOrderAndSKUCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_GetTotalQtyForProductCompleted As PurchaseOrderItems_GetTotalQtyForProductCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_UpdateCompleted As PurchaseOrderItems_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_CreateNewCompleted As PurchaseOrderItems_CreateNewCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItems_DeleteCompleted As PurchaseOrderItems_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItemKit_AddNewCompleted As PurchaseOrderItemKit_AddNewCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceiveSerial_GetInfoCompleted As PurchaseItemReceiveSerial_GetInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItemKit_DeleteCompleted As PurchaseOrderItemKit_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItemKit_GetCompleted As PurchaseOrderItemKit_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItemKit_ListAllCompleted As PurchaseOrderItemKit_ListAllCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseOrderItemKit_UpdateCompleted As PurchaseOrderItemKit_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveSession_AddNewCompleted As ReceiveSession_AddNewCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveSession_DeleteCompleted As ReceiveSession_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveSession_UpdateCompleted As ReceiveSession_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveSession_GetSessionCompleted As ReceiveSession_GetSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveSession_GetAllSessionCompleted As ReceiveSession_GetAllSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event ReceiveSession_GetLastSessionCompleted As ReceiveSession_GetLastSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event QueueJobForInventoryCalcuationWhenReceivingPOinRBCompleted As QueueJobForInventoryCalcuationWhenReceivingPOinRBCompletedEventHandler
        
        '''<remarks/>
        Public Event QueueJobForInventoryCalcuationCompleted As QueueJobForInventoryCalcuationCompletedEventHandler
        
        '''<remarks/>
        Public Event QueueJobForInventoryCalculationSKUsCompleted As QueueJobForInventoryCalculationSKUsCompletedEventHandler
        
        '''<remarks/>
        Public Event QueueJobForInventoryCalculationWithInfoCompleted As QueueJobForInventoryCalculationWithInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceiveSingleCompleted As PurchaseItemReceiveSingleCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_AddNew2Completed As PurchaseItemReceive_AddNew2CompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_AddNew3Completed As PurchaseItemReceive_AddNew3CompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_PalletCompleted As PurchaseItemReceive_PalletCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_AddNew_BulkCompleted As PurchaseItemReceive_AddNew_BulkCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_AddNew_SingleCompleted As PurchaseItemReceive_AddNew_SingleCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_AddNew4Completed As PurchaseItemReceive_AddNew4CompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_AddNewCompleted As PurchaseItemReceive_AddNewCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_UpdateLocationBinCompleted As PurchaseItemReceive_UpdateLocationBinCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_UpdateLocationBin_ByNameCompleted As PurchaseItemReceive_UpdateLocationBin_ByNameCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_UpdateLocationBin_NewCompleted As PurchaseItemReceive_UpdateLocationBin_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_UpdateLocationBin_ByName_NewCompleted As PurchaseItemReceive_UpdateLocationBin_ByName_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event WarehouseBin_GetByNameCompleted As WarehouseBin_GetByNameCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_QueueJobForAverageCostCalculationCompleted As PurchaseItemReceive_QueueJobForAverageCostCalculationCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_DeleteCompleted As PurchaseItemReceive_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_UpdateCompleted As PurchaseItemReceive_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_GetCompleted As PurchaseItemReceive_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_ListAllByPurchaseItemIDCompleted As PurchaseItemReceive_ListAllByPurchaseItemIDCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_ListAllBySessionIDCompleted As PurchaseItemReceive_ListAllBySessionIDCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_ListAllByPurchaseIDCompleted As PurchaseItemReceive_ListAllByPurchaseIDCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemReceive_GetLastSessionCompleted As PurchaseItemReceive_GetLastSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemKitReceive_AddNewCompleted As PurchaseItemKitReceive_AddNewCompletedEventHandler
        
        '''<remarks/>
        Public Event PurchaseItemKitReceive_DeleteCompleted As PurchaseItemKitReceive_DeleteCompletedEventHandler
        
    End Class
    
End Namespace
