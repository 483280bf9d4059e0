Imports System.ComponentModel
Imports System.IO
Imports ShipBridge
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge.ExtensibilityCSharp
Imports Skustack.Scale.Api.Client.SignalR.Contracts
Imports Telerik.WinControls.UI

''' <summary>
''' The main grid's filters, row menu and main menu, and what closing the window saves and stops.
''' </summary>
Partial Public Class frmMainGrid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Before the Load handlers list anything: the kept filters, the proxy ticks, the 4D scale
    ''' menu and the auto log-off.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        LoadFilters()
        ShowProxyState()
        ' A new window (after a log in) takes the scale of the settings; the one before lets go of the hub.
        Dim previousHub = hub4DScale
        hub4DScale = AppSettingsRB.Get4DScaleHub()
        previousHub?.DisconnectAsync()
        Show4DScaleMenu()
        ' The idle time is shared with the window before: this one counts from its own start.
        IdleSince = DateTime.Now
        StartLogOffTimer()
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>Checks every few seconds whether the list has been idle for the minutes of Options' auto log-off.</summary>
    Private Sub StartLogOffTimer()
        logoffTimer?.Dispose()
        logoffTimer = Nothing
        If AppSettings.AutoLogOffMinutes > 0 Then logoffTimer = New Threading.Timer(AddressOf LogOffWhenIdle, Nothing, 5000, 5000)
    End Sub

    Private Sub LogOffWhenIdle(state As Object)
        If IsIdle AndAlso DateTime.Now - IdleSince >= TimeSpan.FromMinutes(AppSettings.AutoLogOffMinutes) AndAlso IsHandleCreated Then
            logoffTimer?.Dispose()
            BeginInvoke(New LogOutDelegate(AddressOf LogOut), False, True)
        End If
    End Sub

