' Exposes the receiving-side settings as shared properties that read from and write to
' RegistryManager on every access; the properties themselves keep no copy, so a value set is what
' the next get asks for. Most are Boolean flags, each with its own fallback value, while a few
' pack integers, a GUID, string lists or login credentials into stored strings.
' RestrictWHToCurrentReally combines the RestrictWHToCurrent flag with a warehouse lookup on
' frmMainGrid, remembered per web service and location in a locked dictionary. The three Get
' functions load locations and stations from the web service through an expiring cache keyed by
' the current connection, and all three share one lock.
Imports ShipBridge.SCOrdersWebService
Imports ShipBridge

Public Class AppSettingsRB

#Region "Get & Set functions"
    ''' <summary>
    ''' Each Boolean property follows the same shape: the getter calls RegistryManager.GetBoolean
    ''' with the quoted key and the value to use when nothing is stored, and the setter writes
    ''' through SetBoolean under the same key. Renaming a key string leaves any value saved under
    ''' the old name behind, and the property falls back to its default.
    ''' </summary>
    Public Shared Property ShowVendorID As Boolean
        Get
            Return RegistryManager.GetBoolean("ShowVendorID", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("ShowVendorID", value)
        End Set
    End Property
    Public Shared Property DefaultTo1 As Boolean
        Get
            Return RegistryManager.GetBoolean("DefaultTo1", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("DefaultTo1", value)
        End Set
    End Property
    Public Shared Property AllowPrintPicklist As Boolean
        Get
            Return RegistryManager.GetBoolean("AllowPrintPicklist", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("AllowPrintPicklist", value)
        End Set
    End Property

    ''' <summary>
    ''' Kept under the key IsLabelPrinterThermal, which is a different key from the
    ''' LabelPrinterThermal one written further down, so the two are stored independently.
    ''' </summary>
    Public Shared Property IsLabelPrinterThermal() As Boolean
        Get
            Return RegistryManager.GetBoolean("IsLabelPrinterThermal", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("IsLabelPrinterThermal", value)
        End Set
    End Property
    Public Shared Property RMAQueuedJob As Boolean
        Get
            Return RegistryManager.GetBoolean("RMAQueuedJob", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("RMAQueuedJob", value)
        End Set
    End Property
    ''' <summary>
    ''' Falls back to True rather than False, so this flag reads as on until a False has been
    ''' stored.
    ''' </summary>
    Public Shared Property WarnWhenOverr As Boolean
        Get
            Return RegistryManager.GetBoolean("WarnWhenOverr", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("WarnWhenOverr", value)
        End Set
    End Property
    ''' <summary>
    ''' The stored key is InvCalcSKUNewNew, not the property name; anything that looks the value up
    ''' by the name InvCalcSKU will not find it. With nothing stored the flag reads True.
    ''' </summary>
    Public Shared Property InvCalcSKU As Boolean
        Get
            Return RegistryManager.GetBoolean("InvCalcSKUNewNew", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("InvCalcSKUNewNew", value)
        End Set
    End Property
    Public Shared Property SerialsShowQty As Boolean
        Get
            Return RegistryManager.GetBoolean("SerialsShowQty", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("SerialsShowQty", value)
        End Set
    End Property
    Public Shared Property UniqueSerials As Boolean
        Get
            Return RegistryManager.GetBoolean("UniqueSerials", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("UniqueSerials", value)
        End Set
    End Property

    Public Shared Property OnlyOrderedPOs As Boolean
        Get
            Return RegistryManager.GetBoolean("OnlyOrderedPOs", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("OnlyOrderedPOs", value)
        End Set
    End Property
    Public Shared Property HideTotals As Boolean
        Get
            Return RegistryManager.GetBoolean("HideTotals", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("HideTotals", value)
        End Set
    End Property
    Public Shared Property DoNotAllowNonActive As Boolean
        Get
            Return RegistryManager.GetBoolean("DoNotAllowNonActive", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("DoNotAllowNonActive", value)
        End Set
    End Property


    Public Shared Property OverreceiveScan As Boolean
        Get
            Return RegistryManager.GetBoolean("OverreceiveScan", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("OverreceiveScan", value)
        End Set
    End Property

    Public Shared Property SortByLastScanned As Boolean
        Get
            Return RegistryManager.GetBoolean("SortByLastScanned", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("SortByLastScanned", value)
        End Set
    End Property
    ''' <summary>
    ''' Another flag whose fallback is True, so it is on for a fresh install.
    ''' </summary>
    Public Shared Property SaveAsAliases As Boolean
        Get
            Return RegistryManager.GetBoolean("SaveAsAliases", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("SaveAsAliases", value)
        End Set
    End Property
    Public Shared Property WarnWhenOverreceivingFromTheBeginning As Boolean
        Get
            Return RegistryManager.GetBoolean("WarnWhenOverreceivingFromTheBeginning", False)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("WarnWhenOverreceivingFromTheBeginning", value)
        End Set
    End Property
    Public Shared Property ShowItemDetails As Boolean
        Get
            Return RegistryManager.GetBoolean("ShowItemDetails", False)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("ShowItemDetails", value)
        End Set
    End Property
    Public Shared Property AllowManualEditQtyToBeReceived As Boolean
        Get
            Return RegistryManager.GetBoolean("AllowManualEditQtyToBeReceived", False)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("AllowManualEditQtyToBeReceived", value)
        End Set
    End Property
    Public Shared Property HighlightLastScanned As Boolean
        Get
            Return RegistryManager.GetBoolean("HighlightLastScanned", False)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("HighlightLastScanned", value)
        End Set
    End Property

    ''' <summary>
    ''' Credentials are kept as one string: entries are separated by "|", and within an entry the
    ''' web service, username and scrambled password are separated by "~".
    ''' </summary>
    Public Shared Property SavedLoginCredentials As List(Of SavedCredentials)
        Get
            Dim val = RegistryManager.GetValue("SavedLoginCredentials")
            Dim result As New List(Of SavedCredentials)
            ' When the stored string is empty, the loop is skipped and an empty list comes back
            ' instead of Nothing, so callers can enumerate the result without a check.
            If val.Length > 0 Then
                ' RemoveEmptyEntries drops blank segments, so a stray leading, trailing or doubled
                ' "|" adds no empty credential.
                Dim listOfStrings As String() = val.Split("|".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
                For Each str As String In listOfStrings
                    Dim saveThis As New SavedCredentials()
                    ' Empty fields are also dropped here, so fields are read by position and each
                    ' entry needs three non-empty parts for strs(0) to strs(2) to line up with
                    ' service, user and password.
                    Dim strs = str.Split("~".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
                    saveThis.WebService = strs(0)
                    saveThis.Username = strs(1)
                    ' AppSettings.Unscramble is applied to the third field, pairing with the
                    ' AppSettings.Scramble call in the setter, so the list callers get holds the
                    ' password as it was originally set.
                    saveThis.Password = AppSettings.Unscramble(strs(2))
                    result.Add(saveThis)
                Next
            End If
            Return result
        End Get
        Set(value As List(Of SavedCredentials))
            ' The setter rebuilds the whole stored string from the list it is given, so saving a
            ' list replaces every previously saved entry rather than merging with it.
            Dim outer As New List(Of String)
            For Each cred In value
                outer.Add($"{cred.WebService}~{cred.Username}~{AppSettings.Scramble(cred.Password)}")
            Next
            ' For two entries (svcA, ann, p1) and (svcB, bob, p2) the stored value is
            ' "svcA~ann~S1|svcB~bob~S2", where S1 and S2 are the scrambled passwords; Trim removes
            ' any "|" left at either end.
            RegistryManager.SetValue("SavedLoginCredentials", String.Join("|", outer.ToArray()).Trim("|"c))
        End Set
    End Property

    ''' <summary>
    ''' AutoHitEnter falls back to True when no value is stored.
    ''' </summary>
    Public Shared Property AutoHitEnter As Boolean
        Get
            Return RegistryManager.GetBoolean("AutoHitEnter", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("AutoHitEnter", value)
        End Set
    End Property
    Public Shared Property Serials As Boolean
        Get
            Return RegistryManager.GetBoolean("Serials", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("Serials", value)
        End Set
    End Property
    Public Shared Property ResetReceiveSerials As Boolean
        Get
            Return RegistryManager.GetBoolean("ResetReceiveSerials", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("ResetReceiveSerials", value)
        End Set
    End Property
    Public Shared Property SerialDifferentFromSKU As Boolean
        Get
            Return RegistryManager.GetBoolean("SerialDifferentFromSKU", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("SerialDifferentFromSKU", value)
        End Set
    End Property
    Public Shared Property QOH As Boolean
        Get
            Return RegistryManager.GetBoolean("QOH", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("QOH", value)
        End Set
    End Property
    Public Shared Property CrossDockSingleItems As Boolean
        Get
            Return RegistryManager.GetBoolean("CrossDockSingleItems", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("CrossDockSingleItems", value)
        End Set
    End Property

    Public Shared Property POID As Boolean
        Get
            Return RegistryManager.GetBoolean("POID", False)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("POID", value)
        End Set
    End Property

    Public Shared Property LabelPrinterLaser As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LabelPrinterLaser", value)
        End Set
    End Property
    Public Shared Property LabelPrinterThermal As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LabelPrinterThermal", value)
        End Set
    End Property
    ''' <summary>
    ''' String settings pass an empty string as the fallback, so an unset printer reads as "" and
    ''' not Nothing.
    ''' </summary>
    Public Shared Property PrinterLabels As String
        Get
            Return RegistryManager.GetValue("PrinterLabels", "")
        End Get
        Set(ByVal value As String)
            RegistryManager.SetValue("PrinterLabels", value)
        End Set
    End Property
    Public Shared Property UseZPL As Boolean
        Get
            Return RegistryManager.GetBoolean("UseZPL", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("UseZPL", value)
        End Set
    End Property
    ''' <summary>
    ''' Val reads the leading number of the stored text and CInt converts it, so "2" gives 2, "3abc"
    ''' gives 3, and a non-numeric or missing value gives 0.
    ''' </summary>
    Public Shared Property LabelTypeDefault As Integer
        Get
            Return CInt(Val(RegistryManager.GetValue("LabelTypeDefault", "0")))
        End Get
        Set(ByVal value As Integer)
            RegistryManager.SetValue("LabelTypeDefault", value.ToString())
        End Set
    End Property

    Public Shared Property CrossDock As Boolean
        Get
            Return RegistryManager.GetBoolean("CrossDock", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("CrossDock", value)
        End Set
    End Property
    Public Shared Property ManualQty As Boolean
        Get
            Return RegistryManager.GetBoolean("ManualQty", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("ManualQty", value)
        End Set
    End Property

    Public Shared Property ManualQtyRMA As Boolean
        Get
            Return RegistryManager.GetBoolean("ManualQtyRMA", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("ManualQtyRMA", value)
        End Set
    End Property
    Public Shared Property PromptDetails As Boolean
        Get
            Return RegistryManager.GetBoolean("PromptDetails", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("PromptDetails", value)
        End Set
    End Property
    Public Shared Property Require_DIM As Boolean
        Get
            Return RegistryManager.GetBoolean("Require_DIM", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("Require_DIM", value)
        End Set
    End Property

    Public Shared Property Require_LocNotes As Boolean
        Get
            Return RegistryManager.GetBoolean("Require_LocNotes", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("Require_LocNotes", value)
        End Set
    End Property
    Public Shared Property RequireProductSpecificBin As Boolean
        Get
            Return RegistryManager.GetBoolean("RequireProductSpecificBin", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("RequireProductSpecificBin", value)
        End Set
    End Property
    Public Shared Property Require_W As Boolean
        Get
            Return RegistryManager.GetBoolean("Require_W", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("Require_W", value)
        End Set
    End Property
    ''' <summary>
    ''' Barcodes, LinkPO, LblLoc, LblSKU and LoadPOsInChunks are among the flags that read True
    ''' until a False is stored.
    ''' </summary>
    Public Shared Property Barcodes As Boolean
        Get
            Return RegistryManager.GetBoolean("Barcodes", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("Barcodes", value)
        End Set
    End Property
    Public Shared Property CrossDockUseInventoryAvailableQty As Boolean
        Get
            Return RegistryManager.GetBoolean("CrossDockUseInventoryAvailableQty", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("CrossDockUseInventoryAvailableQty", value)
        End Set
    End Property
    Public Shared Property LabelStock3x1 As Boolean
        Get
            Return RegistryManager.GetBoolean("LabelStock3x1", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LabelStock3x1", value)
        End Set
    End Property
    Public Shared Property InvMoreThanZero As Boolean
        Get
            Return RegistryManager.GetBoolean("InvMoreThanZero", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("InvMoreThanZero", value)
        End Set
    End Property
    Public Shared Property LinkPO As Boolean
        Get
            Return RegistryManager.GetBoolean("LinkPO", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LinkPO", value)
        End Set
    End Property


    ''' <summary>
    ''' Hidden column names are stored as one "|"-separated string, so a column name that itself
    ''' contains "|" would come back as two names.
    ''' </summary>
    Public Shared Property POHiddenColumns As List(Of String)
        Get
            Dim val = RegistryManager.GetValue("POHiddenColumns", "")
            ' The null check lets the Split below run even when GetValue hands back Nothing.
            If (val Is Nothing) Then
                val = ""
            End If
            Dim lst As New List(Of String)
            ' Empty segments are skipped, so an empty stored string yields an empty list and
            ' "Cost||Notes" yields Cost and Notes.
            Dim strs() = val.Split("|".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            For Each str As String In strs
                lst.Add(str)
            Next
            Return lst
        End Get
        Set(ByVal value As List(Of String))
            ' Saving ["Cost", "Notes"] stores "Cost|Notes"; saving an empty list stores "", which
            ' reads back as an empty list.
            RegistryManager.SetValue("POHiddenColumns", String.Join("|", value.ToArray()))
        End Set
    End Property
    Public Shared Property AllowPopAll As Boolean
        Get
            Return RegistryManager.GetBoolean("AllowPopAll", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("AllowPopAll", value)
        End Set
    End Property
    Public Shared Property RMASerialValidation As Boolean
        Get
            Return RegistryManager.GetBoolean("RMASerialValidation", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("RMASerialValidation", value)
        End Set
    End Property
    Public Shared Property LessThanZero As Boolean
        Get
            Return RegistryManager.GetBoolean("LessThanZero", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LessThanZero", value)
        End Set
    End Property

    Public Shared Property POSerialValidate As Boolean
        Get
            Return RegistryManager.GetBoolean("POSerialValidate", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("POSerialValidate", value)
        End Set
    End Property

    ''' <summary>
    ''' Caches, per "web service URL-location ID" key, whether a current warehouse was found. Shared
    ''' by all callers and guarded by locking on the dictionary itself.
    ''' </summary>
    Friend Shared MapFor_RestrictWHToCurrentReally As New Dictionary(Of String, Boolean)
    Friend Shared MapFor_WarehouseIDs As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Returns True only when RestrictWHToCurrent is on and frmMainGrid reports a warehouse ID of
    ''' zero or more for the current connection and location. The result is remembered so the
    ''' warehouse lookup runs once per key.
    ''' </summary>
    Public Shared ReadOnly Property RestrictWHToCurrentReally As Boolean
        Get
            SyncLock MapFor_RestrictWHToCurrentReally
                ' A service at URL U with location 7 gives the key "U-7", so switching service or
                ' location triggers a new lookup while switching back reuses the earlier answer.
                Dim locKey As String = String.Format("{0}-{1}", AppSettings.WebServiceURLCached, AppSettings.LocationID)
                ' The stored flag is checked on every read before the cache, so turning
                ' RestrictWHToCurrent off makes this return False even if True was cached for the
                ' key.
                If RestrictWHToCurrent Then
                    If MapFor_RestrictWHToCurrentReally.ContainsKey(locKey) Then
                        Return MapFor_RestrictWHToCurrentReally(locKey)
                    End If
                    Try
                        ' Runs while the lock is held, so concurrent readers wait for this call to
                        ' finish.
                        Dim whId As Integer = frmMainGrid.GetCurrentWarehouseID()
                        ' A warehouse ID of 0 or above counts as found and caches True; a negative
                        ' ID caches False, and the code then falls through to the final Return
                        ' False.
                        If whId >= 0 Then
                            MapFor_RestrictWHToCurrentReally(locKey) = True
                            Return True
                        Else
                            MapFor_RestrictWHToCurrentReally(locKey) = False
                        End If
                    Catch ex As Exception
                        ' A failed lookup is logged but not cached, so the next read tries
                        ' frmMainGrid again; this read returns False.
                        Log.ToMain("Error RestrictWHToCurrentReally {0}", ex.ToString())
                    End Try
                End If
                Return False
            End SyncLock
        End Get
    End Property

    Public Shared Property RestrictWHToCurrent As Boolean
        Get
            Return RegistryManager.GetBoolean("RestrictWHToCurrent", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("RestrictWHToCurrent", value)
        End Set
    End Property
    Public Shared Property MoreSerials As Boolean
        Get
            Return RegistryManager.GetBoolean("MoreSerials", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("MoreSerials", value)
        End Set
    End Property
    Public Shared Property RMAOnly As Boolean
        Get
            Return RegistryManager.GetBoolean("RMAOnly", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("RMAOnly", value)
        End Set
    End Property
    Public Shared Property ShowPOsForCurrentWarehouseOnly As Boolean
        Get
            Return RegistryManager.GetBoolean("ShowPOsForCurrentWarehouseOnly", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("ShowPOsForCurrentWarehouseOnly", value)
        End Set
    End Property
    Public Shared Property AckNotes As Boolean
        Get
            Return RegistryManager.GetBoolean("AckNotes", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("AckNotes", value)
        End Set
    End Property
    Public Shared Property FirstCheckSelected As Boolean
        Get
            Return RegistryManager.GetBoolean("FirstCheckSelected", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("FirstCheckSelected", value)
        End Set
    End Property
    Public Shared Property LblLoc As Boolean
        Get
            Return RegistryManager.GetBoolean("LblLoc", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LblLoc", value)
        End Set
    End Property
    Public Shared Property LblSKU As Boolean
        Get
            Return RegistryManager.GetBoolean("LblSKU", True)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LblSKU", value)
        End Set
    End Property
    Public Shared Property LblFNSKU As Boolean
        Get
            Return RegistryManager.GetBoolean("LblFNSKU", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("LblFNSKU", value)
        End Set
    End Property

    Public Shared Property QtyOneByOne As Boolean
        Get
            Return RegistryManager.GetBoolean("QtyOneByOne", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("QtyOneByOne", value)
        End Set
    End Property
    Public Shared Property EnableFBAAllocation As Boolean
        Get
            Return RegistryManager.GetBoolean("EnableFBAAllocation", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("EnableFBAAllocation", value)
        End Set
    End Property
    Public Shared Property ShowSKULink As Boolean
        Get
            Return RegistryManager.GetBoolean("ShowSKULink", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("ShowSKULink", value)
        End Set
    End Property
    ''' <summary>
    ''' A missing or empty value reads as Guid.Empty.
    ''' </summary>
    Public Shared Property PluginGUID As Guid
        Get
            Dim val = RegistryManager.GetValue("PluginGUID")
            If (String.IsNullOrEmpty(val)) Then
                Return Guid.Empty
            Else
                Dim res = Guid.Empty
                ' Text that does not parse as a GUID is swallowed by the empty Catch, leaving res
                ' as Guid.Empty, so callers see no difference between "unset" and "unreadable".
                Try
                    res = New Guid(val)
                Catch
                End Try
                Return res
            End If
        End Get
        Set(value As Guid)
            ' Guid.ToString writes the default hyphenated form, which the Guid constructor in the
            ' getter accepts, so a saved value reads back unchanged.
            RegistryManager.SetValue("PluginGUID", value.ToString())
        End Set
    End Property

    Public Shared Property WordToPdfProfileID As Integer
        Get
            ' Parsed like LabelTypeDefault: leading digits are read by Val, and missing or
            ' non-numeric text gives 0.
            Return CInt(Val(RegistryManager.GetValue("WordToPdfProfileID", "0")))
        End Get
        Set(ByVal value As Integer)
            RegistryManager.SetValue("WordToPdfProfileID", value.ToString())
        End Set
    End Property

    Public Shared Property VendorNameToSkipSerialNumberPrompt As String
        Get
            Return RegistryManager.GetValue("VendorNameToSkipSerialNumberPrompt", "")
        End Get
        Set(value As String)
            RegistryManager.SetValue("VendorNameToSkipSerialNumberPrompt", value)
        End Set
    End Property

    ''' <summary>
    ''' Format for per-grid, per-column width keys; grid "grdPO" and column "SKU" produce the key
    ''' "ColWidth_grdPO_SKU".
    ''' </summary>
    Private Const _COLWIDTH As String = "ColWidth_{0}_{1}"
    ''' <summary>
    ''' Indexed property, read as ColumnWidth(grid, column, default). The default is used only on
    ''' read, when no width has been stored; on write it plays no part in the key.
    ''' </summary>
    Public Shared Property ColumnWidth(gridName As String, colName As String, defaultWidth As Integer) As Integer
        Get
            ' The default width goes in as text and comes back through Val, so with nothing stored
            ' and a default of 120, the result is 120; a stored "95" gives 95.
            Return CInt(Val(RegistryManager.GetValue(String.Format(_COLWIDTH, gridName, colName), defaultWidth.ToString())))
        End Get
        Set(value As Integer)
            RegistryManager.SetValue(String.Format(_COLWIDTH, gridName, colName), value.ToString())
        End Set
    End Property

    Public Shared Property POSaveProductChanges As Boolean
        Get
            Return RegistryManager.GetBoolean("POSaveProductChanges", False)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("POSaveProductChanges", value)
        End Set
    End Property
    Public Shared Property LoadPOsInChunks As Boolean
        Get
            Return RegistryManager.GetBoolean("LoadPOsInChunks", True)
        End Get
        Set(value As Boolean)
            RegistryManager.SetBoolean("LoadPOsInChunks", value)
        End Set
    End Property

    ''' <summary>
    ''' Reads the value stored under the key OrdersPerChunkNew and always returns a number from 1 to
    ''' 100.
    ''' </summary>
    Public Shared Property PurchaseOrdersPerChunk As Integer
        Get
            Dim strValue = RegistryManager.GetValue("OrdersPerChunkNew")
            ' With nothing stored, this getter uses 40 in place of the stored text.
            If (strValue.Trim() = "") Then
                strValue = "40"
            End If
            Dim res As Integer = CInt(Val(strValue))
            ' A stored value that parses to zero or below, such as "0", "-5" or "abc", becomes 55,
            ' which differs from the 40 used when the value is blank.
            If (res <= 0) Then
                res = 55
            End If
            ' Values above 100 are capped, so a stored "250" returns 100; the setter itself stores
            ' any integer unchanged, so the cap applies only when reading.
            If (res > 100) Then
                res = 100
            End If
            Return res
        End Get
        Set(value As Integer)
            RegistryManager.SetValue("OrdersPerChunkNew", value.ToString())
        End Set
    End Property
    ''' <summary>
    ''' One lock shared by GetLocations, GetStations and GetStationsForLocation, so only one of them
    ''' talks to the cache or the web service at a time and a slow web call in one blocks the other
    ''' two.
    ''' </summary>
    Public Shared SyncObject As New Object()
    ''' <summary>
    ''' Returns the cached list of locations, refreshing it from the web service when the cache
    ''' entry is new or has expired. Returns Nothing if any step throws.
    ''' </summary>
    Public Shared Function GetLocations() As IEnumerable(Of Location)
        SyncLock SyncObject
            Try
                Dim caller As WebService = WebHelper.GetWebService()
                ' The cache key joins the web service URL, username and password, so each
                ' connection and account gets its own cache entry and a change of login does not
                ' reuse another account's data.
                Dim keys = AppSettings.WebServiceURL & AppSettings.Username & AppSettings.Password
                Dim wasAdded = False
                ' wasAdded is set by the cache when it had to create the entry, which means the
                ' entry holds no data yet and must be filled.
                Dim res = CacheHelper.GetOrCreateNewExpirable(Of List(Of Location))(keys & "locations", wasAdded)
                ' Refetching on either condition means the web service is called on first use and
                ' again only after expiry; between those times, calls return the cached object
                ' without a network round trip.
                If (res.HasExpired OrElse wasAdded) Then
                    res.Object = caller.ListAllLocations()
                End If
                ' Returning inside SyncLock still releases the lock as the function exits.
                Return res.Object
            Catch ex As Exception
                Log.ToMain($"AppSettingsRB.GetLocations error: {ex}")
            End Try

        End SyncLock
        ' Reached only after an exception has been logged inside the Try, so Nothing here means
        ' the call failed.
        Return Nothing
    End Function

    ''' <summary>
    ''' Same cache-or-fetch flow as GetLocations, returning a dictionary of station lists keyed by
    ''' integer; the cache entry is kept under the connection key followed by "stations".
    ''' </summary>
    Public Shared Function GetStations() As IDictionary(Of Integer, List(Of ShippingStation))
        SyncLock SyncObject
            Try
                Dim caller As WebService = WebHelper.GetWebService()
                Dim keys = AppSettings.WebServiceURL & AppSettings.Username & AppSettings.Password
                Dim wasAdded = False
                Dim res = CacheHelper.GetOrCreateNewExpirable(Of Dictionary(Of Integer, List(Of ShippingStation)))(keys & "stations", wasAdded)
                If (res.HasExpired OrElse wasAdded) Then
                    res.Object = caller.ListAllStations()
                End If
                Return res.Object
            Catch ex As Exception
                Log.ToMain($"AppSettingsRB.GetStations error: {ex}")
            End Try

        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' Caches stations for one location at a time; location 7 is stored under the connection key
    ''' followed by "stationsforlocid7", so each location expires and refreshes on its own schedule.
    ''' </summary>
    Public Shared Function GetStationsForLocation(locationId As Integer) As List(Of ShippingStation)
        SyncLock SyncObject
            Try
                Dim caller As WebService = WebHelper.GetWebService()
                Dim keys = AppSettings.WebServiceURL & AppSettings.Username & AppSettings.Password
                Dim wasAdded = False
                ' Because the location ID is part of the key, asking for a new location always
                ' starts with a web call, even if GetStations has already loaded every station.
                Dim res = CacheHelper.GetOrCreateNewExpirable(Of List(Of ShippingStation))(keys & $"stationsforlocid{locationId}", wasAdded)
                If (res.HasExpired OrElse wasAdded) Then
                    res.Object = caller.ListAllStationsFor(locationId)
                End If
                Return res.Object
            Catch ex As Exception
                Log.ToMain($"AppSettingsRB.GetStationsForLocation error: {ex}")
            End Try
        End SyncLock
        Return Nothing
    End Function

#End Region

End Class
