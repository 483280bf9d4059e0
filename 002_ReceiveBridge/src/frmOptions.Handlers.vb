Imports System.Reflection
Imports Microsoft.Win32
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge.SCOrdersWebService
Imports Skustack.Scale.Api.Client.SignalR.Concrete
Imports Skustack.Scale.Api.Client.SignalR.Contracts

''' <summary>
''' The handlers of the options: every control shows its setting on Load, and Save writes them back
''' to the registry (AppSettingsRB and ShipBridge.AppSettings), where the main window and the scan
''' window read them.
''' </summary>
Partial Public Class frmOptions

    ''' <summary>The tab shown before the Admin tab was chosen; a wrong password goes back to it.</summary>
    Private lastPage As TabPage
    ''' <summary>The scale hub client the form was given; Cancel hands it back.</summary>
    Private hubAtLoad As IReceiverHubClient

    ''' <summary>Each check box and the AppSettingsRB property it shows.</summary>
    Private Function SettingBoxes() As Dictionary(Of CheckBox, String)
        ' Load and Save both walk this one map, so a check box added here is read and written
        ' through reflection on the AppSettingsRB property of that name, with no other code.
        ' NameOf makes a renamed property fail to compile rather than fail at run time. A new
        ' dictionary is built on each call, with the same pairs each time.
        Return New Dictionary(Of CheckBox, String) From {
            {cbVendorID, NameOf(AppSettingsRB.ShowVendorID)}, {cbDef1, NameOf(AppSettingsRB.DefaultTo1)},
            {cbAllowPrintPicklist, NameOf(AppSettingsRB.AllowPrintPicklist)}, {cbIsLabelPrinterThermal, NameOf(AppSettingsRB.IsLabelPrinterThermal)},
            {cbRMAQueuedJob, NameOf(AppSettingsRB.RMAQueuedJob)}, {cbWarnOverr, NameOf(AppSettingsRB.WarnWhenOverr)},
            {cbInvCalcSKU, NameOf(AppSettingsRB.InvCalcSKU)}, {cbSerialsShowQty, NameOf(AppSettingsRB.SerialsShowQty)},
            {cbUniqueSerials, NameOf(AppSettingsRB.UniqueSerials)}, {cbOnlyOrderedPOs, NameOf(AppSettingsRB.OnlyOrderedPOs)},
            {cbHideTotals, NameOf(AppSettingsRB.HideTotals)}, {cbDoNotAllowNonActive, NameOf(AppSettingsRB.DoNotAllowNonActive)},
            {cbOverreceiveScan, NameOf(AppSettingsRB.OverreceiveScan)}, {cbSortByLast, NameOf(AppSettingsRB.SortByLastScanned)},
            {cbSaveAsAliases, NameOf(AppSettingsRB.SaveAsAliases)}, {cbWarnWhenOverreceivingFromTheBeginning, NameOf(AppSettingsRB.WarnWhenOverreceivingFromTheBeginning)},
            {cbShowItemDetails, NameOf(AppSettingsRB.ShowItemDetails)}, {cbAllowManualEditQtyToBeReceived, NameOf(AppSettingsRB.AllowManualEditQtyToBeReceived)},
            {cbHighlight, NameOf(AppSettingsRB.HighlightLastScanned)}, {cbAutoHit, NameOf(AppSettingsRB.AutoHitEnter)},
            {cbSerials, NameOf(AppSettingsRB.Serials)}, {cbResetReceive, NameOf(AppSettingsRB.ResetReceiveSerials)},
            {cbSerialDifferentFromSKU, NameOf(AppSettingsRB.SerialDifferentFromSKU)}, {cbQOH, NameOf(AppSettingsRB.QOH)},
            {cbSingleItems, NameOf(AppSettingsRB.CrossDockSingleItems)}, {cbCrossDock, NameOf(AppSettingsRB.CrossDock)},
            {cbManualQty, NameOf(AppSettingsRB.ManualQty)}, {cbManualQtyRMA, NameOf(AppSettingsRB.ManualQtyRMA)},
            {cbP_PI, NameOf(AppSettingsRB.PromptDetails)}, {cbP_R_D, NameOf(AppSettingsRB.Require_DIM)},
            {cbP_R_L, NameOf(AppSettingsRB.Require_LocNotes)}, {cbP_R_W, NameOf(AppSettingsRB.Require_W)},
            {cbRequireBin, NameOf(AppSettingsRB.RequireProductSpecificBin)}, {cbBarcodes, NameOf(AppSettingsRB.Barcodes)},
            {cbAvailQty, NameOf(AppSettingsRB.CrossDockUseInventoryAvailableQty)}, {cb3x1, NameOf(AppSettingsRB.LabelStock3x1)},
            {cbInvMoreThanZero, NameOf(AppSettingsRB.InvMoreThanZero)}, {cbLinkPO, NameOf(AppSettingsRB.LinkPO)},
            {cbAllPop, NameOf(AppSettingsRB.AllowPopAll)}, {cbSNV, NameOf(AppSettingsRB.RMASerialValidation)},
            {cbLessZero, NameOf(AppSettingsRB.LessThanZero)}, {cbPOSerialValidate, NameOf(AppSettingsRB.POSerialValidate)},
            {cbRestrictoCurrentWarehouse, NameOf(AppSettingsRB.RestrictWHToCurrent)}, {cbMoreSerials, NameOf(AppSettingsRB.MoreSerials)},
            {cbRMAOnly, NameOf(AppSettingsRB.RMAOnly)}, {cbWareLoad, NameOf(AppSettingsRB.ShowPOsForCurrentWarehouseOnly)},
            {cbAckNotes, NameOf(AppSettingsRB.AckNotes)}, {cbFirstCheckSelected, NameOf(AppSettingsRB.FirstCheckSelected)},
            {cbQtyOneByOne, NameOf(AppSettingsRB.QtyOneByOne)}, {cbEnableFBAAllocation, NameOf(AppSettingsRB.EnableFBAAllocation)},
            {cbShowSKULink, NameOf(AppSettingsRB.ShowSKULink)}, {cbPOSaveProductChanges, NameOf(AppSettingsRB.POSaveProductChanges)},
            {cbPOChunks, NameOf(AppSettingsRB.LoadPOsInChunks)}, {cbZPL, NameOf(AppSettingsRB.UseZPL)},
            {cbActivate4DScale, NameOf(AppSettingsRB.Activate4DScale)}}
    End Function

    ''' <summary>The check boxes kept through AppSettings.OptionFlag, by their registry key.</summary>
    Private Function FlagBoxes() As Dictionary(Of CheckBox, String)
        ' These five are kept through AppSettings.OptionFlag rather than as AppSettingsRB
        ' properties. The strings are the OptionFlag keys themselves, so a misspelling is not
        ' caught at compile time the way the NameOf entries above are.
        Return New Dictionary(Of CheckBox, String) From {
            {cbAutoLogin, "AutoLogin"}, {cbUseDeltaLinks, "UseDeltaLinks"}, {cbLinkGrid, "LinkGrid"},
            {cbImpersonate, "Impersonate"}, {cbupc, "SaveUnrecognizedUPC"}}
    End Function

    ''' <summary>
    ''' GetProperty returns Nothing when no public property has that name. LoadOptions and
    ''' btnSave_Click pass Nothing as the target to GetValue and SetValue, so each mapped property
    ''' must be Shared and hold a value CBool can convert.
    ''' </summary>
    Private Shared Function RBProperty(name As String) As PropertyInfo
        Return GetType(AppSettingsRB).GetProperty(name)
    End Function

    ''' <summary>The orders service the connection fields point at: the Admin URL, or else the program's setting.</summary>
    Private Function EnteredWebServiceURL() As String
        ' A blank Admin URL falls back to the program's configured orders service. Test, Copy and
        ' Add login therefore always use a real address, even though Save stores the blank text
        ' itself as WebServiceURL.
        Dim url = tbWebURLAdmin.Text.Trim()
        Return If(url.Length > 0, url, My.MySettings.Default.ShipBridge_SCOrdersWebService_WebService)
    End Function

    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles Me.Load
        isLoading = True
        tbTeamName.Text = AppSettings.TeamName
        tbUsername.Text = AppSettings.Username
        tbPassword.Text = AppSettings.Password
        tbWebURLAdmin.Text = AppSettings.WebServiceURL
        tbWebURL.Text = AppSettings.WebServiceURL
        ' Both URL boxes start from the same stored value. The label appears only when an Admin
        ' URL is actually stored.
        lblURLSetByAdmin.Visible = tbWebURLAdmin.Text.Length > 0

        ' This is captured before LoadOptions because ticking cbActivate4DScale there raises its
        ' CheckedChanged handler. That handler can create and connect a new client.
        ' btnCancel_Click compares against this reference to disconnect any client made on the
        ' form.
        hubAtLoad = currentHub
        ' Installed printers are listed first. LoadOptions then adds the saved printer if it is
        ' not among them.
        cmbPrinter.Items.AddRange(LabelPrinter.GetInstalledPrinters().ToArray())
        LoadOptions()
        LoadLocations()
        For Each login In AppSettingsRB.SavedLoginCredentials
            AddLogin(login)
        Next

        ' lastPage starts as the tab open at load, so a refused Admin unlock has a tab to go back
        ' to. loaded is set last so tcPages_SelectedIndexChanged ignores tab changes made while
        ' the form is being filled.
        lastPage = tcPages.SelectedTab
        isLoading = False
        loaded = True
    End Sub

    ''' <summary>Shows the stored options (every tab but the connection, the location and the saved logins).</summary>
    Private Sub LoadOptions()
        For Each pair In SettingBoxes()
            ' CBool converts whatever the property holds. A mapped name with no matching property
            ' would make GetValue fail here, because RBProperty then returns Nothing.
            pair.Key.Checked = CBool(RBProperty(pair.Value).GetValue(Nothing))
        Next
        For Each pair In FlagBoxes()
            pair.Key.Checked = AppSettings.OptionFlag(pair.Value)
        Next
        cbLogout.Checked = AppSettings.RequireLogin
        cbNoAutoDl.Checked = AppSettings.DownloadOnDemand
        ' Zero minutes means auto log-off is off, so only a positive value ticks the box.
        cbAutoLogOffMin.Checked = AppSettings.AutoLogOffMinutes > 0
        ' A stored value outside the control's range is clamped, because assigning an out-of-range
        ' Value throws. For example, 500 with a Maximum of 120 shows 120, which Save would then
        ' store.
        If cbAutoLogOffMin.Checked Then nudAutoLogOffMin.Value = Math.Max(nudAutoLogOffMin.Minimum, Math.Min(nudAutoLogOffMin.Maximum, AppSettings.AutoLogOffMinutes))
        cbRestrictWH.Checked = frmMainGrid.RestrictWH
        rbLaser.Checked = AppSettingsRB.LabelPrinterLaser
        rbThermal.Checked = AppSettingsRB.LabelPrinterThermal
        nudPOChunks.Value = AppSettingsRB.PurchaseOrdersPerChunk
        tbSkipSerialNumberPromptForVendor.Text = AppSettingsRB.VendorNameToSkipSerialNumberPrompt

        Dim printer = AppSettingsRB.PrinterLabels
        ' A saved printer that is no longer installed is still added, so it stays selected and
        ' Save writes it back unchanged. With no saved printer, IndexOf("") is -1 and nothing is
        ' selected, so Save writes "".
        If printer.Length > 0 AndAlso Not cmbPrinter.Items.Contains(printer) Then cmbPrinter.Items.Add(printer)
        cmbPrinter.SelectedIndex = cmbPrinter.Items.IndexOf(printer)
        ' This is called directly because CheckedChanged fires only on a change. Without this
        ' call, boxes loaded unchecked would keep their designer Enabled state.
        Dependents_CheckedChanged(Nothing, EventArgs.Empty)
        Show4DScale()
    End Sub

    ''' <summary>Fills the locations and stations of the saved login from the service; lblLocationNo tells when they could not be read.</summary>
    Private Sub LoadLocations()
        ' Results are cached per service URL and username in this form's own maps. For example, an
        ' empty URL with user "user1" gives the key "|user1". Both lists must come back for
        ' anything to be cached.
        Dim key = AppSettings.WebServiceURL & "|" & AppSettings.Username
        If Not MapLocations.ContainsKey(key) Then
            Dim locations = AppSettingsRB.GetLocations()
            Dim stations = AppSettingsRB.GetStations()
            If locations IsNot Nothing AndAlso stations IsNot Nothing Then
                MapLocations(key) = locations.ToList()
                MapStations(key) = CType(stations, Dictionary(Of Integer, List(Of ShippingStation)))
            End If
        End If
        ' When the lists could not be read, the panel is disabled and Save leaves the stored
        ' LocationID and StationID untouched.
        locationsLoaded = MapLocations.ContainsKey(key)
        lblLocationNo.Visible = Not locationsLoaded
        pnlLocation.Enabled = locationsLoaded
        If Not locationsLoaded Then Return

        tbLocation.DisplayMember = NameOf(SCOrdersWebService.Location.LocationName)
        tbStation.DisplayMember = NameOf(ShippingStation.StationName)
        tbLocation.Items.Clear()
        tbLocation.Items.AddRange(MapLocations(key).ToArray())
        ' Selecting the saved location raises tbLocation_SelectedIndexChanged, which fills the
        ' stations. When no location has the saved ID, nothing is selected, and Save stores
        ' LocationID 0.
        tbLocation.SelectedItem = MapLocations(key).FirstOrDefault(Function(l) l.Id = AppSettings.LocationID)
    End Sub

    ''' <summary>Lists the stations of the chosen location, keeping the saved station when it is one of them.</summary>
    Private Sub tbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbLocation.SelectedIndexChanged
        Dim location = TryCast(tbLocation.SelectedItem, Location)
        Dim stations As List(Of ShippingStation) = Nothing
        ' The key uses the stored URL and username, not the entered ones. Editing the login fields
        ' therefore does not change which cached stations are shown.
        Dim key = AppSettings.WebServiceURL & "|" & AppSettings.Username
        If location IsNot Nothing AndAlso MapStations.ContainsKey(key) Then MapStations(key).TryGetValue(location.Id, stations)
        ' With no location selected, or no stations cached for it, the empty list leaves the
        ' station box empty.
        stations = If(stations, New List(Of ShippingStation))

        tbStation.Items.Clear()
        tbStation.Items.AddRange(stations.ToArray())
        ' The saved station is chosen when it is listed, otherwise the first station, otherwise
        ' Nothing. For example, StationID 7 among stations 3 and 5 selects 3.
        tbStation.SelectedItem = If(stations.FirstOrDefault(Function(s) s.Id = AppSettings.StationID), stations.FirstOrDefault())
    End Sub

    ''' <summary>
    ''' Tag holds the whole SavedCredentials, password included. Save rebuilds SavedLoginCredentials
    ''' from these tags in list order. The third column is derived from the URL alone.
    ''' </summary>
    Private Sub AddLogin(login As SavedCredentials)
        Dim item = lvLogins.Items.Add(login.WebService)
        item.SubItems.Add(login.Username)
        item.SubItems.Add(WebServices.WebHelper.GetTeamNameFromWebServiceURL(login.WebService))
        item.Tag = login
    End Sub

    ''' <summary>True when a username and a password are entered; otherwise says so and goes to them.</summary>
    Private Function CredentialsEntered() As Boolean
        ' The username is trimmed before the emptiness test but the password is not, so a password
        ' of only spaces counts as entered.
        If tbUsername.Text.Trim().Length > 0 AndAlso tbPassword.Text.Length > 0 Then Return True
        tcPages.SelectedTab = tbWeb
        MessageBox.Show("Please enter your username and password.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ' Focus goes to the first empty field: the username when it is blank, otherwise the
        ' password.
        If tbUsername.Text.Trim().Length = 0 Then tbUsername.Focus() Else tbPassword.Focus()
        Return False
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' failedValidation is public, so the caller can tell that Save stopped. Returning before
        ' DialogResult is set keeps the dialog open.
        failedValidation = Not CredentialsEntered()
        If failedValidation Then Return

        AppSettings.TeamName = tbTeamName.Text.Trim()
        AppSettings.Username = tbUsername.Text.Trim()
        AppSettings.Password = tbPassword.Text
        ' The Admin box is stored as typed, so a blank box stores an empty WebServiceURL.
        AppSettings.WebServiceURL = tbWebURLAdmin.Text.Trim()
        ' The location and station are written only when the lists were read. Otherwise the empty
        ' controls would overwrite the stored IDs.
        If locationsLoaded Then
            ' A missing selection yields Nothing through ?. and is stored as 0.
            AppSettings.LocationID = If(TryCast(tbLocation.SelectedItem, Location)?.Id, 0)
            AppSettings.StationID = If(TryCast(tbStation.SelectedItem, ShippingStation)?.Id, 0)
        End If
        ' The list is replaced wholesale from the rows in their current order. Additions and
        ' removals made on the form take effect only here.
        AppSettingsRB.SavedLoginCredentials = lvLogins.Items.Cast(Of ListViewItem).Select(Function(i) CType(i.Tag, SavedCredentials)).ToList()

        For Each pair In SettingBoxes()
            RBProperty(pair.Value).SetValue(Nothing, pair.Key.Checked)
        Next
        For Each pair In FlagBoxes()
            AppSettings.OptionFlag(pair.Value) = pair.Key.Checked
        Next
        AppSettings.RequireLogin = cbLogout.Checked
        AppSettings.DownloadOnDemand = cbNoAutoDl.Checked
        ' An unticked box stores 0, which matches the greater-than-zero test LoadOptions uses to
        ' tick it again.
        AppSettings.AutoLogOffMinutes = If(cbAutoLogOffMin.Checked, CInt(nudAutoLogOffMin.Value), 0)
        frmMainGrid.RestrictWH = cbRestrictWH.Checked
        ' When active, the client's chosen scale is stored, or "" with no client, for the next
        ' client to start with. When inactive, an existing client's disconnect is started without
        ' waiting and the client is dropped.
        If cbActivate4DScale.Checked Then
            AppSettingsRB.Selected4DScale = If(currentHub?.SelectedScale, "")
        ElseIf currentHub IsNot Nothing Then
            currentHub.DisconnectAsync()
            currentHub = Nothing
        End If
        AppSettingsRB.LabelPrinterLaser = rbLaser.Checked
        AppSettingsRB.LabelPrinterThermal = rbThermal.Checked
        AppSettingsRB.PurchaseOrdersPerChunk = CInt(nudPOChunks.Value)
        AppSettingsRB.VendorNameToSkipSerialNumberPrompt = tbSkipSerialNumberPromptForVendor.Text.Trim()
        ' With no printer selected, "" is stored.
        AppSettingsRB.PrinterLabels = CStr(If(cmbPrinter.SelectedItem, ""))

        ' What changed since the form was made: a new login is checked again by the service.
        Dim changed = frmImportExportOptions.GetSettingsList(True).Where(Function(p) Not oldList.ContainsKey(p.Key) OrElse oldList(p.Key) <> p.Value).Select(Function(p) p.Key).ToList()
        ' oldList was taken when the form was constructed, so this reports every setting that
        ' differs now. A key missing from that snapshot counts as changed.
        Log.ToMain("Options saved; changed: {0}", String.Join(", ", changed))
        ' Only a change to one of the four connection keys clears WebHelper. For example, changing
        ' only the password puts "Password" in the list and clears it, while changing options
        ' alone does not.
        If changed.Intersect({"TeamName", "Username", "Password", "WebServiceURL"}).Any() Then WebHelper.Clear()
        ' Setting DialogResult on a modal form closes it with OK.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' A client created on this form, whether by ticking Activate or during Load, is
        ' disconnected. The client the form was given is then put back.
        If currentHub IsNot hubAtLoad Then currentHub?.DisconnectAsync()
        currentHub = hubAtLoad
        ' The given client is reselected with the stored scale, undoing any choice made through
        ' btnSelect4DScale's menu on that same client.
        currentHub?.SelectScale(AppSettingsRB.Selected4DScale)
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>Tries the entered login (and Admin URL) against the services without saving it.</summary>
    Private Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click
        ' Two checks run in order. The purchase order service authenticates the entered login, and
        ' the orders service at the entered or default URL must list its locations. The first
        ' exception ends the test, and Using still disposes each service. Nothing is saved.
        If Not CredentialsEntered() Then Return
        Try
            Using New ShipBridge.ExtensibilityCSharp.WaitCursor(Me)
                Using ps = WebHelper.GetPurchaseOrderService(tbUsername.Text.Trim(), tbPassword.Text)
                    ps.Authenticate()
                End Using
                Using ws = WebHelper.GetWebService(EnteredWebServiceURL(), tbUsername.Text.Trim(), tbPassword.Text)
                    ws.ListAllLocations()
                End Using
            End Using
            MessageBox.Show("Connection test succeeded.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Log.ToMain("Options test connection: {0}", ex.Message)
            MessageBox.Show("Connection test failed: " & SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>The Admin tab opens only after the password of the saved login is entered.</summary>
    Private Sub tcPages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcPages.SelectedIndexChanged
        ' switchingTabBack keeps the reset below from re-entering this handler. loaded keeps the
        ' prompt from appearing while Load is running.
        If switchingTabBack OrElse Not loaded Then Return
        If tcPages.SelectedTab Is tpAdmin AndAlso Not isUnlocked Then
            ' InputBox returns "" on Cancel, so Cancel goes back quietly with no wrong-password
            ' message. The entry is compared with the stored login password, and an empty entry
            ' never unlocks.
            Dim entered = InputBox("Admin password:", Me.Text)
            If entered.Length > 0 AndAlso entered = AppSettings.Password Then
                ' The unlock lasts for the life of this form, so later visits to Admin do not ask
                ' again.
                isUnlocked = True
                btnCopy.Enabled = True
            Else
                If entered.Length > 0 Then MessageBox.Show("Wrong password.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                switchingTabBack = True
                tcPages.SelectedTab = lastPage
                switchingTabBack = False
            End If
        End If
        ' This runs after every handled change, including a successful unlock. After a refused
        ' unlock it simply stores the page just restored.
        lastPage = tcPages.SelectedTab
    End Sub

    ''' <summary>Puts the connection's address and login on the clipboard.</summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' EnteredWebServiceURL is used so a blank Admin box copies the default service address.
        ' The password is copied as entered.
        Clipboard.SetText(String.Join(Environment.NewLine, "Web Service URL: " & EnteredWebServiceURL(), "Team Name: " & tbTeamName.Text.Trim(),
                                      "Username: " & tbUsername.Text.Trim(), "Password: " & tbPassword.Text))
    End Sub

    Private Sub btnLoginAdd_Click(sender As Object, e As EventArgs) Handles btnLoginAdd.Click
        If Not CredentialsEntered() Then Return
        ' The effective URL is stored, so a login added with a blank Admin box records the default
        ' address. btnLoginUse_Click turns that address back into a blank box. Adding the same
        ' login twice lists it twice.
        AddLogin(New SavedCredentials With {.WebService = EnteredWebServiceURL(), .Username = tbUsername.Text.Trim(), .Password = tbPassword.Text})
    End Sub

    Private Sub btnLoginRemove_Click(sender As Object, e As EventArgs) Handles btnLoginRemove.Click
        For Each item As ListViewItem In lvLogins.SelectedItems
            item.Remove()
        Next
    End Sub

    ''' <summary>Puts the chosen saved login into the connection fields; Save makes it the login.</summary>
    Private Sub btnLoginUse_Click(sender As Object, e As EventArgs) Handles btnLoginUse.Click
        ' SelectedItems(0) depends on lvLogins_SelectedIndexChanged enabling this button only when
        ' exactly one row is selected.
        Dim login = CType(lvLogins.SelectedItems(0).Tag, SavedCredentials)
        ' The default address becomes a blank Admin box, so Save stores an empty WebServiceURL and
        ' the program keeps using its own setting.
        tbWebURLAdmin.Text = If(login.WebService = My.MySettings.Default.ShipBridge_SCOrdersWebService_WebService, "", login.WebService)
        tbUsername.Text = login.Username
        tbPassword.Text = login.Password
        Dim team = WebServices.WebHelper.GetTeamNameFromWebServiceURL(login.WebService)
        ' The team name is replaced only when the URL yields one; otherwise the typed name stays.
        If team.Length > 0 Then tbTeamName.Text = team
    End Sub

    Private Sub lvLogins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvLogins.SelectedIndexChanged
        ' Both buttons need exactly one selected row, so selecting none or several disables them.
        btnLoginUse.Enabled = lvLogins.SelectedItems.Count = 1
        btnLoginRemove.Enabled = lvLogins.SelectedItems.Count = 1
    End Sub

    ''' <summary>Shows every option at its default; Save stores them, Cancel keeps what was stored.</summary>
    Private Sub btnRestore_Click(sender As Object, e As EventArgs) Handles btnRestore.Click
        If MessageBox.Show("Restore the default settings? The connection, the location and the saved logins stay as they are.", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        ' The stored values are read first. With the key deleted, LoadOptions reads every option
        ' at its default. The Finally block then writes each value back, even if LoadOptions
        ' throws. The registry ends as it began, and only the controls show defaults until Save.
        Dim stored = RegistryManager.GetAll()
        ' Passing False means no exception is thrown when the key does not exist.
        Registry.CurrentUser.DeleteSubKeyTree(RegistryManager.KeyPath, False)
        Try
            LoadOptions()
        Finally
            For Each pair In stored
                RegistryManager.SetValue(pair.Key, pair.Value)
            Next
        End Try
    End Sub

    ''' <summary>The options that only apply with another one are enabled with it.</summary>
    Private Sub Dependents_CheckedChanged(sender As Object, e As EventArgs) Handles cbCrossDock.CheckedChanged, cbLinkGrid.CheckedChanged, cbAutoLogOffMin.CheckedChanged, cbPOChunks.CheckedChanged, cbQOH.CheckedChanged
        ' This handler is raised by each listed box and called once from LoadOptions. Dependents
        ' are disabled but not cleared, so Save still stores their ticks.
        For Each box In {cbSingleItems, cbAvailQty, cbInvMoreThanZero}
            box.Enabled = cbCrossDock.Checked
        Next
        cbImpersonate.Enabled = cbLinkGrid.Checked
        nudAutoLogOffMin.Enabled = cbAutoLogOffMin.Checked
        nudPOChunks.Enabled = cbPOChunks.Checked
        cbLessZero.Enabled = cbQOH.Checked
    End Sub

    ''' <summary>Finds out whether the scanner sends Enter itself; the answer sets "Automatically hit Enter after input".</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using frm As New frmRecognizeBarcodeScanner()
            ' Only an OK result changes the box; any other result leaves it as it was. Using
            ' disposes the dialog either way.
            If frm.ShowDialog(Me) = DialogResult.OK Then cbAutoHit.Checked = frm.AutoHit
        End Using
    End Sub

    ''' <summary>Prints a sample label with the printer and options chosen on the Labels page, saved or not.</summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The test starts from the stored label settings and overrides only the five values shown
        ' on the page. Unsaved choices are therefore tested without being stored.
        Dim settings = LabelSettings.Current()
        settings.PrinterName = CStr(cmbPrinter.SelectedItem)
        settings.IsThermal = cbIsLabelPrinterThermal.Checked
        settings.UseZPL = cbZPL.Checked
        settings.Stock3x1 = cb3x1.Checked
        settings.Barcodes = cbBarcodes.Checked
        ' The confirmation appears only when PrintTestLabel returns True.
        If LabelPrinter.PrintTestLabel(settings) Then
            MessageBox.Show("A test label was sent to " & settings.PrinterName & ".", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>Opens the scale test window (one at a time) on the form's scale hub client.</summary>
    Private Sub btnScale_Click(sender As Object, e As EventArgs) Handles btnScale.Click
        ' A closed window is disposed, so a new one is made; an open one is brought forward
        ' instead of duplicated. It receives the client that is current now and keeps that
        ' reference if the form later changes its client.
        If m_frmTest Is Nothing OrElse m_frmTest.IsDisposed Then m_frmTest = New frmTesting(currentHub)
        m_frmTest.Show(Me)
        m_frmTest.Activate()
    End Sub

    ''' <summary>Shows the 4D scale's state; its commands are enabled while it is activated.</summary>
    Private Sub Show4DScale()
        For Each button In {btnSelect4DScale, btnTare4DScale, btnCalibrate4DScale, btnGetReadings4DScale, btnGoToAccount4DScale}
            ' The commands need both the tick and a client. A client may still exist while
            ' unticked, until Save drops it.
            button.Enabled = cbActivate4DScale.Checked AndAlso currentHub IsNot Nothing
        Next
        ' An empty selection shows the account's first scale as the default.
        lblSelected4DScale.Text = "Selected scale: " & If(String.IsNullOrEmpty(currentHub?.SelectedScale), "(first of the account)", currentHub?.SelectedScale)
        lbl4DScaleStatus.Text = "Status: " & If(currentHub IsNot Nothing AndAlso currentHub.IsConnected, "connected", "not connected")
    End Sub

    ''' <summary>Activating makes a client of the scale hub (kept on Save) and connects it.</summary>
    Private Async Sub cbActivate4DScale_CheckedChanged(sender As Object, e As EventArgs) Handles cbActivate4DScale.CheckedChanged
        If cbActivate4DScale.Checked Then
            ' An existing client is reused. A new one targets the configured hub URL with the
            ' stored scale.
            currentHub = If(currentHub, New ReceiverHubClient(My.MySettings.Default.Skustack_Scale_HubURL, AppSettingsRB.Selected4DScale))
        End If
        Show4DScale()
        ' Show4DScale has already shown "not connected" during the wait. The form may close before
        ' ConnectAsync finishes, hence the IsDisposed check. Unticking does not disconnect here;
        ' Save or Cancel does.
        If cbActivate4DScale.Checked AndAlso Not currentHub.IsConnected Then
            Await currentHub.ConnectAsync()
            If Not IsDisposed Then Show4DScale()
        End If
    End Sub

    ''' <summary>Lists the account's scales under the button; the one chosen gets the commands.</summary>
    Private Async Sub btnSelect4DScale_Click(sender As Object, e As EventArgs) Handles btnSelect4DScale.Click
        Try
            ' A failure in listing is shown as a message, and the status still refreshes below. A
            ' new menu replaces the previous one on every click.
            Dim scales = Await currentHub.ListScalesAsync()
            btnSelect4DScale.ContextMenuStrip = New ContextMenuStrip()
            For Each id In scales
                ' Each For Each iteration has its own id variable, so each menu entry selects its
                ' own scale and then refreshes the labels.
                btnSelect4DScale.ContextMenuStrip.Items.Add(id, Nothing, Sub()
                                                                             currentHub.SelectScale(id)
                                                                             Show4DScale()
                                                                         End Sub)
            Next
            ' The menu opens just below the button's left edge.
            btnSelect4DScale.ContextMenuStrip.Show(btnSelect4DScale, 0, btnSelect4DScale.Height)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        Show4DScale()
    End Sub

    ''' <summary>The scale commands, as in the main window's 4D Scale menu, and the scale account's web page.</summary>
    Private Async Sub Scale4D_Click(sender As Object, e As EventArgs) Handles btnTare4DScale.Click, btnCalibrate4DScale.Click, btnGetReadings4DScale.Click, btnGoToAccount4DScale.Click
        ' message stays Nothing for the account page and after a failure. Only a successful
        ' command shows the information box, after the status has been refreshed.
        Dim message As String = Nothing
        Try
            If sender Is btnTare4DScale Then
                Await currentHub.TareAsync()
                message = "The scale has been tared."
            ElseIf sender Is btnCalibrate4DScale Then
                Await currentHub.CalibrateAsync()
                message = "The scale has been calibrated."
            ElseIf sender Is btnGetReadings4DScale Then
                message = (Await currentHub.GetReadingsAsync()).ToString()
            Else
                Process.Start(currentHub.AccountUrl)
            End If
        Catch ex As Exception
            ' For the account page, the message names the URL instead of the exception text.
            MessageBox.Show(If(sender Is btnGoToAccount4DScale, "Could not open " & currentHub.AccountUrl, ex.Message), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        Show4DScale()
        If message IsNot Nothing Then MessageBox.Show(message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
