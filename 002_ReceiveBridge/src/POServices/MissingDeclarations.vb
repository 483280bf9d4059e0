Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization

' The declarations that the POServices proxy files use and no file of the first commit holds:
' the completion delegates of the asynchronous calls and the data types of the service's schema.
' Enum members are those the program and the stand-in service use; the others keep one member.

Namespace POServices

    ''' <summary>
    ''' Every delegate in this list takes the sender as Object plus an args object; for all but
    ''' MergeSimilarSKU, the args type's name is the delegate's name with EventHandler replaced by
    ''' EventArgs. For example, PurchaseItemKitReceive_UpdateCompletedEventHandler pairs with
    ''' PurchaseItemKitReceive_UpdateCompletedEventArgs, so renaming one side alone breaks every
    ''' declaration that names the pair.
    ''' </summary>
    Public Delegate Sub PurchaseItemKitReceive_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemKitReceive_UpdateCompletedEventArgs)
    ''' <summary>
    ''' A delegate only fixes a signature. A handler attached with AddHandler or Handles must take
    ''' (Object, the matching args type), or, through VB's relaxed delegate conversion, a base type
    ''' of that args class or no parameters at all.
    ''' </summary>
    Public Delegate Sub PurchaseItemKitReceive_GetCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemKitReceive_GetCompletedEventArgs)
    Public Delegate Sub PurchaseItemKitReceive_ListAllByPurchaseItemIDCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemKitReceive_ListAllByPurchaseItemIDCompletedEventArgs)
    ''' <summary>
    ''' When several handlers are attached to one event of a delegate type like this, they run in
    ''' the order they were added, and an exception thrown by one stops the handlers after it.
    ''' </summary>
    Public Delegate Sub GetRelatedOrderCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelatedOrderCompletedEventArgs)
    Public Delegate Sub GetVendorSKUCompletedEventHandler(ByVal sender As Object, ByVal e As GetVendorSKUCompletedEventArgs)
    ''' <summary>
    ''' These two handler types have the same shape; only the args class tells them apart. A method
    ''' whose e parameter is typed for one cannot be attached to an event of the other unless that
    ''' parameter is a common base type.
    ''' </summary>
    Public Delegate Sub HandleInventoryOnlyViaWareHouseCompletedEventHandler(ByVal sender As Object, ByVal e As HandleInventoryOnlyViaWareHouseCompletedEventArgs)
    Public Delegate Sub EnableMultiWareHousesCompletedEventHandler(ByVal sender As Object, ByVal e As EnableMultiWareHousesCompletedEventArgs)
    Public Delegate Sub ListWarehousesCompletedEventHandler(ByVal sender As Object, ByVal e As ListWarehousesCompletedEventArgs)
    Public Delegate Sub GetDefaultWarehouseCompletedEventHandler(ByVal sender As Object, ByVal e As GetDefaultWarehouseCompletedEventArgs)
    ''' <summary>
    ''' The PurchaseNote_Add variants (_Add, _Add_New, _Add_New2) each have their own handler and
    ''' args type. Code that moves from one variant to another must change both the event it listens
    ''' to and the handler's e parameter type.
    ''' </summary>
    Public Delegate Sub PurchaseNote_AddCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseNote_AddCompletedEventArgs)
    Public Delegate Sub PurchaseNote_Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseNote_Add_NewCompletedEventArgs)
    Public Delegate Sub PurchaseNote_Add_New2CompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseNote_Add_New2CompletedEventArgs)
    Public Delegate Sub PurchaseNote_Delete_ByIdCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseNote_Delete_ByIdCompletedEventArgs)
    Public Delegate Sub Purchase_Notes_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Purchase_Notes_UpdateCompletedEventArgs)
    Public Delegate Sub PurchaseNote_GetAllCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseNote_GetAllCompletedEventArgs)
    ''' <summary>
    ''' The PurchaseItem_SerialNumbersNew delegates follow one naming pattern up to _SaveMultiple. A
    ''' new member of this family needs its own line here and an args class with the matching name
    ''' before any declaration that names it will compile.
    ''' </summary>
    Public Delegate Sub PurchaseItem_SerialNumbersNew_LookUpCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_LookUpCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_GetCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_GetCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_DeleteAllInPurchaseReceiveCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_DeleteCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_DeleteMultipleCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_DeleteMultipleCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_UpdateMultipleCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_UpdateMultipleCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_SaveCompletedEventArgs)
    Public Delegate Sub PurchaseItem_SerialNumbersNew_SaveMultipleCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_SaveMultipleCompletedEventArgs)
    ''' <summary>
    ''' Product_AddManualSerial_New and Product_AddManualSerial are separate delegate types. One
    ''' method may back both, but an instance created as one type is not an instance of the other.
    ''' </summary>
    Public Delegate Sub Product_AddManualSerial_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Product_AddManualSerial_NewCompletedEventArgs)
    Public Delegate Sub Product_AddManualSerialCompletedEventHandler(ByVal sender As Object, ByVal e As Product_AddManualSerialCompletedEventArgs)
    Public Delegate Sub PurchaseItem_AddForManualSerialAddCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_AddForManualSerialAddCompletedEventArgs)
    Public Delegate Sub PurchaseItem_AttachSerialsManuallyCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_AttachSerialsManuallyCompletedEventArgs)
    ''' <summary>
    ''' The _2 suffix is part of the type name, so this handler type is unrelated to
    ''' PurchaseItem_SerialNumbersNew_SaveMultipleCompletedEventHandler even though the shape is the
    ''' same.
    ''' </summary>
    Public Delegate Sub PurchaseItem_SerialNumbersNew_SaveMultiple_2CompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SerialNumbersNew_SaveMultiple_2CompletedEventArgs)
    Public Delegate Sub PurchaseItem_SaveSerialsCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_SaveSerialsCompletedEventArgs)
    Public Delegate Sub PurchaseItem_DeleteSerialsCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_DeleteSerialsCompletedEventArgs)
    ''' <summary>
    ''' Purchase_GenerateRandomSerials and GenerateRandomSerials have identical shapes, but they are
    ''' distinct types with distinct args classes, so a handler for one does not receive completions
    ''' of the other.
    ''' </summary>
    Public Delegate Sub Purchase_GenerateRandomSerialsCompletedEventHandler(ByVal sender As Object, ByVal e As Purchase_GenerateRandomSerialsCompletedEventArgs)
    Public Delegate Sub GenerateRandomSerialsCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateRandomSerialsCompletedEventArgs)
    ''' <summary>
    ''' The RMA-prefixed delegates from here cover several forms of the same kind of call.
    ''' RMAGetDetails, for instance, has ByOrderID, ByTracking and ByOrderSourceRMANumber forms, and
    ''' each form has its own handler type, so listening for one form does not cover the others.
    ''' </summary>
    Public Delegate Sub RMAItem_GetSerialsCompletedEventHandler(ByVal sender As Object, ByVal e As RMAItem_GetSerialsCompletedEventArgs)
    Public Delegate Sub RMAGetDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As RMAGetDetailsCompletedEventArgs)
    Public Delegate Sub RMAGetDetailsByOrderIDCompletedEventHandler(ByVal sender As Object, ByVal e As RMAGetDetailsByOrderIDCompletedEventArgs)
    Public Delegate Sub RMAGetDetailsByTrackingCompletedEventHandler(ByVal sender As Object, ByVal e As RMAGetDetailsByTrackingCompletedEventArgs)
    Public Delegate Sub RMAGetDetailsByOrderSourceRMANumberCompletedEventHandler(ByVal sender As Object, ByVal e As RMAGetDetailsByOrderSourceRMANumberCompletedEventArgs)
    ''' <summary>
    ''' RMA_List, RMA_List_New and the two RMA_List_By_ forms are four handler types. A screen that
    ''' can start any of them needs a handler wired for each one it uses.
    ''' </summary>
    Public Delegate Sub RMA_ListCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_ListCompletedEventArgs)
    Public Delegate Sub RMA_List_NewCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_List_NewCompletedEventArgs)
    Public Delegate Sub RMA_List_By_OrderSourceOrderIDCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_List_By_OrderSourceOrderIDCompletedEventArgs)
    Public Delegate Sub RMA_List_By_OrderSourceRMAIDCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_List_By_OrderSourceRMAIDCompletedEventArgs)
    ''' <summary>
    ''' RMA_ReceiveItem, _New and _New2 each carry their own args class. The suffix is part of the
    ''' identifier, so every name must match the args class letter for letter.
    ''' </summary>
    Public Delegate Sub RMA_ReceiveItemCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_ReceiveItemCompletedEventArgs)
    Public Delegate Sub RMA_ReceiveItem_NewCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_ReceiveItem_NewCompletedEventArgs)
    Public Delegate Sub RMA_ReceiveItem_New2CompletedEventHandler(ByVal sender As Object, ByVal e As RMA_ReceiveItem_New2CompletedEventArgs)
    Public Delegate Sub RMAItem_GetUntestedCompletedEventHandler(ByVal sender As Object, ByVal e As RMAItem_GetUntestedCompletedEventArgs)
    Public Delegate Sub RMA_OrderReturnReleaseReservedCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_OrderReturnReleaseReservedCompletedEventArgs)
    ''' <summary>
    ''' The two WarehouseBinProduct_Add delegates differ only in name and args type. The ByNameSKU
    ''' and BySKU forms are not interchangeable at the type level.
    ''' </summary>
    Public Delegate Sub WarehouseBinProduct_AddByNameSKUCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseBinProduct_AddByNameSKUCompletedEventArgs)
    Public Delegate Sub WarehouseBinProduct_AddBySKUCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseBinProduct_AddBySKUCompletedEventArgs)
    ''' <summary>
    ''' RMA_GetOrderIDs, RMA_GetIDs, RMA_GetRMA and RMA_GetRMAs form four separate completion
    ''' signatures. The plural names are distinct identifiers, not overloads.
    ''' </summary>
    Public Delegate Sub RMA_GetOrderIDsCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_GetOrderIDsCompletedEventArgs)
    Public Delegate Sub RMA_GetIDsCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_GetIDsCompletedEventArgs)
    Public Delegate Sub RMA_GetRMACompletedEventHandler(ByVal sender As Object, ByVal e As RMA_GetRMACompletedEventArgs)
    Public Delegate Sub RMA_GetRMAsCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_GetRMAsCompletedEventArgs)
    ''' <summary>
    ''' RMA_UpdateRMA and RMA_UpdateRMAEx are different delegate types, so a handler written for the
    ''' plain form has to be retyped before it can follow the Ex form.
    ''' </summary>
    Public Delegate Sub RMA_UpdateRMACompletedEventHandler(ByVal sender As Object, ByVal e As RMA_UpdateRMACompletedEventArgs)
    Public Delegate Sub RMA_UpdateRMAExCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_UpdateRMAExCompletedEventArgs)
    Public Delegate Sub RMA_UpdateRMAItemCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_UpdateRMAItemCompletedEventArgs)
    ''' <summary>
    ''' The note-related RMA delegates run from RMA_GetNotes through RMA_UnArchiveNote. Each variant
    ''' suffix (_New, _New2, _Return, _ById) marks a separate type that needs its own args class of
    ''' the same name.
    ''' </summary>
    Public Delegate Sub RMA_GetNotesCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_GetNotesCompletedEventArgs)
    Public Delegate Sub RMA_GetNotes_NewCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_GetNotes_NewCompletedEventArgs)
    Public Delegate Sub RMA_Notes_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_Notes_CreateCompletedEventArgs)
    Public Delegate Sub RMA_AddNoteCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_AddNoteCompletedEventArgs)
    Public Delegate Sub RMA_AddNote_ReturnCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_AddNote_ReturnCompletedEventArgs)
    Public Delegate Sub RMA_AddNote_NewCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_AddNote_NewCompletedEventArgs)
    Public Delegate Sub RMA_AddNote_New2CompletedEventHandler(ByVal sender As Object, ByVal e As RMA_AddNote_New2CompletedEventArgs)
    Public Delegate Sub RMA_Notes_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_Notes_DeleteCompletedEventArgs)
    Public Delegate Sub RMA_Notes_Delete_ByIdCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_Notes_Delete_ByIdCompletedEventArgs)
    Public Delegate Sub RMA_Notes_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_Notes_UpdateCompletedEventArgs)
    Public Delegate Sub RMA_Notes_Update_NewCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_Notes_Update_NewCompletedEventArgs)
    Public Delegate Sub RMA_Notes_Update_ByIdCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_Notes_Update_ByIdCompletedEventArgs)
    ''' <summary>
    ''' Archive and UnArchive have separate handler types. A caller that toggles a note's archived
    ''' state and waits for the result needs handlers for both.
    ''' </summary>
    Public Delegate Sub RMA_ArchiveNoteCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_ArchiveNoteCompletedEventArgs)
    Public Delegate Sub RMA_UnArchiveNoteCompletedEventHandler(ByVal sender As Object, ByVal e As RMA_UnArchiveNoteCompletedEventArgs)
    ''' <summary>
    ''' The RMANoteTagSubType delegates (_Create, _Delete, _GetAll) and RMANotes_GetTags have the
    ''' same shape. Only their args classes differ.
    ''' </summary>
    Public Delegate Sub RMANoteTagSubType_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As RMANoteTagSubType_CreateCompletedEventArgs)
    Public Delegate Sub RMANoteTagSubType_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As RMANoteTagSubType_DeleteCompletedEventArgs)
    Public Delegate Sub RMANoteTagSubType_GetAllCompletedEventHandler(ByVal sender As Object, ByVal e As RMANoteTagSubType_GetAllCompletedEventArgs)
    Public Delegate Sub RMANotes_GetTagsCompletedEventHandler(ByVal sender As Object, ByVal e As RMANotes_GetTagsCompletedEventArgs)
    ''' <summary>
    ''' GetUserEmailByID and GetUserNameByID complete through separate handler types, so two lookups
    ''' started together finish independently.
    ''' </summary>
    Public Delegate Sub GetUserEmailByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserEmailByIDCompletedEventArgs)
    Public Delegate Sub GetUserNameByIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserNameByIDCompletedEventArgs)
    Public Delegate Sub ReceiveBridge_SerialScan_SettingUpgradeCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveBridge_SerialScan_SettingUpgradeCompletedEventArgs)
    ''' <summary>
    ''' ReceiveLock_Get, _Acquire and _Release are three handler types. A caller that waits for both
    ''' acquiring and releasing a lock must attach a handler for each of them.
    ''' </summary>
    Public Delegate Sub ReceiveLock_GetCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveLock_GetCompletedEventArgs)
    Public Delegate Sub ReceiveLock_AcquireCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveLock_AcquireCompletedEventArgs)
    Public Delegate Sub ReceiveLock_ReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveLock_ReleaseCompletedEventArgs)
    ''' <summary>
    ''' Company_Get, Company_UpdateProductIDCounter and GetNewProductID each have their own
    ''' signature type. Nothing here orders their completions relative to one another.
    ''' </summary>
    Public Delegate Sub Company_GetCompletedEventHandler(ByVal sender As Object, ByVal e As Company_GetCompletedEventArgs)
    Public Delegate Sub Company_UpdateProductIDCounterCompletedEventHandler(ByVal sender As Object, ByVal e As Company_UpdateProductIDCounterCompletedEventArgs)
    Public Delegate Sub GetNewProductIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewProductIDCompletedEventArgs)
    Public Delegate Sub GetCurrentApplicationNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentApplicationNameCompletedEventArgs)
    ''' <summary>
    ''' Like every other delegate in this list, AuthenticateCompletedEventHandler is declared at
    ''' namespace level, so code anywhere in the project refers to it as
    ''' POServices.AuthenticateCompletedEventHandler.
    ''' </summary>
    Public Delegate Sub AuthenticateCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateCompletedEventArgs)
    Public Delegate Sub ReCalculatePOLastCostCompletedEventHandler(ByVal sender As Object, ByVal e As ReCalculatePOLastCostCompletedEventArgs)
    ''' <summary>
    ''' The purchase-order delegates from here to ListAllOpenPurchaseOrderIDs share one shape. A
    ''' handler for the get, update, create, delete or list forms must name the exact args class for
    ''' that form.
    ''' </summary>
    Public Delegate Sub GetPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderCompletedEventArgs)
    Public Delegate Sub UpdatePurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePurchaseOrderCompletedEventArgs)
    ''' <summary>
    ''' The three SendPOReceivedEmail forms (ForContainer, ByReceivedItems and the plain form) have
    ''' separate handler types, even though the names share a prefix.
    ''' </summary>
    Public Delegate Sub SendPOReceivedEmailByReceivedItemsForContainerCompletedEventHandler(ByVal sender As Object, ByVal e As SendPOReceivedEmailByReceivedItemsForContainerCompletedEventArgs)
    Public Delegate Sub SendPOReceivedEmailByReceivedItemsCompletedEventHandler(ByVal sender As Object, ByVal e As SendPOReceivedEmailByReceivedItemsCompletedEventArgs)
    Public Delegate Sub SendPOReceivedEmailCompletedEventHandler(ByVal sender As Object, ByVal e As SendPOReceivedEmailCompletedEventArgs)
    Public Delegate Sub CreateNewPurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As CreateNewPurchaseOrderCompletedEventArgs)
    Public Delegate Sub DeletePurchaseOrderCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePurchaseOrderCompletedEventArgs)
    ''' <summary>
    ''' The six ListAll delegates differ by the Open, Current and IDs parts of their names. Each one
    ''' is a type of its own, so a handler for ListAllOpenPurchaseOrders is not called for
    ''' ListAllCurrentOpenPurchaseOrders.
    ''' </summary>
    Public Delegate Sub ListAllPurchaseOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As ListAllPurchaseOrdersCompletedEventArgs)
    Public Delegate Sub ListAllOpenPurchaseOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As ListAllOpenPurchaseOrdersCompletedEventArgs)
    Public Delegate Sub ListAllCurrentPurchaseOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As ListAllCurrentPurchaseOrdersCompletedEventArgs)
    Public Delegate Sub ListAllCurrentOpenPurchaseOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As ListAllCurrentOpenPurchaseOrdersCompletedEventArgs)
    Public Delegate Sub ListAllCurrentOpenPurchaseOrderIDsCompletedEventHandler(ByVal sender As Object, ByVal e As ListAllCurrentOpenPurchaseOrderIDsCompletedEventArgs)
    Public Delegate Sub ListAllOpenPurchaseOrderIDsCompletedEventHandler(ByVal sender As Object, ByVal e As ListAllOpenPurchaseOrderIDsCompletedEventArgs)
    ''' <summary>
    ''' Test5CompletedEventHandler follows the same pattern as the rest and pairs with
    ''' Test5CompletedEventArgs.
    ''' </summary>
    Public Delegate Sub Test5CompletedEventHandler(ByVal sender As Object, ByVal e As Test5CompletedEventArgs)
    Public Delegate Sub GetProductsCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductsCompletedEventArgs)
    ''' <summary>
    ''' FindPurchaseOrdersLite and FindPurchaseOrders complete through separate types. Switching a
    ''' screen from one to the other means changing the handler's e parameter.
    ''' </summary>
    Public Delegate Sub FindPurchaseOrdersLiteCompletedEventHandler(ByVal sender As Object, ByVal e As FindPurchaseOrdersLiteCompletedEventArgs)
    Public Delegate Sub FindPurchaseOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As FindPurchaseOrdersCompletedEventArgs)
    Public Delegate Sub GetBuyersCompletedEventHandler(ByVal sender As Object, ByVal e As GetBuyersCompletedEventArgs)
    Public Delegate Sub GetBuyersAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetBuyersAllCompletedEventArgs)
    ''' <summary>
    ''' The credit-memo delegates pair the pick calls with four GetCreditMemoInfo forms. The
    ''' withPickedFilter and andPagination suffixes are part of each identifier.
    ''' </summary>
    Public Delegate Sub CreditMemoItem_PickProductCompletedEventHandler(ByVal sender As Object, ByVal e As CreditMemoItem_PickProductCompletedEventArgs)
    Public Delegate Sub CreditMemo_PickPalletCompletedEventHandler(ByVal sender As Object, ByVal e As CreditMemo_PickPalletCompletedEventArgs)
    Public Delegate Sub GetCreditMemoInfo_withPickedFilterCompletedEventHandler(ByVal sender As Object, ByVal e As GetCreditMemoInfo_withPickedFilterCompletedEventArgs)
    Public Delegate Sub GetCreditMemoInfo_withPickedFilter_andPaginationCompletedEventHandler(ByVal sender As Object, ByVal e As GetCreditMemoInfo_withPickedFilter_andPaginationCompletedEventArgs)
    Public Delegate Sub GetCreditMemoInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetCreditMemoInfoCompletedEventArgs)
    ''' <summary>
    ''' The GetPurchaseOrderInfo family (plain, s, sSummary and its _New, _ByVendorInvoiceNumber,
    ''' _ByTrackingNumber and _ByPODescription forms) gives each form its own handler and args type.
    ''' </summary>
    Public Delegate Sub GetPurchaseOrderInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfoCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosSummaryCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosSummary_NewCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosSummary_NewCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosSummary_ByVendorInvoiceNumberCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosSummary_ByTrackingNumberCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosSummary_ByTrackingNumberCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosSummary_ByPODescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosSummary_ByPODescriptionCompletedEventArgs)
    ''' <summary>
    ''' GetProduct sits between purchase-order forms in this list, but declaration order inside a
    ''' namespace does not affect compilation or lookup.
    ''' </summary>
    Public Delegate Sub GetProductCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfo2CompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfo_WithPagination_andFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfo_WithPagination_andFiltersCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfoForSkustackMPCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfoForSkustackMPCompletedEventArgs)
    ''' <summary>
    ''' The POContainer_GetAll forms and the GetReceivingContainerInfo forms are all separate types,
    ''' including the _WithFilters variant.
    ''' </summary>
    Public Delegate Sub POContainer_GetAllForPOIDCompletedEventHandler(ByVal sender As Object, ByVal e As POContainer_GetAllForPOIDCompletedEventArgs)
    Public Delegate Sub POContainer_GetAllCompletedEventHandler(ByVal sender As Object, ByVal e As POContainer_GetAllCompletedEventArgs)
    Public Delegate Sub POContainer_GetAll_ByContainerNameCompletedEventHandler(ByVal sender As Object, ByVal e As POContainer_GetAll_ByContainerNameCompletedEventArgs)
    Public Delegate Sub GetReceivingContainerInfo_WithFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As GetReceivingContainerInfo_WithFiltersCompletedEventArgs)
    Public Delegate Sub GetReceivingContainerInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetReceivingContainerInfoCompletedEventArgs)
    Public Delegate Sub GetPOContainerItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPOContainerItemsCompletedEventArgs)
    ''' <summary>
    ''' ReceivingContainer_ReceiveProduct and ReceivingContainer_ReceiveProduct2 have identical
    ''' shapes. The trailing 2 makes the second a distinct type with its own args class.
    ''' </summary>
    Public Delegate Sub ReceivingContainer_ReceiveProductCompletedEventHandler(ByVal sender As Object, ByVal e As ReceivingContainer_ReceiveProductCompletedEventArgs)
    Public Delegate Sub ReceivingContainer_ReceiveProduct2CompletedEventHandler(ByVal sender As Object, ByVal e As ReceivingContainer_ReceiveProduct2CompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfo_WithPaginationCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfo_WithPaginationCompletedEventArgs)
    ''' <summary>
    ''' The GetPurchaseOrderReceiving delegates split items, item receives and details into three
    ''' signatures, each matched by name to its args class.
    ''' </summary>
    Public Delegate Sub GetPurchaseOrderReceiving_GetPurchaseItemsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderReceiving_GetPurchaseItemsCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderReceiving_GetPurchaseItemReceivesCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderReceivingDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderReceivingDetailsCompletedEventArgs)
    ''' <summary>
    ''' The WarehouseLot delegates include a _WithRequestObject form of Create. Its handler type and
    ''' args class are separate from the plain Create's.
    ''' </summary>
    Public Delegate Sub WarehouseLot_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseLot_CreateCompletedEventArgs)
    Public Delegate Sub WarehouseLot_Create_WithRequestObjectCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseLot_Create_WithRequestObjectCompletedEventArgs)
    Public Delegate Sub WarehouseLot_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseLot_DeleteCompletedEventArgs)
    Public Delegate Sub WarehouseLot_GetAllForPOCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseLot_GetAllForPOCompletedEventArgs)
    ''' <summary>
    ''' Products_GetPOInformation and its _New form differ only in name.
    ''' </summary>
    Public Delegate Sub Products_GetPOInformationCompletedEventHandler(ByVal sender As Object, ByVal e As Products_GetPOInformationCompletedEventArgs)
    Public Delegate Sub Products_GetPOInformation_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Products_GetPOInformation_NewCompletedEventArgs)
    Public Delegate Sub Orders_GetProductShipWeightCompletedEventHandler(ByVal sender As Object, ByVal e As Orders_GetProductShipWeightCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrdersCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrdersCompletedEventArgs)
    ''' <summary>
    ''' GetCurrentCompanyID completes through its own handler type. Its delegate has the same two
    ''' parameters as every other one here.
    ''' </summary>
    Public Delegate Sub GetCurrentCompanyIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentCompanyIDCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderIDsCompletedEventArgs)
    Public Delegate Sub GetPurchaseOrderInfosFullCompletedEventHandler(ByVal sender As Object, ByVal e As GetPurchaseOrderInfosFullCompletedEventArgs)
    ''' <summary>
    ''' MergeSimilarSKU is the only delegate in this list whose second parameter is the framework's
    ''' System.ComponentModel.AsyncCompletedEventArgs instead of a name-matched class. Its handler
    ''' can read Error, Cancelled and UserState, but there is no result to read.
    ''' </summary>
    Public Delegate Sub MergeSimilarSKUCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub GetCompanyBuyerVendorBasicListsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyBuyerVendorBasicListsCompletedEventArgs)
    ''' <summary>
    ''' PurchaseItem_UpdateReceiveCounter and Purchase_AddNewDocument have their own args classes.
    ''' Their handlers follow the usual (Object, args) shape.
    ''' </summary>
    Public Delegate Sub PurchaseItem_UpdateReceiveCounterCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItem_UpdateReceiveCounterCompletedEventArgs)
    Public Delegate Sub Purchase_AddNewDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As Purchase_AddNewDocumentCompletedEventArgs)
    ''' <summary>
    ''' The PurchaseOrderItems delegates cover list, select, total, update, create and delete. Each
    ''' needs a matching PurchaseOrderItems_…CompletedEventArgs class for its declaration to
    ''' compile.
    ''' </summary>
    Public Delegate Sub PurchaseOrderItems_ListAllCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_ListAllCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItems_SelectByIDCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_SelectByIDCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItems_SelectByOrderAndSKUCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_SelectByOrderAndSKUCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItems_GetTotalQtyForProductCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_GetTotalQtyForProductCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItems_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_UpdateCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItems_CreateNewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_CreateNewCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItems_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItems_DeleteCompletedEventArgs)
    ''' <summary>
    ''' The PurchaseOrderItemKit delegates are interrupted by PurchaseItemReceiveSerial_GetInfo. It
    ''' is an unrelated type whose position in the list means nothing to the compiler.
    ''' </summary>
    Public Delegate Sub PurchaseOrderItemKit_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemKit_AddNewCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceiveSerial_GetInfoCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceiveSerial_GetInfoCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItemKit_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemKit_DeleteCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItemKit_GetCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemKit_GetCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItemKit_ListAllCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemKit_ListAllCompletedEventArgs)
    Public Delegate Sub PurchaseOrderItemKit_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseOrderItemKit_UpdateCompletedEventArgs)
    ''' <summary>
    ''' The ReceiveSession delegates (AddNew, Delete, Update, GetSession, GetAllSession,
    ''' GetLastSession) are six types. A handler for GetSession is not invoked for GetLastSession.
    ''' </summary>
    Public Delegate Sub ReceiveSession_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveSession_AddNewCompletedEventArgs)
    Public Delegate Sub ReceiveSession_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveSession_DeleteCompletedEventArgs)
    Public Delegate Sub ReceiveSession_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveSession_UpdateCompletedEventArgs)
    Public Delegate Sub ReceiveSession_GetSessionCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveSession_GetSessionCompletedEventArgs)
    Public Delegate Sub ReceiveSession_GetAllSessionCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveSession_GetAllSessionCompletedEventArgs)
    Public Delegate Sub ReceiveSession_GetLastSessionCompletedEventHandler(ByVal sender As Object, ByVal e As ReceiveSession_GetLastSessionCompletedEventArgs)
    ''' <summary>
    ''' The two QueueJobForInventoryCalcuation delegates and the two QueueJobForInventoryCalculation
    ''' delegates are four separate types. A handler's e parameter must name its args class exactly
    ''' as spelled in the matching declaration.
    ''' </summary>
    Public Delegate Sub QueueJobForInventoryCalcuationWhenReceivingPOinRBCompletedEventHandler(ByVal sender As Object, ByVal e As QueueJobForInventoryCalcuationWhenReceivingPOinRBCompletedEventArgs)
    Public Delegate Sub QueueJobForInventoryCalcuationCompletedEventHandler(ByVal sender As Object, ByVal e As QueueJobForInventoryCalcuationCompletedEventArgs)
    Public Delegate Sub QueueJobForInventoryCalculationSKUsCompletedEventHandler(ByVal sender As Object, ByVal e As QueueJobForInventoryCalculationSKUsCompletedEventArgs)
    Public Delegate Sub QueueJobForInventoryCalculationWithInfoCompletedEventHandler(ByVal sender As Object, ByVal e As QueueJobForInventoryCalculationWithInfoCompletedEventArgs)
    ''' <summary>
    ''' The PurchaseItemReceive family from here has many forms (Single, AddNew, AddNew2, AddNew3,
    ''' AddNew4, _Bulk, _Single, _Pallet). Each has its own handler type, so wiring the wrong one is
    ''' a compile error rather than a silent miss.
    ''' </summary>
    Public Delegate Sub PurchaseItemReceiveSingleCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceiveSingleCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_AddNew2CompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_AddNew2CompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_AddNew3CompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_AddNew3CompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_PalletCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_PalletCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_AddNew_BulkCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_AddNew_BulkCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_AddNew_SingleCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_AddNew_SingleCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_AddNew4CompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_AddNew4CompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_AddNewCompletedEventArgs)
    ''' <summary>
    ''' The four UpdateLocationBin forms combine _ByName and _New. Every combination is a distinct
    ''' delegate with its own args class.
    ''' </summary>
    Public Delegate Sub PurchaseItemReceive_UpdateLocationBinCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_UpdateLocationBinCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_UpdateLocationBin_ByNameCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_UpdateLocationBin_ByNameCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_UpdateLocationBin_NewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_UpdateLocationBin_NewCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_UpdateLocationBin_ByName_NewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_UpdateLocationBin_ByName_NewCompletedEventArgs)
    ''' <summary>
    ''' WarehouseBin_GetByName is declared among the receive delegates. Its handler shape is the
    ''' same as theirs.
    ''' </summary>
    Public Delegate Sub WarehouseBin_GetByNameCompletedEventHandler(ByVal sender As Object, ByVal e As WarehouseBin_GetByNameCompletedEventArgs)
    ''' <summary>
    ''' The average-cost queue, delete, update and get forms of PurchaseItemReceive each complete
    ''' through their own type.
    ''' </summary>
    Public Delegate Sub PurchaseItemReceive_QueueJobForAverageCostCalculationCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_QueueJobForAverageCostCalculationCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_DeleteCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_UpdateCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_GetCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_GetCompletedEventArgs)
    ''' <summary>
    ''' The three ListAll forms of PurchaseItemReceive differ by key (PurchaseItemID, SessionID,
    ''' PurchaseID). Each one has a separate handler type.
    ''' </summary>
    Public Delegate Sub PurchaseItemReceive_ListAllByPurchaseItemIDCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_ListAllByPurchaseItemIDCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_ListAllBySessionIDCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_ListAllBySessionIDCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_ListAllByPurchaseIDCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_ListAllByPurchaseIDCompletedEventArgs)
    Public Delegate Sub PurchaseItemReceive_GetLastSessionCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemReceive_GetLastSessionCompletedEventArgs)
    ''' <summary>
    ''' The PurchaseItemKitReceive AddNew and Delete delegates close the list. Their Update, Get and
    ''' ListAll siblings are declared at the top.
    ''' </summary>
    Public Delegate Sub PurchaseItemKitReceive_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemKitReceive_AddNewCompletedEventArgs)
    Public Delegate Sub PurchaseItemKitReceive_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As PurchaseItemKitReceive_DeleteCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class PurchaseItem
        ''' <summary>
        ''' PurchaseItem is Partial, so another Partial Class PurchaseItem in this namespace can add
        ''' members. XmlSerializer writes each public read/write property as a child element named
        ''' after it, and when reading it sets only the properties whose elements are present; ID
        ''' stays 0 when its element is missing.
        ''' </summary>
        Public Property ID As Integer
        ''' <summary>
        ''' PurchaseID is a plain Integer. Nothing in this class checks that it refers to an
        ''' existing purchase.
        ''' </summary>
        Public Property PurchaseID As Integer
        ''' <summary>
        ''' ProductID is a String, not a number. When it is Nothing, XmlSerializer leaves its
        ''' element out instead of writing an empty one.
        ''' </summary>
        Public Property ProductID As String
        Public Property ProductName As String
        ''' <summary>
        ''' QtyOrdered and QtyReceived are independent Integers, and nothing here keeps QtyReceived
        ''' at or below QtyOrdered. An item with 10 ordered and 12 received holds both as given, so
        ''' a remaining count computed as 10 − 12 comes out as −2.
        ''' </summary>
        Public Property QtyOrdered As Integer
        Public Property QtyReceived As Integer
        ''' <summary>
        ''' UnitPrice is Decimal, so amounts such as 19.99 are stored exactly. Three units total 3 ×
        ''' 19.99 = 59.97 with no binary rounding.
        ''' </summary>
        Public Property UnitPrice As Decimal
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class POProductInformation
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class OrderItem
        ''' <summary>
        ''' OrderItem has the same serialization rules as PurchaseItem: absent Integer elements read
        ''' as 0 and absent String elements stay Nothing.
        ''' </summary>
        Public Property ID As Integer
        Public Property OrderID As Integer
        Public Property ProductID As String
        Public Property ProductName As String
        ''' <summary>
        ''' Qty is a single count with no ordered/received split, so code copying a PurchaseItem
        ''' into an OrderItem must choose which quantity to carry.
        ''' </summary>
        Public Property Qty As Integer
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class SerializableDictionaryOfStringInt32
        ''' <summary>
        ''' Keys and Values are two independent arrays, which XmlSerializer writes as a Keys element
        ''' of string children and a Values element of int children. Nothing ties their lengths
        ''' together: with Keys {"A","B"} and Values {3}, pairing by index has to stop at the
        ''' shorter length, 1.
        ''' </summary>
        Public Property Keys As String()
        ''' <summary>
        ''' A Values array left as Nothing is omitted from the XML, while a zero-length array is
        ''' written as an empty element. On reading, the first stays Nothing and the second becomes
        ''' an empty array, so callers must handle both.
        ''' </summary>
        Public Property Values As Integer()
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Partial Public Class AmazonMerchant
    End Class

    ''' <summary>
    ''' With one member and no initializer, Unknown is 0, which is also the default of any field of
    ''' this type. XmlSerializer writes it as the text Unknown, and when reading it throws
    ''' InvalidOperationException for any other text in an element of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum AddressClassificationType
        Unknown
    End Enum

    ''' <summary>
    ''' Enum members without initializers are numbered from 0 in declaration order. Members added
    ''' after Unknown leave it at 0, but one inserted before it would move Unknown to 1 and change
    ''' every stored number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum AddressSource
        Unknown
    End Enum

    ''' <summary>
    ''' XmlSerializer matches enum text to member names case-sensitively, so a value written as
    ''' unknown in lower case fails to read, just like any other unmatched text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum AddressStatus
        Unknown
    End Enum

    ''' <summary>
    ''' CType(1, AddressVerifiedStatusType) compiles because enums accept any Integer, but 1 names
    ''' no member, so XmlSerializer throws when asked to write that value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum AddressVerifiedStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' AllOwnerConstraint, OwnerConstraint and OwnerConstraintAWD are three unrelated types.
    ''' Sharing the member name Unknown does not make their values interchangeable without a
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum AllOwnerConstraint
        Unknown
    End Enum

    ''' <summary>
    ''' [Enum].GetNames on this type returns only {"Unknown"}, so any list built from its names has
    ''' one entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum AmazonLabelFormatType
        Unknown
    End Enum

    ''' <summary>
    ''' ApplicationType.Unknown.ToString() gives "Unknown", and
    ''' [Enum].Parse(GetType(ApplicationType), "Unknown") gives 0. Parsing any other name throws
    ''' ArgumentException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ApplicationType
        Unknown
    End Enum

    ''' <summary>
    ''' The XmlType attribute sets no TypeName, so the XML type name is the VB name; renaming this
    ''' enum also renames it in the XML schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum BackOrderStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' The underscore and the repeated Type in the name are part of the identifier and also of the
    ''' XML type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum BDC_MAPTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' [Enum].IsDefined(GetType(BestSellerStatusType), 0) is True, and every other Integer gives
    ''' False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum BestSellerStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' As a value type, a field of this enum cannot be Nothing. Assigning Nothing stores 0, which
    ''' is Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum CheckoutStatusCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' The underlying type defaults to Integer, so CInt(ContainerStatusType.Unknown) is 0 and the
    ''' values are 32-bit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ContainerStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' A Select Case on this type has one real branch. Any Case Else is reached only by values cast
    ''' from Integers other than 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum CountryCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' Like the other single-member enums here, writing Unknown gives the element text Unknown, and
    ''' reading that text back gives 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum CreditCardType
        Unknown
    End Enum

    ''' <summary>
    ''' CurrencyCodeType, CurrencyCodeType1 and CurrencyCodeType2 are distinct types with the same
    ''' single member. Where Option Strict is Off, an implicit assignment between them compiles and
    ''' converts by number, 0 to 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum CurrencyCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' The trailing 1 belongs to the name; this type and CurrencyCodeType appear as different XML
    ''' types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum CurrencyCodeType1
        Unknown
    End Enum

    ''' <summary>
    ''' CurrencyCodeType2 converts to Integer as 0 and back as Unknown, like its two siblings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum CurrencyCodeType2
        Unknown
    End Enum

    ''' <summary>
    ''' Equality tests against DeliveryStatusType.Unknown succeed for every value that can be read
    ''' from XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum DeliveryStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' DiscountAmountType and DiscountAmountType2 are separate types. Comparing a value of one with
    ''' a value of the other needs an explicit conversion where Option Strict is On.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum DiscountAmountType
        Unknown
    End Enum

    ''' <summary>
    ''' DiscountAmountType2's only member, Unknown, is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum DiscountAmountType2
        Unknown
    End Enum

    ''' <summary>
    ''' DispatchTime holds no time value; its one member is the enum name Unknown, numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum DispatchTime
        Unknown
    End Enum

    ''' <summary>
    ''' DropShipStatusType and DropShipTypeType are unrelated enums, each with Unknown at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum DropShipStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' A field of DropShipTypeType that is never assigned serializes as Unknown, not as an absent
    ''' element, because enum fields always have a value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum DropShipTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' Because the name starts with a lower-case letter, that lower-case start also appears in the
    ''' XML type name, since no TypeName is set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum eBayCatalogEntryTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' Values of this type round-trip through XML only as the text Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum EtsyWhoMadeItType
        Unknown
    End Enum

    ''' <summary>
    ''' FBAShippingStatus has a single member at 0, so its default and its only defined value are
    ''' the same.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum FBAShippingStatus
        Unknown
    End Enum

    ''' <summary>
    ''' FileType here is this namespace's own enum. Code that also imports another namespace with a
    ''' FileType type must qualify the name as POServices.FileType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum FileType
        Unknown
    End Enum

    ''' <summary>
    ''' Unknown is 0. Any other Integer cast into this type is outside the defined range 0..0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum FinalShippingCarrierType
        Unknown
    End Enum

    ''' <summary>
    ''' FulfilledBy contains one member; [Enum].GetValues returns a one-element array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum FulfilledBy
        Unknown
    End Enum

    ''' <summary>
    ''' HitCounterCodeType.Unknown equals 0 under the default Integer underlying type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum HitCounterCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' The name is used exactly as written, in both VB and the XML type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum HouzzCalTitle20Comapliance
        Unknown
    End Enum

    ''' <summary>
    ''' Reading an element of this type whose text is not Unknown makes XmlSerializer throw
    ''' InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum HouzzProp65HarmType
        Unknown
    End Enum

    ''' <summary>
    ''' HouzzTradeTypeType has a single member, numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum HouzzTradeTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' Its only defined value is Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum InventoryDependantOptionType
        Unknown
    End Enum

    ''' <summary>
    ''' ItemReturnDays is an enum, not a number of days. Its only member is Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ItemReturnDays
        Unknown
    End Enum

    ''' <summary>
    ''' ItemReturnType and ItemReturnDays are separate types, each with Unknown at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ItemReturnType
        Unknown
    End Enum

    ''' <summary>
    ''' Names in this group keep their upper-case prefix as written, and the XML type name matches.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum JETCatalogTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' A default-initialized field of this type holds Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum JETMapPriceImplementation
        Unknown
    End Enum

    ''' <summary>
    ''' This enum's single value writes as Unknown and reads back as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum JETProductListingStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' The only member is Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum JETShoeProductType
        Unknown
    End Enum

    ''' <summary>
    ''' ListingDuration carries no duration; its only member is Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ListingDuration
        Unknown
    End Enum

    ''' <summary>
    ''' Any failure code read from XML must be the text Unknown, or deserialization throws.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ListingFailureCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' A single member, Unknown, numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum MagentoApplyMAPType
        Unknown
    End Enum

    ''' <summary>
    ''' As with its neighbours, Unknown is both the default and the only defined value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum MagentoDisplayActualPriceType
        Unknown
    End Enum

    ''' <summary>
    ''' A single member numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum MagentoProductVisibilityType
        Unknown
    End Enum

    ''' <summary>
    ''' CType(0, MinimumAdvertisedPriceExposureCodeType) is Unknown; no other Integer maps to a
    ''' member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum MinimumAdvertisedPriceExposureCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' This type has a single member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum NewEggDotComItemCondition
        Unknown
    End Enum

    ''' <summary>
    ''' NotesRecordType, NotesSubRecordType and NoteTagType are three separate enums, each holding
    ''' only Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum NotesRecordType
        Unknown
    End Enum

    ''' <summary>
    ''' A NotesSubRecordType value cannot be compared directly with a NotesRecordType value where
    ''' Option Strict is On.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum NotesSubRecordType
        Unknown
    End Enum

    ''' <summary>
    ''' NoteTagType.Unknown is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum NoteTagType
        Unknown
    End Enum

    ''' <summary>
    ''' Holding only Unknown, this type gives one possible XML text on output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OnHoldReasonCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' The single member, Unknown, sits at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderCreationSourceApplicationType
        Unknown
    End Enum

    ''' <summary>
    ''' OrderPaymentStatus1 holds only Unknown. Converting OrderPaymentStatus2.Paid (2) into it by
    ''' number gives an undefined value that XmlSerializer will not write.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderPaymentStatus1
        Unknown
    End Enum

    ''' <summary>
    ''' Unpaid = 0, PartiallyPaid = 1 and Paid = 2, so a new or unset value reads as Unpaid, and a
    ''' test such as status &gt;= PartiallyPaid counts partly and fully paid orders together because
    ''' of this order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderPaymentStatus2
        ''' <summary>
        ''' Unpaid is first, so it is the default of every field of this type.
        ''' </summary>
        Unpaid
        PartiallyPaid
        ''' <summary>
        ''' Paid is 2. Inserting a member above it would renumber it and change what stored numbers
        ''' mean.
        ''' </summary>
        Paid
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderPickingStatus
        ''' <summary>
        ''' OrderPickingStatus has one member, Unknown, at 0.
        ''' </summary>
        Unknown
    End Enum

    ''' <summary>
    ''' The trailing 1 is part of the name; Unknown is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderShippingStatus1
        Unknown
    End Enum

    ''' <summary>
    ''' OrderSource here is a single-member enum whose only value, Unknown, is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderSource
        Unknown
    End Enum

    ''' <summary>
    ''' Status text read from XML must be Unknown for this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderStatusCode
        Unknown
    End Enum

    ''' <summary>
    ''' OrderSubTypeType and OrderTypeType are distinct enums, each with Unknown at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderSubTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' The default of any OrderTypeType field is Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OrderTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' OwnerConstraint is one of three owner-constraint enums in this file, none of them
    ''' convertible to the others without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OwnerConstraint
        Unknown
    End Enum

    ''' <summary>
    ''' OwnerConstraintAWD's only member is Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum OwnerConstraintAWD
        Unknown
    End Enum

    ''' <summary>
    ''' PackageSize and PackageSize1 are separate XML types; values do not mix without a conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PackageSize
        Unknown
    End Enum

    ''' <summary>
    ''' PackageSize1 has a single member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PackageSize1
        Unknown
    End Enum

    ''' <summary>
    ''' PaymentMethod and PaymentMethod1 each hold only Unknown at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PaymentMethod
        Unknown
    End Enum

    ''' <summary>
    ''' The trailing 1 keeps this a type distinct from PaymentMethod.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PaymentMethod1
        Unknown
    End Enum

    ''' <summary>
    ''' PaymentRecordType and PaymentRecordType1 follow the same pairing as PaymentMethod.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PaymentRecordType
        Unknown
    End Enum

    ''' <summary>
    ''' A single member, Unknown, numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PaymentRecordType1
        Unknown
    End Enum

    ''' <summary>
    ''' PaymentStatus is separate from both OrderPaymentStatus enums; converting
    ''' OrderPaymentStatus2.Paid (2) into it by number gives a value outside its defined range.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PaymentStatus
        Unknown
    End Enum

    ''' <summary>
    ''' Its only member, Unknown, is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PaymentStatusCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' PeriodCodeType has a single member at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PeriodCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' A value read as Unknown is the only one this type accepts from XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PhotoDisplayCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' PurchaseOrder = 0 and CreditMemo = 1, so an unset field means PurchaseOrder. Code that
    ''' treats a credit memo differently must test for CreditMemo explicitly rather than for a
    ''' non-default value of some other field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum POTypeType
        ''' <summary>
        ''' PurchaseOrder is first, so it is the default for any field of this type.
        ''' </summary>
        PurchaseOrder
        CreditMemo
    End Enum

    ''' <summary>
    ''' PrepCategory holds only Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PrepCategory
        Unknown
    End Enum

    ''' <summary>
    ''' PrepInstructionsVersion is an enum, not a version number; its one member is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PrepInstructionsVersion
        Unknown
    End Enum

    ''' <summary>
    ''' PriceLevels has a single member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PriceLevels
        Unknown
    End Enum

    ''' <summary>
    ''' A single member numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PricingTreatmentCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' Normal = 0, Low = 1, High = 2 and Urgent = 3, so numeric order is not urgency order: sorting
    ''' by value puts Normal before Low. A test such as priority &gt;= High does pick out High and
    ''' Urgent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PriorityCodeType
        ''' <summary>
        ''' Normal is first, so an unset priority is Normal.
        ''' </summary>
        Normal
        Low
        High
        ''' <summary>
        ''' Urgent is 3, the highest value in this type.
        ''' </summary>
        Urgent
    End Enum

    ''' <summary>
    ''' ProductChoiceType holds only Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductChoiceType
        Unknown
    End Enum

    ''' <summary>
    ''' ProductCondition has one member, Unknown, numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductCondition
        Unknown
    End Enum

    ''' <summary>
    ''' Its only member is Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductDropShipMode
        Unknown
    End Enum

    ''' <summary>
    ''' ProductInventoryStatus accepts only Unknown when read from XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductInventoryStatus
        Unknown
    End Enum

    ''' <summary>
    ''' A single member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductPropertyType
        Unknown
    End Enum

    ''' <summary>
    ''' ProductSource holds one member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductSource
        Unknown
    End Enum

    ''' <summary>
    ''' Unknown = 0, Active = 1 and Inactive = 2, so an unset status is neither active nor inactive.
    ''' A test such as status &lt;&gt; Inactive also passes for Unknown, and CType(3, ProductStatus)
    ''' is undefined and fails to serialize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ProductStatus
        Unknown
        ''' <summary>
        ''' Active is 1, not 0, so a default-valued field is never Active.
        ''' </summary>
        Active
        Inactive
    End Enum

    ''' <summary>
    ''' Prop65WarningTypeType has one member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum Prop65WarningTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' NotReceived = 0, PartiallyReceived = 1 and Received = 2; the numeric order follows receiving
    ''' progress, so an unset field reads as NotReceived.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PurchaseReceiveStatusCodeType
        NotReceived
        ''' <summary>
        ''' PartiallyReceived is 1 here but 2 in PurchaseStatus. The same name does not mean the
        ''' same number across these enums.
        ''' </summary>
        PartiallyReceived
        Received
    End Enum

    ''' <summary>
    ''' NotShipped = 0, Shipped = 1 and Delivered = 2, so an unset field reads as NotShipped, and
    ''' status &gt;= Shipped covers both later states.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PurchaseShippingStatus
        NotShipped
        Shipped
        Delivered
    End Enum

    ''' <summary>
    ''' Pending = 0 through Cancelled = 5. Where Option Strict is Off, an implicit conversion goes
    ''' by number, so PurchaseStatus.PartiallyReceived (2) converted to
    ''' PurchaseReceiveStatusCodeType becomes Received (2); only a conversion by name keeps the
    ''' meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum PurchaseStatus
        ''' <summary>
        ''' Pending is first, so it is the default of any field of this type.
        ''' </summary>
        Pending
        Ordered
        PartiallyReceived
        Received
        ''' <summary>
        ''' Closed (4) and Cancelled (5) come after Received (3), so a test such as status &gt;=
        ''' Received includes all three.
        ''' </summary>
        Closed
        Cancelled
    End Enum

    ''' <summary>
    ''' ReadyToProcessStatusType has only Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReadyToProcessStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' ReadyToShipStatusType mirrors it with a single member at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReadyToShipStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' ReceivedFilter holds one member, Unknown, at 0, so any value read from XML must be that
    ''' text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReceivedFilter
        Unknown
    End Enum

    ''' <summary>
    ''' ReceivingLicensePlateType has a single member at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReceivingLicensePlateType
        Unknown
    End Enum

    ''' <summary>
    ''' ReturnFeeType's only member, Unknown, is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReturnFeeType
        Unknown
    End Enum

    ''' <summary>
    ''' None = 0, Refund = 1, Replacement = 2, Repair = 3 and StoreCredit = 4, so an unset
    ''' resolution reads as None, not as Refund.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReturnResolutionCodeType
        ''' <summary>
        ''' None is a real member name here, distinct from VB's Nothing;
        ''' ReturnResolutionCodeType.None and a field assigned Nothing are both 0.
        ''' </summary>
        None
        Refund
        Replacement
        Repair
        ''' <summary>
        ''' StoreCredit is 4, the highest member, so CType(5, ReturnResolutionCodeType) is
        ''' undefined.
        ''' </summary>
        StoreCredit
    End Enum

    ''' <summary>
    ''' This single-member enum holds Unknown at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ReverbProductCondition
        Unknown
    End Enum

    ''' <summary>
    ''' Pending = 0, Approved = 1 and Rejected = 2, in the same order as RMAItemApprovalStatusType,
    ''' so a numeric conversion between the two maps Approved (1) to Approved (1). This holds only
    ''' while both keep the same members in the same order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum RMAApprovalStatusType
        Pending
        Approved
        Rejected
    End Enum

    ''' <summary>
    ''' RMAItemApprovalStatusType matches RMAApprovalStatusType name for name and number for number;
    ''' an unset field of either reads as Pending.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum RMAItemApprovalStatusType
        Pending
        Approved
        Rejected
    End Enum

    ''' <summary>
    ''' Pending = 0, Open = 1, Received = 2, Closed = 3 and Cancelled = 4. Compared with
    ''' PurchaseStatus, Received here is 2 rather than 3, so converting between the two by number
    ''' shifts meanings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum RMAStatusCodeType
        ''' <summary>
        ''' Pending is the default for any RMA status field that was never set.
        ''' </summary>
        Pending
        Open
        Received
        Closed
        ''' <summary>
        ''' Cancelled is 4, the last member, so values above 4 are undefined for this type.
        ''' </summary>
        Cancelled
    End Enum

    ''' <summary>
    ''' SearsProductConditionType has one member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum SearsProductConditionType
        Unknown
    End Enum

    ''' <summary>
    ''' A single member numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum SearsProp65WarningCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' SerialMovementType holds only Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum SerialMovementType
        Unknown
    End Enum

    ''' <summary>
    ''' Its only defined value is Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ShippingCostReturnStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' ShippingLabelThirdPartyStatusType has a single member at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ShippingLabelThirdPartyStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' The trailing 2 is part of the name; Unknown is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ShippingMethodType2
        Unknown
    End Enum

    ''' <summary>
    ''' ShippingSourceType holds one member, Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ShippingSourceType
        Unknown
    End Enum

    ''' <summary>
    ''' ShippingStatusType is separate from PurchaseShippingStatus: its only member is Unknown (0),
    ''' while 0 there is NotShipped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum ShippingStatusType
        Unknown
    End Enum

    ''' <summary>
    ''' SiteCodeType has a single member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum SiteCodeType
        Unknown
    End Enum

    ''' <summary>
    ''' The lower-case start of the name is kept in the XML type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum uBidProductCondition
        Unknown
    End Enum

    ''' <summary>
    ''' VariantDisplayMode has a single member at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum VariantDisplayMode
        Unknown
    End Enum

    ''' <summary>
    ''' The enums in this group each hold only Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WalmartAPIFulfilledBy
        Unknown
    End Enum

    ''' <summary>
    ''' Only the text Unknown reads back into this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WalmartAPIPriceDiscountDisplayTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' A single member numbered 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WalmartAPIPriceDiscountOption
        Unknown
    End Enum

    ''' <summary>
    ''' Unknown is both the default and the only defined value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WalmartAPIPriceDiscountTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' One member, Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WalmartAPIProductCondition
        Unknown
    End Enum

    ''' <summary>
    ''' WalmartProductIdentifierType has a single member, so any identifier-type text other than
    ''' Unknown fails to deserialize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WalmartProductIdentifierType
        Unknown
    End Enum

    ''' <summary>
    ''' WarehouseBinLocationType and WarehouseBinTypeType are distinct enums, each with Unknown at
    ''' 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WarehouseBinLocationType
        Unknown
    End Enum

    ''' <summary>
    ''' A default WarehouseBinTypeType field serializes as Unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WarehouseBinTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' WarehouseTypeType holds only Unknown, at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WarehouseTypeType
        Unknown
    End Enum

    ''' <summary>
    ''' WatchFrequency is an enum, not a count; its one member is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WatchFrequency
        Unknown
    End Enum

    ''' <summary>
    ''' WeightUnitType has no unit members, only Unknown at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum WeightUnitType
        Unknown
    End Enum

    ''' <summary>
    ''' The last enum follows the same pattern: Unknown is 0, it is the default, and it is the only
    ''' text XmlSerializer accepts for this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.evnolia.com/")>  _
    Public Enum YahooProductConditionType
        Unknown
    End Enum

End Namespace
