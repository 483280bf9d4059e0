' Builds the column layouts of the form's three order grids, and switches the form's controls
' between their idle and busy states. PrepareGrid rebuilds each grid in the same way: it clears
' the columns, appends a fixed column set, applies saved widths from GridSetting, re-adds certain
' columns if their keys are absent, makes every column visible and then hides the keys in a saved
' hidden list. The check-all handler flips the select column of whichever grid belongs to the
' clicked checkbox, using the shared shouldSkip flag to block re-entry. ToggleEnabled and
' btnCancel_Click cooperate during background work through ws, isCancelling and isSaving.
Imports System.ComponentModel
Imports AAA
Imports ShipBridge
Imports ShipBridge.BrickEx

Imports Telerik.WinControls.Primitives
Imports Telerik.WinControls.UI

Partial Public Class frmMainGrid
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One handler serves all three check-all checkboxes. The sender picks the grid and checkbox:
    ''' grdRMA for the shipped box, grdReceived for the received box, and grdMain with cbCheckAll
    ''' otherwise.
    ''' </summary>
    Private Sub CheckAllButton_Click(sender As Object, e As EventArgs) Handles cbCheckAllShipped.CheckedChanged, cbCheckAllReceived.CheckedChanged, cbCheckAll.CheckedChanged


        Dim currentGrid As Telerik.WinControls.UI.RadGridView = Me.grdMain
        Dim currentCheckbox = cbCheckAll

        If (sender Is cbCheckAllShipped) Then

            currentGrid = Me.grdRMA
            currentCheckbox = cbCheckAllShipped
        End If
        If (sender Is cbCheckAllReceived) Then

            currentGrid = Me.grdReceived
            currentCheckbox = cbCheckAllReceived
        End If
        ' A disabled grid means ToggleEnabled(False) has locked the form for background work, so
        ' the selection is left as it is.
        If Not (currentGrid.Enabled) Then
            Return
        End If
        ' Setting currentCheckbox.Checked below raises CheckedChanged again, which re-enters this
        ' handler. shouldSkip makes that nested call return at once; without it the nested call
        ' would flip every row a second time.
        If (Me.shouldSkip) Then
            Return
        End If
        Me.shouldSkip = True
        ' allAreChecked stays True only if every row's select cell converts to True. A Nothing
        ' cell converts to False. An empty grid leaves it True, so the checkbox ends unchecked.
        Dim allAreChecked As Boolean = True
        For Each tempGridViewRowInfo As GridViewRowInfo In currentGrid.Rows
            If (Not CBool(tempGridViewRowInfo.Cells(SELECT_COL_NAME).Value)) Then
                allAreChecked = False
                Exit For
            End If
        Next tempGridViewRowInfo
        ' Every row gets the opposite of allAreChecked. For example, with 3 rows of which 2 are
        ' checked, allAreChecked is False and all 3 rows become checked.
        For Each tempGridViewRowInfo As GridViewRowInfo In currentGrid.Rows
            tempGridViewRowInfo.Cells(SELECT_COL_NAME).Value = Not allAreChecked
        Next tempGridViewRowInfo
        currentGrid.Refresh()
        ' The checkbox ends up matching the rows' new state. Its tooltip names the action the next
        ' click will take.
        If (allAreChecked) Then
            currentCheckbox.Checked = False
            Me.toolTip.SetToolTip(currentCheckbox, "Check All")
        Else
            currentCheckbox.Checked = True
            Me.toolTip.SetToolTip(currentCheckbox, "Uncheck All")
        End If
        For Each tempGridViewRowInfo As GridViewRowInfo In currentGrid.Rows

            If (allAreChecked = CBool(tempGridViewRowInfo.Cells(SELECT_COL_NAME).Value)) Then
                Exit For
            End If
        Next tempGridViewRowInfo
        ' Re-enables the handler for the next real click by the user.
        Me.shouldSkip = False

    End Sub

    ''' <summary>
    ''' Passing False locks the mode selectors, all three grids, the check-all boxes and the refresh
    ''' button, and shows the cancel button and progress bar. Passing True reverses each of these
    ''' settings.
    ''' </summary>
    Private Sub ToggleEnabled(enabled As Boolean)

        If enabled Then
            ModePO.Enabled = enabled
            ModeRMA.Enabled = enabled
        Else
            ModePO.Enabled = enabled
            ModeRMA.Enabled = enabled
        End If
        ModePOReceived.Enabled = enabled
        grdMain.Enabled = enabled
        grdRMA.Enabled = enabled
        grdReceived.Enabled = enabled
        cbCheckAll.Enabled = enabled
        cbCheckAllReceived.Enabled = enabled
        cbCheckAllShipped.Enabled = enabled

        btnRefresh.Enabled = enabled
        btnCancel.Visible = Not enabled
        btnCancel.Enabled = Not enabled
        Me.StatusProgressBar.Visible = Not enabled
    End Sub

    ''' <summary>
    ''' Sets visibility only. Exactly one grid is visible, the one matching CurrentStateRB.Mode; for
    ''' a mode that matches none of the three, all grids are hidden.
    ''' ShouldUseScanShipOnlyForAnyReason hides the refresh button and status strip, and RMAOnly
    ''' hides the two PO mode selectors, while the RMA selector is always shown.
    ''' </summary>
    Private Sub UpdateSaveButton()

        Dim currentModePO As Boolean = CurrentStateRB.Mode = RBMode.PO
        Dim currentModePOReceived As Boolean = CurrentStateRB.Mode = RBMode.POReceived
        Dim currentModeRMA As Boolean = CurrentStateRB.Mode = RBMode.RMA

        Dim hideAllControlsButRMA As Boolean = ShipBridge.AppSettings.ShouldUseScanShipOnlyForAnyReason

        Me.btnRefresh.Visible = Not hideAllControlsButRMA
        Me.StatusStrip1.Visible = Not hideAllControlsButRMA


        Me.grdMain.Visible = currentModePO
        Me.grdReceived.Visible = currentModePOReceived
        Me.grdRMA.Visible = currentModeRMA
        Me.ModeRMA.Visible = True
        Me.ModePO.Visible = Not (AppSettingsRB.RMAOnly)
        Me.ModePOReceived.Visible = Not (AppSettingsRB.RMAOnly)


    End Sub


    ''' <summary>
    ''' Each call clears the columns of grdMain, grdReceived and grdRMA first, so it can be called
    ''' again to rebuild all three from the saved settings.
    ''' </summary>
    Private Sub PrepareGrid()
        PrepareGridPO(GridType.PO)

        PrepareGridPO(GridType.POReceived)
        PrepareGridRMA()

    End Sub

    ''' <summary>
    ''' Does a linear search of the Keys array for id and returns the entry at the same index in
    ''' Values, so the two arrays are read as parallel. For example, with Keys {3, 7}, Values {"A",
    ''' "B"} and id 7, the match is at i = 1 and the result is "B". It returns an empty string when
    ''' the codes are Nothing, when no key matches, or when any exception is caught.
    ''' </summary>
    Public Shared Function GetReason(n As POServices.RMAData, id As Integer) As String
        Try
            If Not n.ReturnReasonCodes Is Nothing Then

                For i As Integer = 0 To n.ReturnReasonCodes.Keys.Length - 1 Step 1

                    If n.ReturnReasonCodes.Keys(i) = id Then
                        Return n.ReturnReasonCodes.Values(i)
                    End If
                Next
            End If
        Catch

        End Try
        Return String.Empty
    End Function

    Private Sub PrepareGridRMA()
        ' Clearing first keeps a repeated call from appending duplicate column keys.
        grdRMA.Columns.Clear()

        Dim column As GridViewDataColumn = Nothing

        ' The saved widths are applied after InitializeColumnsRMA, because AdjustColumnWidth can
        ' only resize a column that already exists.
        Dim savedSettings As List(Of GridSetting) = GridSetting.LoadSettingsShipped()
        Dim rmaGridType As GridType = GridType.RMA
        InitializeColumnsRMA(rmaGridType)
        If Not savedSettings Is Nothing Then
            For Each t As GridSetting In savedSettings
                ' Each known key resizes the column of the same key. Any other key only writes a
                ' blank console line, so its width is dropped.
                Select Case t.ColumnKey
                    Case SELECT_COL_NAME
                        AdjustColumnWidth(grdRMA, t.Width, SELECT_COL_NAME)
                    Case "ID"
                        AdjustColumnWidth(grdRMA, t.Width, "ID")
                    Case "Status"
                        AdjustColumnWidth(grdRMA, t.Width, "Status")
                    Case "Notes"
                        AdjustColumnWidth(grdRMA, t.Width, "Notes")
                    Case "Problem"
                        AdjustColumnWidth(grdRMA, t.Width, "Problem")
                    Case "Resolution"
                        AdjustColumnWidth(grdRMA, t.Width, "Resolution")
                    Case "ReturnReason"
                        AdjustColumnWidth(grdRMA, t.Width, "ReturnReason")
                    Case "SKUs"
                        AdjustColumnWidth(grdRMA, t.Width, "SKUs")
                    Case "CreatedOn"
                        AdjustColumnWidth(grdRMA, t.Width, "CreatedOn")
                    Case "LastUpdated"
                        AdjustColumnWidth(grdRMA, t.Width, "LastUpdated")
                    Case "Units"
                        AdjustColumnWidth(grdRMA, t.Width, "Units")
                    Case "Products"
                        AdjustColumnWidth(grdRMA, t.Width, "Products")
                    Case "ProductNames"
                        AdjustColumnWidth(grdRMA, t.Width, "ProductNames")
                    Case "SourceOrderID"
                        AdjustColumnWidth(grdRMA, t.Width, "SourceOrderID")
                    Case "OrderID"
                        AdjustColumnWidth(grdRMA, t.Width, "OrderID")
                    Case "CustomerName"
                        AdjustColumnWidth(grdRMA, t.Width, "CustomerName")

                    Case Else
                        Console.WriteLine()
                End Select

            Next
        End If

        ' These blocks append a column only when its key is absent after the initial column set
        ' and the width pass.
        If (Not Me.grdRMA.Columns.Contains("Products")) Then
            column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Number, 75, "Products", "Products")
            column.TextAlignment = ContentAlignment.MiddleCenter

            If Me.grdRMA.Columns.Contains("Units") Then
                ' Giving Products the current index of Units places it just before Units, and
                ' Units shifts one position to the right.
                column.Index = Me.grdRMA.Columns.IndexOf(Me.grdRMA.Columns("Units"))
            End If
        End If

        If (Not Me.grdRMA.Columns.Contains("SKUs")) Then
            column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "SKUs", "SKUs")
        End If

        If (Not Me.grdRMA.Columns.Contains("ProductNames")) Then
            column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Product Names", "ProductNames")
        End If

        If (Not Me.grdRMA.Columns.Contains("CustomerName")) Then
            column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Customer Name", "CustomerName")
        End If

        ' Every column is made visible first. The loop below then hides the keys saved under
        ' "GridRMA" and skips any key the grid lacks.
        For Each tempColumn As GridViewDataColumn In Me.grdRMA.Columns

            tempColumn.IsVisible = True
        Next tempColumn

        Dim hiddenColumns As List(Of String) = GridSetting.LoadHiddenByKey("GridRMA")
        For Each tempKey As String In hiddenColumns
            If (Me.grdRMA.Columns.Contains(tempKey)) Then
                Me.grdRMA.Columns(tempKey).IsVisible = False
            End If
        Next tempKey
    End Sub

    ''' <summary>
    ''' Appends the RMA columns in their display order. The returned column is adjusted each time,
    ''' so only the column appended just before an adjustment is affected by it.
    ''' </summary>
    Private Sub InitializeColumnsRMA(rmaGridType As GridType)
        ' The select column can't be hidden, resized or sorted, so the check-all handler and the
        ' row checkboxes always have it to work with.
        Dim column As Telerik.WinControls.UI.GridViewDataColumn = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Flag, 50, "", SELECT_COL_NAME)
        column.AllowHide = False
        column.AllowResize = False
        column.AllowSort = False

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 50, "RMA #", "ID")
        column.TextAlignment = ContentAlignment.MiddleRight

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 100, "Status", "Status")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.DateTime, 150, "Created On", "CreatedOn")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.DateTime, 150, "Last Updated", "LastUpdated")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Number, 75, "Products", "Products")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Number, 75, "Units", "Units")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Return Reason", "ReturnReason")

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 150, "Resolution", "Resolution")

        'Problem, Notes
        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Problem Description", "Problem")

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 300, "Notes", "Notes")


        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "SKUs", "SKUs")

        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Product Names", "ProductNames")


        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Source Order #", "SourceOrderID")
        column.TextAlignment = ContentAlignment.MiddleCenter


        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, "Order #", "OrderID")
        column.TextAlignment = ContentAlignment.MiddleCenter


        column = AppendNewColumn(rmaGridType, ShipBridge.ColumnType.Text, 200, " Customer Name", "CustomerName")

    End Sub
    ''' <summary>
    ''' Serves both PO grids. GridType.POReceived targets grdReceived, and any other value targets
    ''' grdMain. Both grids read LoadSettingsUnshipped and the "GridPO" hidden list, so they share
    ''' saved widths and hidden columns.
    ''' </summary>
    Private Sub PrepareGridPO(grid As GridType)

        Dim current As RadGridView = grdMain
        If grid = GridType.POReceived Then
            current = grdReceived
        End If
        current.Columns.Clear()


        Dim column As Telerik.WinControls.UI.GridViewDataColumn = Nothing
        Dim savedSettings As List(Of GridSetting) = GridSetting.LoadSettingsUnshipped()
        InitializeColumnsPO(grid)

        If Not savedSettings Is Nothing Then
            For Each t As GridSetting In savedSettings

                ' There is no Case Else, so saved keys that aren't listed here are ignored.
                Select Case t.ColumnKey
                    Case SELECT_COL_NAME
                        AdjustColumnWidth(current, t.Width, SELECT_COL_NAME)
                    Case "ID"
                        AdjustColumnWidth(current, t.Width, "ID")
                    Case "Type"
                        AdjustColumnWidth(current, t.Width, "Type")
                    Case "Description"
                        AdjustColumnWidth(current, t.Width, "Description")
                    Case "CreatedOn"
                        AdjustColumnWidth(current, t.Width, "CreatedOn")

                    Case "Units"
                        AdjustColumnWidth(current, t.Width, "Units")
                    Case "Products"
                        AdjustColumnWidth(current, t.Width, "Products")

                    Case "GrandTotal"
                        AdjustColumnWidth(current, t.Width, "GrandTotal")

                    Case "Balance"
                        AdjustColumnWidth(current, t.Width, "Balance")

                    Case "OrderedOn"
                        AdjustColumnWidth(current, t.Width, "OrderedOn")

                    Case "Status"
                        AdjustColumnWidth(current, t.Width, "Status")
                    Case "Priority"
                        AdjustColumnWidth(current, t.Width, "Priority")
                    Case "Approved"
                        AdjustColumnWidth(current, t.Width, "Approved")
                    Case "Ship"
                        AdjustColumnWidth(current, t.Width, "Ship")
                    Case "Receive"
                        AdjustColumnWidth(current, t.Width, "Receive")
                    Case "Payment"
                        AdjustColumnWidth(current, t.Width, "Payment")
                    Case "Vendor"
                        AdjustColumnWidth(current, t.Width, "Vendor")
                    Case "VendorInvoice"
                        AdjustColumnWidth(current, t.Width, "VendorInvoice")

                End Select
            Next
        End If

        ' This fallback gives Products width 75, while InitializeColumnsPO gives it 85.
        If (Not current.Columns.Contains("Products")) Then
            column = AppendNewColumn(grid, ShipBridge.ColumnType.Number, 75, "Products", "Products")
            column.TextAlignment = ContentAlignment.MiddleCenter

            If current.Columns.Contains("Units") Then
                ' Moves Products to the index of Units, as in PrepareGridRMA.
                column.Index = current.Columns.IndexOf(current.Columns("Units"))
            End If
        End If

        If (Not current.Columns.Contains("VendorInvoice")) Then

            column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 200, "Vendor Invoice #", "VendorInvoice")
            column.TextAlignment = ContentAlignment.MiddleCenter
        End If


        ' Visibility is reset and the hidden list applied in the same way as for the RMA grid, but
        ' under the "GridPO" key.
        For Each tempColumn As GridViewDataColumn In current.Columns

            tempColumn.IsVisible = True
        Next tempColumn

        Dim hiddenColumns As List(Of String) = GridSetting.LoadHiddenByKey("GridPO")
        For Each tempKey As String In hiddenColumns
            If (current.Columns.Contains(tempKey)) Then
                current.Columns(tempKey).IsVisible = False
            End If
        Next tempKey
    End Sub
    ''' <summary>
    ''' Skips the resize when the lookup by key gives Nothing, so a saved width for a column key the
    ''' grid lacks does nothing.
    ''' </summary>
    Private Shared Sub AdjustColumnWidth(grd As RadGridView, width As Integer, columnName As String)

        Dim column As Telerik.WinControls.UI.GridViewDataColumn = grd.Columns(columnName)
        If Not column Is Nothing Then
            column.Width = width
        End If
    End Sub
    ''' <summary>
    ''' Lays out the PO columns for the grid chosen by the GridType argument. The select column
    ''' comes first with the same locks as in the RMA layout.
    ''' </summary>
    Private Sub InitializeColumnsPO(grid As GridType)

        Dim column As Telerik.WinControls.UI.GridViewDataColumn = AppendNewColumn(grid, ShipBridge.ColumnType.Flag, 50, "", SELECT_COL_NAME)
        column.AllowHide = False
        column.AllowResize = False
        column.AllowSort = False

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 50, "PO #", "ID")
        column.TextAlignment = ContentAlignment.MiddleRight

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "PO Type", "Type")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 200, "Description", "Description")

        column = AppendNewColumn(grid, ShipBridge.ColumnType.DateTime, 150, "Created On", "CreatedOn")
        column.TextAlignment = ContentAlignment.MiddleCenter


        column = AppendNewColumn(grid, ShipBridge.ColumnType.Number, 85, "Products", "Products")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Number, 75, "Units", "Units")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Currency, 100, "Grand Total", "GrandTotal")
        column = AppendNewColumn(grid, ShipBridge.ColumnType.Currency, 100, "Balance", "Balance")

        column = AppendNewColumn(grid, ShipBridge.ColumnType.DateTime, 150, "Ordered On", "OrderedOn")
        column.TextAlignment = ContentAlignment.MiddleCenter

        ' column still refers to the Ordered On column here, so only that column becomes
        ' read-only.
        column.ReadOnly = True

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "Status", "Status")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "Priority", "Priority")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "Approved", "Approved")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "Ship", "Ship")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "Receive", "Receive")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 100, "Payment", "Payment")
        column.TextAlignment = ContentAlignment.MiddleCenter


        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 200, "Vendor", "Vendor")
        column.TextAlignment = ContentAlignment.MiddleCenter

        column = AppendNewColumn(grid, ShipBridge.ColumnType.Text, 200, "Vendor Invoice #", "VendorInvoice")
        column.TextAlignment = ContentAlignment.MiddleCenter


    End Sub

    ''' <summary>
    ''' isCancelling is set even while a save is running, so work in progress can see the request.
    ''' The async call is cancelled and the button hidden only when no save is in progress, and any
    ''' exception from CancelAsync is swallowed.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.isCancelling = True
        If (Not Me.isSaving) Then
            Me.btnCancel.Visible = False
            Try
                If (Not Me.ws Is Nothing) Then
                    Me.ws.CancelAsync(Nothing)
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reloads the lists through RefreshList.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        RefreshList()
    End Sub

End Class