#Region "Filters"

    ''' <summary>
    ''' Puts back the date filters kept in the registry (the constructor has reset a disabled one to
    ''' today). The other filters start empty and are read by RefreshList as they stand.
    ''' </summary>
    Private Sub LoadFilters()
        lblSourceOrderNumber.Text = "Source" & vbCrLf & "Order #"
        ' The order # boxes reach the right edge of their panels: their error marks go on the left.
        errProviderOrderID.SetIconAlignment(tbFilterOrderID, ErrorIconAlignment.MiddleLeft)
        errProviderSourceOrderID.SetIconAlignment(tbFilterOrderSourceOrderID, ErrorIconAlignment.MiddleLeft)
        Dim fromEnabled = RegistryManager.GetValue("Filters_DateFromEnabled") = "1"
        Dim toEnabled = RegistryManager.GetValue("Filters_DateToEnabled") = "1"
        Dim today = Date.Today.ToBinary().ToString()
        Try
            Dim dateFrom = Date.FromBinary(CLng(RegistryManager.GetValue("Filters_DateFrom", today)))
            Dim dateTo = Date.FromBinary(CLng(RegistryManager.GetValue("Filters_DateTo", today)))
            dtpFrom.Value = dateFrom
            dtpTo.Value = dateTo
        Catch ex As Exception
            Log.ToMain("LoadFilters: {0}", ex.Message)
        End Try
        cbDateFrom.Checked = fromEnabled
        cbDateTo.Checked = toEnabled
        SaveDateFilters()
        UpdateFilterLabel()
    End Sub

    Private Sub SaveDateFilters()
        RegistryManager.SetValue("Filters_DateFromEnabled", If(cbDateFrom.Checked, "1", "0"))
        RegistryManager.SetValue("Filters_DateFrom", dtpFrom.Value.Date.ToBinary().ToString())
        RegistryManager.SetValue("Filters_DateToEnabled", If(cbDateTo.Checked, "1", "0"))
        RegistryManager.SetValue("Filters_DateTo", dtpTo.Value.Date.ToBinary().ToString())
    End Sub

    Private Sub cbDate_CheckedChanged(sender As Object, e As EventArgs) Handles cbDateFrom.CheckedChanged, cbDateTo.CheckedChanged, dtpFrom.ValueChanged, dtpTo.ValueChanged
        dtpFrom.Enabled = cbDateFrom.Checked
        dtpTo.Enabled = cbDateTo.Checked
        If Not formLoaded Then Return
        SaveDateFilters()
        UpdateFilterLabel()
    End Sub

    ''' <summary>The filters that the next Refresh List sends.</summary>
    Private Sub SearchFilter_Changed(sender As Object, e As EventArgs) Handles cmbFilterVendor.SelectedIndexChanged, cmbBuyer.SelectedIndexChanged, cmbFilterCompany.SelectedIndexChanged, cmbFilterPOType.SelectedIndexChanged,
            tbFilterSKU.TextChanged, tbFilterKeywords.TextChanged, tbFilterOrderNo.TextChanged, tbVendorNo.TextChanged
        UpdateFilterLabel()
    End Sub

    ''' <summary>RefreshList sends a number only: other text gets the error mark and no order filter.</summary>
    Private Sub tbFilterOrderID_TextChanged(sender As Object, e As EventArgs) Handles tbFilterOrderID.TextChanged
        Dim text = tbFilterOrderID.Text.Trim()
        Dim id As Integer
        errProviderOrderID.SetError(tbFilterOrderID, If(text = "" OrElse Integer.TryParse(text, id), "", "The order # must be a number."))
        UpdateFilterLabel()
    End Sub

    ''' <summary>Only the newer RMA search (RMAPOFILTERS) takes the source order #: a service without it gets the error mark.</summary>
    Private Sub tbFilterOrderSourceOrderID_TextChanged(sender As Object, e As EventArgs) Handles tbFilterOrderSourceOrderID.TextChanged
        Dim unsupported = tbFilterOrderSourceOrderID.Text.Trim() <> "" AndAlso supportsBetterRMAFilters.HasValue AndAlso Not supportsBetterRMAFilters.Value
        errProviderSourceOrderID.SetError(tbFilterOrderSourceOrderID, If(unsupported, "The service does not search RMAs by source order #.", ""))
        UpdateFilterLabel()
    End Sub

    ''' <summary>The search does not send the customer name: it hides the loaded rows of other customers.</summary>
    Private Sub tbFilterCustomerName_TextChanged(sender As Object, e As EventArgs) Handles tbFilterCustomerName.TextChanged
        If Not formLoaded Then Return
        RefreshFilteredRows()
        UpdateFilterLabel()
    End Sub

    ''' <summary>Shows the filters of the mode in the status bar.</summary>
    Private Sub UpdateFilterLabel()
        If Not formLoaded Then Return
        Dim filters As Control()
        If CurrentStateRB.Mode = RBMode.RMA Then
            filters = {lblOrderID, tbFilterOrderID, lblSourceOrderNumber, tbFilterOrderSourceOrderID, Label10, tbFilterCustomerName, Label4, tbFilterSKU}
        Else
            filters = {Label1, cmbFilterVendor, Label2, cmbBuyer, Label3, cmbFilterCompany, Label9, cmbFilterPOType, Label5, tbFilterOrderNo, Label8, tbVendorNo, Label7, tbFilterKeywords, Label4, tbFilterSKU, cbDateFrom, dtpFrom, cbDateTo, dtpTo}
        End If
        Dim active As New List(Of String)
        For i = 0 To filters.Length - 1 Step 2
            Dim value = filters(i + 1)
            Dim isSet = value.Text.Trim() <> ""
            If TypeOf value Is ComboBox Then isSet = CType(value, ComboBox).SelectedIndex > 0
            If TypeOf filters(i) Is CheckBox Then isSet = CType(filters(i), CheckBox).Checked
            If isSet Then active.Add(filters(i).Text.Replace(vbCrLf, " ").TrimEnd(":"c) & " " & value.Text.Trim())
        Next
        CurrentFilterLabel.Text = If(active.Count = 0, "", "Filter: " & String.Join(", ", active))
    End Sub

#End Region

#Region "Rows"

    Private Function CurrentGrid() As RadGridView
        Return GetGrid(CType(CurrentStateRB.Mode, GridType))
    End Function

    ''' <summary>The PO # or RMA # of the current row, or 0.</summary>
    Private Function CurrentID() As Integer
        Dim row = CurrentGrid().CurrentRow
        If row Is Nothing Then Return 0
        Return CInt(Val(CStr(If(row.Cells("ID").Value, ""))))
    End Function

    ''' <summary>No menu without a row; receivings and documents belong to purchase orders.</summary>
    Private Sub ctxMenu_Opening(sender As Object, e As CancelEventArgs) Handles ctxMenu.Opening
        If Not CurrentGrid().Enabled OrElse CurrentID() <= 0 Then
            e.Cancel = True
            Return
        End If
        Dim isPO = CurrentStateRB.Mode <> RBMode.RMA
        EditReceivingsToolStripMenuItem.Visible = isPO
        AddDocumentsToolStripMenuItem.Visible = isPO
        ManageDocumentsToolStripMenuItem.Visible = isPO
    End Sub

    Private Sub btnOpenScanReceive_Click(sender As Object, e As EventArgs) Handles btnOpenScanReceive.Click
        OpenScanWindow(0)
    End Sub

    Private Sub MarkForShippingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkForShippingToolStripMenuItem.Click
        Dim id = CurrentID()
        If id > 0 Then OpenScanWindow(id)
    End Sub

    ''' <summary>
    ''' Shows the one receiving window of the mode, and with an id finds that purchase order or RMA
    ''' in it as a typed one would be.
    ''' </summary>
    Private Sub OpenScanWindow(id As Integer)
        If CurrentStateRB.Mode = RBMode.RMA Then
            Dim frm = If(frmScanRMA.instance, New frmScanRMA())
            ShowScanWindow(frm, frm.tbRMA, frm.btnFind, id)
        Else
            Dim frm = If(frmScanPO.instance, New frmScanPO())
            ShowScanWindow(frm, frm.tbPO, frm.btnFind, id)
        End If
    End Sub

    Private Shared Sub ShowScanWindow(frm As Form, number As TextBox, find As Button, id As Integer)
        frm.Show()
        frm.WindowState = FormWindowState.Normal
        frm.Activate()
        If id > 0 Then
            number.Text = id.ToString()
            find.PerformClick()
        End If
    End Sub

    Private Sub RefreshPOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshPOToolStripMenuItem.Click
        RefreshCurrentRow()
    End Sub

    ''' <summary>Reads the current row's purchase order or RMA again from the service and shows it in place.</summary>
    Private Sub RefreshCurrentRow()
        Dim row = CurrentGrid().CurrentRow
        Dim id = CurrentID()
        If id <= 0 Then Return
        Try
            Using wait As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                If CurrentStateRB.Mode = RBMode.RMA Then
                    Dim found = service.RMA_GetRMAs({id})?.FirstOrDefault()
                    If found Is Nothing Then Throw New Exception("# " & id)
                    AddRMA(found, row)
                Else
                    Dim found = service.GetPurchaseOrderInfos({id})?.FirstOrDefault()
                    If found Is Nothing Then Throw New Exception("# " & id)
                    AddPO(found, row)
                End If
            End Using
            RefreshFilteredRows()
        Catch ex As Exception
            HandleOrderLoadError(ex)
        End Try
    End Sub

    Private Sub EditReceivingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditReceivingsToolStripMenuItem.Click
        Dim id = CurrentID()
        If id <= 0 Then Return
        Using frm As New frmEditReceivings(id)
            If frm.ShowDialog(Me) = DialogResult.OK Then RefreshCurrentRow()
        End Using
    End Sub

    ''' <summary>A note on the purchase order or RMA; an RMA's row shows its notes.</summary>
    Private Sub AddNotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNotToolStripMenuItem.Click
        Dim id = CurrentID()
        If id <= 0 Then Return
        Dim isRMA = CurrentStateRB.Mode = RBMode.RMA
        Dim note = InputBox(String.Format("Note for {0} #{1}:", If(isRMA, "RMA", "PO"), id), AddNotToolStripMenuItem.Text).Trim()
        If note = "" Then Return
        Try
            Using wait As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                If isRMA Then
                    service.RMA_AddNote(id, note, String.Empty)
                Else
                    service.PurchaseNote_Add(id, note)
                End If
            End Using
            CurrentStatusLabel.Text = String.Format("Note added to {0} #{1}.", If(isRMA, "RMA", "PO"), id)
        Catch ex As Exception
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
        If isRMA Then RefreshCurrentRow()
    End Sub

    Private Sub AddDocumentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddDocumentsToolStripMenuItem.Click
        Dim id = CurrentID()
        If id <= 0 Then Return
        Using dlg As New OpenFileDialog With {.Multiselect = True, .Title = AddDocumentsToolStripMenuItem.Text}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                Using wait As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                    For Each fileName In dlg.FileNames
                        service.Purchase_AddNewDocument(Path.GetFileName(fileName), id, Convert.ToBase64String(File.ReadAllBytes(fileName)))
                    Next
                End Using
                CurrentStatusLabel.Text = String.Format("{0} document(s) added to PO #{1}.", dlg.FileNames.Length, id)
            Catch ex As Exception
                MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Using
    End Sub

    ''' <summary>The purchase order's documents are managed on its web page.</summary>
    Private Sub ManageDocumentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageDocumentsToolStripMenuItem.Click
        Dim id = CurrentID()
        If id > 0 Then OpenWebPage(UrlType.PurchaseOrder, id.ToString())
    End Sub

    Private Sub OpenWebPage(type As UrlType, id As String)
        Dim url As String = Nothing
        Try
            Using wait As New WaitCursor(Me), service = WebHelper.GetWebService()
                url = service.GetWebUrl(type, id)
            End Using
            Process.Start(url)
        Catch ex As Exception
            MessageBox.Show("Could not generate or open the link!" & vbCrLf & url, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

#End Region

#Region "Menu"

    Private Sub RecognizeStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecognizeStripMenuItem.Click
        Using frm As New frmRecognizeBarcodeScanner()
            If frm.ShowDialog(Me) = DialogResult.OK Then AppSettingsRB.AutoHitEnter = frm.AutoHit
        End Using
    End Sub

    ''' <summary>The visible columns of the mode's grid; both purchase order grids share theirs.</summary>
    Private Sub CustomizeInterfaceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomizeInterfaceToolStripMenuItem.Click
        Dim key = If(CurrentStateRB.Mode = RBMode.RMA, "GridRMA", "GridPO")
        Dim hidden As List(Of String)
        Using frm As New frmCustomizeInterface(CurrentGrid(), GridSetting.LoadHiddenByKey(key))
            If frm.ShowDialog(Me) <> DialogResult.OK Then Return
            hidden = frm.HiddenColumns
            GridSetting.SaveHiddenByKey(key, hidden)
        End Using
        For Each g In If(key = "GridRMA", {grdRMA}, {grdMain, grdReceived})
            For Each c As GridViewDataColumn In g.Columns
                ' Grand Total and Balance of the PO list stay as Hide PO totals has them, as each list sets them.
                If g Is grdMain AndAlso {"GrandTotal", "Balance"}.Contains(c.UniqueName) Then Continue For
                c.IsVisible = Not hidden.Contains(c.UniqueName)
            Next
        Next
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Using frm As New frmOptions()
            frm.currentHub = hub4DScale
            If frm.ShowDialog(Me) <> DialogResult.OK Then Return
            hub4DScale = frm.currentHub
        End Using
        ApplySettings()
    End Sub

    ''' <summary>
    ''' Puts changed settings into effect: the user, the mode buttons (RMA only), the proxy, the
    ''' warehouses and filter lists of a changed login, then the list.
    ''' </summary>
    Private Sub ApplySettings()
        UsernameToolStripMenuItem.Text = AppSettings.Username
        UpdateSaveButton()
        ShowProxyState()
        Show4DScaleMenu()
        StartLogOffTimer()
        If AppSettingsRB.RMAOnly AndAlso CurrentStateRB.Mode <> RBMode.RMA Then SwitchMode(RBMode.RMA)
        If Not VendorCache.ContainsKey(AppSettings.WebServiceURLCached & "|" & AppSettings.Username) Then
            ReloadWarehouses()
            ReloadVendors()
        End If
        RefreshList()
    End Sub

    Private Sub ImportSetttingsFromFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportSetttingsFromFileToolStripMenuItem.Click
        Using dlg As New OpenFileDialog With {.Filter = "Settings file (*.xml)|*.xml|All files (*.*)|*.*"}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                Dim count = frmImportExportOptions.ImportFromFile(dlg.FileName)
                MessageBox.Show(String.Format("{0} settings imported.", count), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("Could not import the settings: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try
        End Using
        ApplySettings()
    End Sub

    Private Sub ExportSettingsFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportSettingsFileToolStripMenuItem.Click
        Using dlg As New SaveFileDialog With {.Filter = "Settings file (*.xml)|*.xml", .FileName = RegistryManager.ProductName & " settings.xml"}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            Dim withLogin = MessageBox.Show("Include the password and the saved logins?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            Try
                frmImportExportOptions.ExportToFile(dlg.FileName, withLogin)
                CurrentStatusLabel.Text = "Settings exported to " & dlg.FileName
            Catch ex As Exception
                MessageBox.Show("Could not export the settings: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Using
    End Sub

    ''' <summary>The product's folder, where its log is kept.</summary>
    Private Sub OpenSettingsFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSettingsFolderToolStripMenuItem.Click
        Directory.CreateDirectory(Log.LogFolder)
        OpenFile(Log.LogFolder)
    End Sub

    Private Sub OpenLogFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenLogFileToolStripMenuItem.Click
        Log.ToMain("Log file opened")
        OpenFile(Log.LogFilePath)
    End Sub

    Private Sub OpenFile(path As String)
        Try
            Process.Start(path)
        Catch ex As Exception
            MessageBox.Show("Could not open " & path, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub ChangeLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeLogToolStripMenuItem.Click
        OpenWebPage(UrlType.ChangeLog, Log.ProductVersion)
    End Sub

    Private Sub TurnOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnOnToolStripMenuItem.Click
        AppSettings.UseProxy = True
        ShowProxyState()
    End Sub

    Private Sub TurnOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TurnOffToolStripMenuItem.Click
        AppSettings.UseProxy = False
        ShowProxyState()
    End Sub

    ''' <summary>Ticks the proxy setting in effect; WebHelper builds the next service calls with it.</summary>
    Private Sub ShowProxyState()
        TurnOnToolStripMenuItem.Checked = AppSettings.UseProxy
        TurnOffToolStripMenuItem.Checked = Not AppSettings.UseProxy
    End Sub

#End Region

#Region "Labels and the 4D scale"

    ''' <summary>
    ''' Labels of the products of the ticked purchase orders (ordered quantity) or RMAs (returned
    ''' quantity), or one each with DefaultTo1, on the label printer of the options.
    ''' </summary>
    Private Sub btnPrintLabels_Click(sender As Object, e As EventArgs) Handles btnPrintLabels.Click, PrintLabelsToolStripMenuItem.Click
        Dim ids = CurrentGrid().Rows.Where(Function(r) r.IsVisible AndAlso CBool(If(r.Cells(SELECT_COL_NAME).Value, False))).Select(Function(r) CInt(Val(CStr(r.Cells("ID").Value)))).ToArray()
        If ids.Length = 0 Then
            MessageBox.Show("Please tick the orders to print labels for.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim labels As New List(Of ProductLabel)
        Try
            Using wait As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                If CurrentStateRB.Mode = RBMode.RMA Then
                    For Each r In service.RMA_GetRMAs(ids)
                        For Each i In If(r?.Items, {})
                            Dim original = r.OriginalItems?.FirstOrDefault(Function(o) o.ID = i.OriginalOrderItemID)
                            If original IsNot Nothing Then labels.Add(New ProductLabel(original.ProductID, original.ProductName, copies:=If(AppSettingsRB.DefaultTo1, 1, i.QtyReturned)))
                        Next
                    Next
                Else
                    For Each po In service.GetPurchaseOrderInfos(ids)
                        For Each i In If(po?.Items, {})
                            labels.Add(New ProductLabel(i.ProductID, i.ProductName, FirstBin(po, i.ProductID), po.FBASKUs?.GetByKey(i.ProductID, True), If(AppSettingsRB.DefaultTo1, 1, i.QtyOrdered)))
                        Next
                    Next
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
        UpdatePrintedSuccessfully(LabelPrinter.PrintLabels(labels))
    End Sub

    ''' <summary>The first bin of the product in the purchase order's warehouse, if it has one.</summary>
    Private Shared Function FirstBin(po As POServices.PurchaseOrderInfo, sku As String) As String
        Return frmScanPO.Lookup(po.WarehouseBins?.Keys, po.WarehouseBins?.Values, sku, Nothing)?.FirstOrDefault()?.BinName
    End Function

    ''' <summary>The 4D scale menu shows while a scale is activated in the options.</summary>
    Private Sub Show4DScaleMenu()
        For Each item As ToolStripItem In {FourDScaleToolStripMenuItem, TareStripMenuItem, CalibrateToolStripMenuItem, GetReadingsStripMenuItem, menuItemGoToAccount4DScale}
            item.Visible = hub4DScale IsNot Nothing
        Next
    End Sub

    ''' <summary>Runs a command of the 4D scale; a scale that can't be reached gets the client's answer.</summary>
    Private Async Function ScaleCommand(command As Func(Of Task), done As String) As Task
        Try
            Await command()
            CurrentStatusLabel.Text = done
        Catch ex As ScaleNotConnectedException
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function

    Private Async Sub TareStripMenuItem_Click(sender As Object, e As EventArgs) Handles TareStripMenuItem.Click
        Await ScaleCommand(Function() hub4DScale.TareAsync(), "4D scale tared.")
    End Sub

    Private Async Sub CalibrateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalibrateToolStripMenuItem.Click
        Await ScaleCommand(Function() hub4DScale.CalibrateAsync(), "4D scale calibrated.")
    End Sub

    ''' <summary>The reading shows after the menu's title, "4D Scale:".</summary>
    Private Async Sub GetReadingsStripMenuItem_Click(sender As Object, e As EventArgs) Handles GetReadingsStripMenuItem.Click
        Await ScaleCommand(Async Function()
                               Dim reading = Await hub4DScale.GetReadingsAsync()
                               FourDScaleToolStripMenuItem.Text = "4D Scale: " & reading.ToString()
                           End Function, "4D scale read.")
    End Sub

    Private Sub menuItemGoToAccount4DScale_Click(sender As Object, e As EventArgs) Handles menuItemGoToAccount4DScale.Click
        OpenFile(hub4DScale.AccountUrl)
    End Sub

#End Region

    ''' <summary>
    ''' Stops a load in progress, keeps the column widths and sorts of the grids, and on exit (not
    ''' on log out) closes the receiving windows through LogOut.
    ''' </summary>
    Private Sub frmMainGrid_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        isCancelling = True
        For Each t In {pingTimer, autoDownloadTimer, logoffTimer}
            t?.Dispose()
        Next
        For Each c As GridViewDataColumn In If(CurrentStateRB.Mode = RBMode.POReceived, grdReceived, grdMain).Columns
            AppSettingsRB.ColumnWidth("GridPO", c.UniqueName, c.Width) = c.Width
        Next
        For Each c As GridViewDataColumn In grdRMA.Columns
            AppSettingsRB.ColumnWidth("GridRMA", c.UniqueName, c.Width) = c.Width
        Next
        AppSettings.SortColumns = GetSorts(grdMain)
        AppSettings.SortColumnsReceived = GetSorts(grdReceived)
        AppSettings.SortColumnsShipped = GetSorts(grdRMA)
        If Not isLogOutOnly Then LogOut(True, False)
    End Sub

    Private Shared Function GetSorts(g As RadGridView) As List(Of SortColumnInfo)
        Return g.Columns.Where(Function(c) c.SortOrder <> RadSortOrder.None).Select(Function(c) New SortColumnInfo With {.Name = c.UniqueName, .Asc = c.SortOrder = RadSortOrder.Ascending}).ToList()
    End Function

End Class
