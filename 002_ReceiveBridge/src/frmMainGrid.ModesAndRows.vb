Imports ShipBridge
Imports Telerik.WinControls.UI

''' <summary>
''' The members of the main grid that the other parts call: modes, the lists behind the filters,
''' the search options and the rows of each grid.
''' </summary>
Partial Public Class frmMainGrid
    Inherits System.Windows.Forms.Form

    Private Sub frmMainGrid_Load(sender As Object, e As EventArgs) Handles Me.Load
        UsernameToolStripMenuItem.Text = AppSettings.Username
        PrepareGrid()
        If Not overrideRefresh AndAlso Not AppSettings.DownloadOnDemand Then
            RefreshList()
        End If
    End Sub

    Private Sub ModePO_Click(sender As Object, e As EventArgs) Handles ModePO.Click
        SwitchMode(RBMode.PO)
    End Sub

    Private Sub ModePOReceived_Click(sender As Object, e As EventArgs) Handles ModePOReceived.Click
        SwitchMode(RBMode.POReceived)
    End Sub

    Private Sub ModeRMA_Click(sender As Object, e As EventArgs) Handles ModeRMA.Click
        SwitchMode(RBMode.RMA)
    End Sub

    ''' <summary>The status bar's counts of each mode's list, shown again with that mode.</summary>
    Private ReadOnly countsOfMode As New Dictionary(Of RBMode, String())

    ''' <summary>
    ''' Shows the grid, filters and scan button of a mode, and lists the mode's records on the first
    ''' visit that asks for it (isFirstTimePO, isFirstTimePOReceived, isFirstTimeRMA).
    ''' </summary>
    Private Sub SwitchMode(mode As RBMode)
        ' The status bar shows the counts of the mode shown: the mode before keeps its own.
        countsOfMode(CurrentStateRB.Mode) = {CurrentStatusLabel.Text, TotalNumberOfOrders.Text}
        Dim counts As String() = Nothing
        If Not countsOfMode.TryGetValue(mode, counts) Then counts = {"", ""}
        CurrentStatusLabel.Text = counts(0)
        TotalNumberOfOrders.Text = counts(1)
        CurrentStateRB.Mode = mode
        UpdateSaveButton()
        UpdateFilterLabel()

        Dim isPO As Boolean = mode <> RBMode.RMA
        For Each p As Panel In {pnlFilterVendor, pnlFilterBuyer, pnlFitlerCompany, pnlPONum, pnlVendorNo, pnlFilterDate, pnlFilterProductNameKeywords, pnlFilterPOType}
            p.Visible = isPO
        Next
        For Each p As Panel In {pnlFilterOrderID, pnlFilterOrderSourceOrderID, pnlFilterCustomerName}
            p.Visible = Not isPO
        Next
        btnOpenScanReceive.Text = If(isPO, "Scan Purchase Order", "Scan RMA")

        Dim active As ToolStripItem = If(mode = RBMode.PO, ModePO, If(mode = RBMode.POReceived, ModePOReceived, ModeRMA))
        For Each b As ToolStripItem In {ModePO, ModePOReceived, ModeRMA}
            b.Font = New Font(b.Font, If(b Is active, FontStyle.Bold, FontStyle.Regular))
        Next

        Dim firstVisit As Boolean
        Select Case mode
            Case RBMode.PO
                firstVisit = isFirstTimePO
                isFirstTimePO = False
            Case RBMode.POReceived
                firstVisit = isFirstTimePOReceived
                isFirstTimePOReceived = False
            Case RBMode.RMA
                firstVisit = isFirstTimeRMA
                isFirstTimeRMA = False
        End Select
        If firstVisit AndAlso Not beingLoaded AndAlso Not AppSettings.DownloadOnDemand Then
            RefreshList()
        End If
    End Sub

    ''' <summary>Counts a printed label when printed is True, and shows the count so far.</summary>
    Friend Sub UpdatePrintedSuccessfully(printed As Boolean)
        If printed Then PrintedSuccessfully += 1
        PrintedSoFar.Text = String.Format("Printed: {0}", PrintedSuccessfully)
        PrintedSoFar.Visible = PrintedSuccessfully > 0
    End Sub

    ''' <summary>The warehouse of the location chosen in the options, or -1 when there is none.</summary>
    Friend Shared Function GetCurrentWarehouseID() As Integer
        If AppSettings.LocationID <= 0 Then Return -1
        Dim location = AppSettingsRB.GetLocations()?.FirstOrDefault(Function(l) l.Id = AppSettings.LocationID)
        Return If(location Is Nothing, -1, location.WarehouseID)
    End Function

    Private Sub ReloadWarehouses()
        Try
            CurrentWarehouses.Clear()
            Using service = WebHelper.GetPurchaseOrderService()
                For Each w In service.ListWarehouses()
                    CurrentWarehouses(w.ID) = w
                Next
            End Using
        Catch ex As Exception
            Log.ToMain("ReloadWarehouses: {0}", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the vendor, buyer and company filters. The first entry of each, "All", sets no filter.
    ''' The vendors of a login are kept in VendorCache.
    ''' </summary>
    Private Sub ReloadVendors()
        Dim key As String = AppSettings.WebServiceURLCached & "|" & AppSettings.Username
        Try
            If Not VendorCache.ContainsKey(key) Then
                If ws Is Nothing Then ws = WebHelper.GetWebService()
                Dim vendors = ws.ListAllPOVendors()
                vendors.Sort(AddressOf SortPOs)
                Dim map As New Dictionary(Of Integer, String)
                For Each v In vendors
                    map(v.ID) = v.DisplayName
                Next
                VendorCache(key) = map
            End If
            FillFilter(cmbFilterVendor, 0, VendorCache(key).Select(Function(v) New ComboBoxItem(v.Key, v.Value)))
        Catch ex As Exception
            Log.ToMain("ReloadVendors: {0}", ex.Message)
        End Try

        Try
            Dim lists As POServices.GetCompanyBuyerVendorBasicListsResult
            Using service = WebHelper.GetPurchaseOrderService()
                lists = service.GetCompanyBuyerVendorBasicLists()
            End Using
            FillFilter(cmbBuyer, 0, If(lists.Buyers, {}).Select(Function(b) New ComboBoxItem(b.BuyerID, b.BuyerName)))
            FillFilter(cmbFilterCompany, 0, If(lists.CompanyList, {}).Select(Function(c) New ComboBoxItem(c.CompanyID, c.CompanyName)))
        Catch ex As Exception
            Log.ToMain("ReloadVendors (buyers, companies): {0}", ex.Message)
        End Try
    End Sub

    ''' <summary>The PO type filter: "All" (-1) and each POTypeType.</summary>
    Private Sub LoadPOTypeCombo()
        FillFilter(cmbFilterPOType, -1, [Enum].GetValues(GetType(POServices.POTypeType)).Cast(Of POServices.POTypeType).Select(Function(t) New ComboBoxItem(CInt(t), t.ToString())))
    End Sub

    ''' <summary>A filter list: "All" (the given ID, no filter) first and chosen, then the items.</summary>
    Private Shared Sub FillFilter(combo As ComboBox, allID As Integer, items As IEnumerable(Of ComboBoxItem))
        combo.Items.Clear()
        combo.Items.Add(New ComboBoxItem(allID, "All"))
        combo.Items.AddRange(items.ToArray())
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The search of a purchase order mode before the filters of the window are added: open orders
    ''' (not fully received) or received ones. -1 sets no filter on a status.
    ''' </summary>
    Private Function GetPOSearchOptions(mode As RBMode) As POServices.PurchaseOrderSearchOptions
        Dim options As New POServices.PurchaseOrderSearchOptions With {
            .POStatus = -1, .POStatusNull = -1, .Priority = -1, .PaymentStatus = -1, .ShippingStatus = -1,
            .Approved = -1, .POtype = -1,
            .Received = If(mode = RBMode.POReceived, 1, 0)}
        If mode = RBMode.PO AndAlso AppSettingsRB.OnlyOrderedPOs Then
            options.POStatus = POServices.PurchaseStatus.Ordered
        End If
        If cmbFilterVendor.SelectedIndex > 0 Then
            options.VendorName = DirectCast(cmbFilterVendor.SelectedItem, ComboBoxItem).Text
        End If
        If AppSettingsRB.ShowPOsForCurrentWarehouseOnly Then
            Dim warehouseID As Integer = GetCurrentWarehouseID()
            If warehouseID >= 0 Then
                options.FilterByWarehouse = True
                options.WarehouseID = warehouseID
            End If
        End If
        Return options
    End Function

    ''' <summary>Adds a column of the given kind to the grid of that type.</summary>
    Private Function AppendNewColumn(grid As GridType, type As ColumnType, width As Integer, header As String, key As String) As GridViewDataColumn
        Dim column As GridViewDataColumn
        Select Case type
            Case ColumnType.Flag
                column = New GridViewCheckBoxColumn(key)
            Case ColumnType.Number
                column = New GridViewDataColumn(key) With {.DataType = GetType(Integer), .ReadOnly = True}
            Case ColumnType.Currency
                column = New GridViewDataColumn(key) With {.DataType = GetType(Decimal), .FormatString = "C2", .ReadOnly = True}
            Case ColumnType.DateTime
                column = New GridViewDataColumn(key) With {.DataType = GetType(DateTime), .FormatString = "g", .ReadOnly = True}
            Case Else
                column = New GridViewDataColumn(key) With {.DataType = GetType(String), .ReadOnly = True}
        End Select
        column.HeaderText = header
        column.Width = width
        GetGrid(grid).Columns.Add(column)
        Return column
    End Function

    Private Function GetGrid(grid As GridType) As RadGridView
        Select Case grid
            Case GridType.POReceived
                Return grdReceived
            Case GridType.RMA
                Return grdRMA
        End Select
        Return grdMain
    End Function

    ''' <summary>Adds a row, taking each column's value by its key; given a row, sets its values instead, keeping its tick.</summary>
    Private Shared Sub AddRow(g As RadGridView, values As Dictionary(Of String, Object), Optional row As GridViewRowInfo = Nothing)
        If row IsNot Nothing Then
            For Each c As GridViewDataColumn In g.Columns
                If c.UniqueName <> SELECT_COL_NAME Then row.Cells(c.UniqueName).Value = If(values.ContainsKey(c.UniqueName), values(c.UniqueName), Nothing)
            Next
            Return
        End If
        Dim cells As New List(Of Object)
        For Each c As GridViewDataColumn In g.Columns
            Dim value As Object = Nothing
            values.TryGetValue(c.UniqueName, value)
            cells.Add(value)
        Next
        g.Rows.Add(cells.ToArray())
    End Sub

    ''' <summary>An unset date (Date.MinValue) shows as an empty cell.</summary>
    Private Shared Function DateOrNothing(d As Date) As Object
        Return If(d = Date.MinValue, Nothing, CType(d, Object))
    End Function

    ''' <summary>A purchase order as a row of the grid of the current purchase order mode.</summary>
    Private Sub AddPO(po As POServices.PurchaseOrderInfo, Optional row As GridViewRowInfo = Nothing)
        Dim p = po.Purchase
        AddRow(If(CurrentStateRB.Mode = RBMode.POReceived, grdReceived, grdMain), New Dictionary(Of String, Object) From {
            {SELECT_COL_NAME, False},
            {"ID", p.ID.ToString()},
            {"Type", p.POType.ToString()},
            {"Description", p.PurchaseTitle},
            {"CreatedOn", DateOrNothing(p.CreatedOn)},
            {"Products", po.NumberOfProducts},
            {"Units", po.NumberOfUnits},
            {"GrandTotal", p.GrandTotal},
            {"Balance", p.TotalBalance},
            {"OrderedOn", DateOrNothing(p.DateOrdered)},
            {"Status", p.Status.ToString()},
            {"Priority", p.Priority.ToString()},
            {"Approved", If(p.Approved, "Yes", "No")},
            {"Ship", p.ShippingStatus.ToString()},
            {"Receive", p.ReceivingStatus.ToString()},
            {"Payment", p.PaymentStatus.ToString()},
            {"Vendor", po.VendorName},
            {"VendorInvoice", p.VendorInvoiceNumber}}, row)
    End Sub

    ''' <summary>An RMA as a row of the RMA grid; its products come from the original order items.</summary>
    Private Sub AddRMA(r As POServices.RMAData, Optional row As GridViewRowInfo = Nothing)
        Dim items = If(r.Items, {})
        Dim originals = If(r.OriginalItems, {})
        Dim products = items.Select(Function(i) originals.FirstOrDefault(Function(o) o.ID = i.OriginalOrderItemID)).Where(Function(o) o IsNot Nothing).ToList()
        AddRow(grdRMA, New Dictionary(Of String, Object) From {
            {SELECT_COL_NAME, False},
            {"ID", r.RMA.ID.ToString()},
            {"Status", r.RMA.StatusCode.ToString()},
            {"CreatedOn", DateOrNothing(r.RMA.CreatedOn)},
            {"LastUpdated", DateOrNothing(r.RMA.LastUpdatedOn)},
            {"Products", items.Length},
            {"Units", items.Sum(Function(i) i.QtyReturned)},
            {"ReturnReason", String.Join(", ", items.Select(Function(i) GetReason(r, i.ReturnReason)).Where(Function(s) s <> "").Distinct())},
            {"Resolution", String.Join(", ", items.Select(Function(i) i.ReturnResolution.ToString()).Distinct())},
            {"Problem", String.Join("; ", items.Select(Function(i) i.ProblemDescription).Where(Function(s) Not String.IsNullOrEmpty(s)))},
            {"Notes", String.Join("; ", If(r.Notes, {}).Select(Function(n) n.Note))},
            {"SKUs", String.Join(", ", products.Select(Function(o) o.ProductID).Distinct())},
            {"ProductNames", String.Join(", ", products.Select(Function(o) o.ProductName).Distinct())},
            {"SourceOrderID", String.Join(", ", If(r.OriginalOrderSourceOrderIDs, {}))},
            {"OrderID", String.Join(", ", If(r.OriginalOrderIDs, {}))},
            {"CustomerName", r.CustomerName}}, row)
    End Sub

    ''' <summary>
    ''' Shows the loaded rows that pass the filters kept on this side (the RMA customer name, which
    ''' the search does not send), and the count shown.
    ''' </summary>
    Private Sub RefreshFilteredRows()
        Dim g As RadGridView = GetGrid(CType(CurrentStateRB.Mode, GridType))
        Dim customer As String = tbFilterCustomerName.Text.Trim()
        Dim shown As Integer = 0
        For Each row As GridViewRowInfo In g.Rows
            Dim visible As Boolean = True
            If g Is grdRMA AndAlso customer <> "" Then
                visible = CStr(If(row.Cells("CustomerName").Value, "")).IndexOf(customer, StringComparison.OrdinalIgnoreCase) >= 0
            End If
            row.IsVisible = visible
            If visible Then shown += 1
        Next
        TotalNumberOfOrders.Text = String.Format("Showing {0} of {1}", shown, g.Rows.Count)
    End Sub

End Class
