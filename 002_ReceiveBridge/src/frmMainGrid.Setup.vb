' Sets up the main receiving form and reacts to clicks and edits in its three order grids. The
' constructor loads registry settings and lays out the controls. It then switches to the starting
' mode (RMA or PO), resets date filters that are not enabled, and reloads warehouses, vendors and
' PO types; only after that is `ready` set. The grid handlers keep each grid's check-all box in
' step with the per-row select column, using the shared `shouldSkip` flag so those updates don't
' nest. Clicking a PO # or RMA # cell opens that record's web page. The real-time client is built
' lazily from app settings the first time it is read.
Imports ShipBridge.ExtensibilityCSharp
Imports ReceiveBridge.POServices
Imports ShipBridge

Partial Class frmMainGrid
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Private Properties"

    ''' <summary>
    ''' Captured when the form instance is created, so it holds the context of the thread that runs
    ''' the constructor.
    ''' </summary>
    Private _syncContext As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current
    ''' <summary>
    ''' Copied from the constructor's terminateAfterClosing argument.
    ''' </summary>
    Private terminateAfterClosingForm As Boolean = False

    Dim disableLoading As Boolean = False
    Private sortAlpha As Boolean = True
    Private formLoaded As Boolean = False

    Public OrderCount As Integer = 0
    Public TotalOrderCount As Integer = 0
    Public OrderCountRMA As Integer = 0
    Public TotalOrderCountRMA As Integer = 0
    Public OrderCountPOReceived As Integer = 0
    Public TotalOrderCountPOReceived As Integer = 0
    Public OrderCountAttention As Integer = 0
    Public TotalOrderCountAttention As Integer = 0


    Public Options As ShipBridge.SCOrdersWebService.ClientOptions = New ShipBridge.SCOrdersWebService.ClientOptions()
    Friend isCancellingOne As Boolean = False
    Friend isCancelling As Boolean = False
    Private _isWorking As Boolean = False
    Private overrideRefresh As Boolean = False
    Private isSmartDataWorking As Boolean = False
    Private standaloneAdd As Boolean = False
    Private isOKToClearState As Boolean = False
    ''' <summary>
    ''' Guards the check-all updates in the grid handlers: it is set while a check-all box's Checked
    ''' state and tooltip are being changed, and any handler that finds it already set leaves the
    ''' box alone.
    ''' </summary>
    Private shouldSkip As Boolean = False
    Private isSaving As Boolean = False
    Private ready As Boolean = False
    Private linkBlueBrush As SolidBrush = New SolidBrush(Color.FromArgb(51, 153, 255))

    ''' <summary>
    ''' Built on first read and cached in _rtcClient, so later reads return the same instance. An
    ''' empty TeamName setting is replaced by a team name derived from the web service URL.
    ''' </summary>
    Friend ReadOnly Property RTCClient As EvnoLia.RealTimeConnect.Client.WinForms.IRealTimeConnectClient
        Get
            Try
                If (_rtcClient Is Nothing) Then

                    Dim teamName = ShipBridge.AppSettings.TeamName
                    If (String.IsNullOrEmpty(teamName)) Then
                        teamName = WebServices.WebHelper.GetTeamNameFromWebServiceURL(ShipBridge.AppSettings.WebServiceURL)
                    End If
                    Dim warehouseID = GetCurrentWarehouseID()
                    ' Non-positive IDs collapse to 0, so this nullable is never Nothing here:
                    ' LocationID 7 gives 7, while 0 or -1 gives 0.
                    Dim locationID As Integer? = If(ShipBridge.AppSettings.LocationID > 0, ShipBridge.AppSettings.LocationID, 0)
                    ' The null-conditional chain yields Nothing when the location list is missing
                    ' or no entry matches the configured ID.
                    Dim locationName = (ReceiveBridge.AppSettingsRB.GetLocations()?.FirstOrDefault(Function(l) l.Id = ShipBridge.AppSettings.LocationID))?.LocationName
                    Dim stationID As Integer? = If(ShipBridge.AppSettings.StationID > 0, ShipBridge.AppSettings.StationID, 0)
                    ' Stations are looked up within the chosen location, so a station ID that
                    ' belongs to another location gives a Nothing name.
                    Dim stationName = ReceiveBridge.AppSettingsRB.GetStationsForLocation(locationID)?.FirstOrDefault(Function(s) s.Id = ShipBridge.AppSettings.StationID)?.StationName

                    _rtcClient = New EvnoLia.RealTimeConnect.Client.WinForms.RealTimeConnectClient(EvnoLia.RealTimeSupport.Enums.InstallationProduct.Receivebridge, Log.ProductVersion,
                                                                                             teamName, ShipBridge.AppSettings.WebServiceURL, ShipBridge.AppSettings.Username, ShipBridge.AppSettings.Password,
                                                                                             pnlMain, MenuStrip1, warehouseID, locationID, locationName, stationID, stationName)
                End If
            Catch ex As Exception
                Log.ToMain($"RTC: Error creating RTC client: {ex}")
                ' The fallback client is given only the product and version. Because _rtcClient is
                ' then set, later reads return it and never retry the full construction.
                _rtcClient = New EvnoLia.RealTimeConnect.Client.WinForms.RealTimeConnectClient(EvnoLia.RealTimeSupport.Enums.InstallationProduct.Receivebridge, Log.ProductVersion)
            End Try
            Return _rtcClient
        End Get
    End Property

    Friend ReadOnly Property Grid As Telerik.WinControls.UI.RadGridView
        Get
            Return grdMain
        End Get
    End Property

    ''' <summary>
    ''' Empty or Nothing input, or text that Convert.ToDateTime cannot parse, all give today's date
    ''' instead of an error.
    ''' </summary>
    Private Function GetDate(v As String) As Date
        Try
            If Not String.IsNullOrEmpty(v) Then
                Return Convert.ToDateTime(v)
            End If
        Catch ex As Exception

        End Try
        Return Date.Today
    End Function

#End Region

#Region "Warehouses"

    ''' <summary>
    ''' A missing ID makes TryGetValue leave warehouse at its default value, which is returned to
    ''' the caller.
    ''' </summary>
    Public Shared Function GetWarehousebyId(ByVal warehouseId As Integer) As ReceiveBridge.POServices.Warehouse
        Dim warehouse As ReceiveBridge.POServices.Warehouse
        CurrentWarehouses.TryGetValue(warehouseId, warehouse)
        Return warehouse
    End Function

#End Region

#Region " Constructors "
    Public Sub New(ByVal frm As frmEntryPoint, ByVal terminateAfterClosing As Boolean)

        ' The product name and source must be set before LoadSettings, and before the registry
        ' reads later in this constructor.
        ShipBridge.RegistryManager.ProductName = "Receivebridge"
        ShipBridge.RegistryManager.Source = SettingsSource.Registry
        ShipBridge.RegistryManager.LoadSettings()

        isLogOutOnly = False

        OrderCount = 0
        TotalOrderCount = 0
        OrderCountRMA = 0
        TotalOrderCountRMA = 0

        OrderCountAttention = 0
        TotalOrderCountAttention = 0

        ' Both flags stay set through InitializeComponent and the first SwitchMode, and are
        ' cleared straight after.
        skipSetRowData = True
        beingLoaded = True

        InitializeComponent()

        ' All three check-all boxes share one position; the grids they belong to are swapped by
        ' mode.
        Dim pt As New Point(18, 28)

        cbCheckAll.Location = pt
        cbCheckAllReceived.Location = pt
        cbCheckAllShipped.Location = pt

        grdMain.Dock = DockStyle.Fill

        Panel3.Dock = DockStyle.Fill

        Me.ClientSize = New Size(900, 700)

        formLoaded = True

        Instance = Me
        Log.GetMacAddresses()

        ' In RMA-only mode the form starts in RMA mode with the PO first-time flag still set;
        ' otherwise it starts in PO mode.
        If (AppSettingsRB.RMAOnly) Then
            ''reverse order to make it to call UpdateItems at the end 
            isFirstTimeRMA = False
            isFirstTimePO = True
            SwitchMode(RBMode.RMA)
        Else
            SwitchMode(RBMode.PO)
        End If

        skipSetRowData = False
        beingLoaded = False

        Me.Font = SystemFonts.MessageBoxFont

        ' Initialize
        Shipper = frm
        terminateAfterClosingForm = terminateAfterClosing

        ' Each of the four date filters whose Enabled flag is not "1" gets today's date stored.
        ' For example, a missing or "0" Filters_DateFromEnabled overwrites Filters_DateFrom, while
        ' "1" keeps the saved date. Registry errors are ignored.
        Try
            Dim setting As String
            ' Date.ToBinary packs the date's Kind and ticks into one Int64, which is stored as its
            ' decimal string.
            Dim dateVal As String = Date.Today.ToBinary.ToString

            setting = RegistryManager.GetValue("Filters_DateFromEnabled")
            If setting <> "1" Then
                RegistryManager.SetValue("Filters_DateFrom", dateVal)
            End If

            setting = RegistryManager.GetValue("Filters_DateToEnabled")
            If setting <> "1" Then
                RegistryManager.SetValue("Filters_DateTo", dateVal)
            End If

            setting = RegistryManager.GetValue("Filters_Sh_DateFromEnabled")
            If setting <> "1" Then
                RegistryManager.SetValue("Filters_Sh_DateFrom", dateVal)
            End If

            setting = RegistryManager.GetValue("Filters_Sh_DateToEnabled")
            If setting <> "1" Then
                RegistryManager.SetValue("Filters_Sh_DateTo", dateVal)
            End If
        Catch
        End Try

        UpdatePrintedSuccessfully(False)
        CurrentFilterLabel.Text = ""

        ' The web service is obtained before the save-button, warehouse and vendor steps that
        ' follow.
        ws = WebHelper.GetWebService()

        ' Watch for when the SaveButton is enabled (or disabled)

        UpdateSaveButton()

        ' A failed account status check sets overrideRefresh.
        If Not WebHelper.CheckAccountStatus Then
            overrideRefresh = True
        End If

        Try
            ' The title uses the version of the assembly that holds frmAbout; if that fails, the
            ' title from InitializeComponent stays.
            Me.Text = "Evnolia - Receivebridge " & (GetType(frmAbout).Assembly.GetName()).Version.ToString
        Catch ex As Exception

        End Try

        ReloadWarehouses()

        ReloadVendors()

        LoadPOTypeCombo()

        ' Set last, only after the lookups above have been loaded.
        ready = True

    End Sub

    ''' <summary>
    ''' After a cell edit in grdMain, this works out which cell is under the mouse and may update
    ''' the master check-all box.
    ''' </summary>
    Private Sub grdMain_CellEndEdit(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles grdMain.CellEndEdit
        Dim grid As Telerik.WinControls.UI.RadGridView = Me.grdMain

        If e.RowIndex < 0 Then
            Return
        End If

        ' The mouse position in grid coordinates is used to find the column under the pointer,
        ' which can differ from the edited cell.
        Dim screenPoint As Point = grid.PointToClient(Windows.Forms.Control.MousePosition)
        Try
            Dim cellElement = CType(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).CellElement, Telerik.WinControls.UI.GridDataCellElement)

            Try
                If grid Is Me.grdMain Then
                    If cellElement.ViewTemplate Is grid.MasterGridViewTemplate Then
                        Dim rowSelectColumnIndex As Integer = 0
                        ' Column positions start 22 px in when the master template has child
                        ' templates, otherwise at 0. Example: with children and column widths 30
                        ' and 100, the first spans 22–52 and the second 52–152, so X = 60 falls in
                        ' the second.
                        Dim indexAfterColumn As Integer = 22 * CInt(IIf(grid.MasterGridViewTemplate.ChildGridViewTemplates.Count > 0, 1, 0))
                        For Each column In cellElement.ViewTemplate.Columns
                            rowSelectColumnIndex = indexAfterColumn
                            indexAfterColumn = indexAfterColumn + column.Width
                            ' Both ends are inclusive and the loop exits on the first match, so an
                            ' X exactly on a boundary picks the earlier column.
                            If screenPoint.X >= rowSelectColumnIndex AndAlso screenPoint.X <= indexAfterColumn Then
                                Dim selectCell As Telerik.WinControls.UI.GridDataCellElement = CType(cellElement.RowInfo.Cells(column.UniqueName).CellElement, Telerik.WinControls.UI.GridDataCellElement)
                                If selectCell IsNot Nothing Then
                                    ' The target switches only to the PO # column or a pinned
                                    ' checkbox column. Any other hit keeps the edited cell but
                                    ' still ends the search.
                                    If selectCell.ColumnInfo.HeaderText = "PO #" Then
                                        cellElement = selectCell

                                    Else
                                        If selectCell.ColumnInfo.IsPinned Then
                                            If TypeOf selectCell.ColumnInfo Is Telerik.WinControls.UI.GridViewCheckBoxColumn Then
                                                cellElement = selectCell
                                            End If
                                        End If
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If

            Catch
            End Try

            ' Only a Boolean value in a pinned checkbox column with an empty header triggers the
            ' rescan.
            If cellElement.ColumnInfo.IsPinned Then
                If cellElement.ColumnInfo.HeaderText = "" Then
                    ' This is either Select or Total column
                    ' So we change the Header checkbox if needed
                    If TypeOf cellElement.ColumnInfo Is Telerik.WinControls.UI.GridViewCheckBoxColumn Then
                        If cellElement.Value IsNot DBNull.Value Then
                            If cellElement.Value Is Nothing Then
                            ElseIf TypeOf cellElement.Value Is Boolean Then
                                Dim allChecked As Boolean = True
                                ' The scan stops at the first unchecked row. An empty grid leaves
                                ' allChecked True, so the box gets checked.
                                For Each row As Telerik.WinControls.UI.GridViewRowInfo In grid.Rows
                                    If Not CBool(row.Cells(SELECT_COL_NAME).Value) Then
                                        allChecked = False
                                        Exit For
                                    End If
                                Next

                                If Not shouldSkip Then
                                    shouldSkip = True

                                    If allChecked Then
                                        cbCheckAll.Checked = True
                                        toolTip.SetToolTip(Me.cbCheckAll, "Uncheck All")
                                    Else
                                        cbCheckAll.Checked = False
                                        toolTip.SetToolTip(Me.cbCheckAll, "Check All")
                                    End If

                                    shouldSkip = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Despite the name, this runs on grdReceived's CellEndEdit. Column 0 is treated as the select
    ''' column, and cbCheckAllReceived is updated the same way as the master grid's box.
    ''' </summary>
    Private Sub grdReceived_CellClick(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles grdReceived.CellEndEdit
        Try
            If e.ColumnIndex = 0 Then
                ' Click on the checkbox column itself

                Dim allChecked As Boolean = True
                ' An empty grdReceived leaves allChecked True.
                For Each row As Telerik.WinControls.UI.GridViewRowInfo In grdReceived.Rows
                    If Not CBool(row.Cells(SELECT_COL_NAME).Value) Then
                        allChecked = False
                        Exit For
                    End If
                Next

                If Not shouldSkip Then
                    shouldSkip = True

                    If allChecked Then
                        cbCheckAllReceived.Checked = True
                        toolTip.SetToolTip(Me.cbCheckAllReceived, "Uncheck All")
                    Else
                        cbCheckAllReceived.Checked = False
                        toolTip.SetToolTip(Me.cbCheckAllReceived, "Check All")
                    End If

                    shouldSkip = False
                End If
            End If

            If skipSetRowData Then
                Return
            End If

        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' One handler serves three grids. The grid is picked from CurrentStateRB.Mode, not from
    ''' sender, and the column hit-test runs only when that grid is grdMain.
    ''' </summary>
    Private Sub grdMain_CellClick(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles grdMain.CellClick, grdReceived.CellClick, grdRMA.CellClick
        Dim grid As Telerik.WinControls.UI.RadGridView = Me.grdMain
        If CurrentStateRB.Mode = RBMode.RMA Then
            grid = Me.grdRMA
        ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
            grid = Me.grdReceived
        End If

        If e.RowIndex < 0 Then
            Return
        End If

        Dim screenPoint As Point = grid.PointToClient(Windows.Forms.Control.MousePosition)
        Try
            Dim cellElement = CType(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).CellElement, Telerik.WinControls.UI.GridDataCellElement)

            Try
                If grid Is Me.grdMain Then
                    If cellElement.ViewTemplate Is grid.MasterGridViewTemplate Then
                        Dim rowSelectColumnIndex As Integer = 0
                        ' This uses the same column hit-test as grdMain_CellEndEdit, including the
                        ' 22 px offset when child templates exist.
                        Dim indexAfterColumn As Integer = 22 * CInt(IIf(grid.MasterGridViewTemplate.ChildGridViewTemplates.Count > 0, 1, 0))
                        For Each column In cellElement.ViewTemplate.Columns
                            rowSelectColumnIndex = indexAfterColumn
                            indexAfterColumn = indexAfterColumn + column.Width
                            If screenPoint.X >= rowSelectColumnIndex AndAlso screenPoint.X <= indexAfterColumn Then
                                Dim selectCell As Telerik.WinControls.UI.GridDataCellElement = CType(cellElement.RowInfo.Cells(column.UniqueName).CellElement, Telerik.WinControls.UI.GridDataCellElement)
                                If selectCell IsNot Nothing Then
                                    If selectCell.ColumnInfo.HeaderText = "PO #" Then
                                        cellElement = selectCell

                                    Else
                                        If selectCell.ColumnInfo.IsPinned Then
                                            If TypeOf selectCell.ColumnInfo Is Telerik.WinControls.UI.GridViewCheckBoxColumn Then
                                                cellElement = selectCell
                                            End If
                                        End If
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If

            Catch
            End Try

            ' A PO link opens only when LinkPO is on and the cell holds a non-empty value. The URL
            ' comes from the web service and is started as a process, so the system's default
            ' handler opens it.
            If cellElement.ColumnInfo.HeaderText = "PO #" Then
                Try
                    If AppSettingsRB.LinkPO Then
                        If Not DBNull.Value.Equals(cellElement.Value) Then
                            Dim poNum As String = cellElement.Value
                            If Not String.IsNullOrEmpty(poNum) Then
                                Using New WaitCursor(Me)
                                    Dim url As String = WebHelper.GetWebservice().GetWebUrl(UrlType.PurchaseOrder, poNum)
                                    Process.Start(url)
                                End Using
                            End If
                        End If
                    End If

                Catch ex As Exception
                    ' Errors while building or opening the URL show a warning instead of reaching
                    ' the outer catch.
                    MessageBox.Show("Could not generate or open " & cellElement.ColumnInfo.HeaderText & " link!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            ' RMA links are gated by the same LinkPO setting but request a UrlType.RMA address.
            If cellElement.ColumnInfo.HeaderText = "RMA #" Then
                Try
                    If AppSettingsRB.LinkPO Then
                        If Not DBNull.Value.Equals(cellElement.Value) Then
                            Dim poNum As String = cellElement.Value
                            If Not String.IsNullOrEmpty(poNum) Then
                                Using New WaitCursor(Me)
                                    Dim url As String = WebHelper.GetWebservice().GetWebUrl(UrlType.RMA, poNum)
                                    Process.Start(url)
                                End Using
                            End If
                        End If
                    End If

                Catch ex As Exception
                    MessageBox.Show("Could not generate or open " & cellElement.ColumnInfo.HeaderText & " link!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, this runs on grdRMA's CellEndEdit and keeps cbCheckAllShipped in step with
    ''' grdRMA's select column.
    ''' </summary>
    Private Sub grdShipped_CellClick(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles grdRMA.CellEndEdit
        Try
            If e.ColumnIndex = 0 Then
                ' Click on the checkbox column itself

                Dim allChecked As Boolean = True
                ' As with the other grids, an empty grdRMA leaves allChecked True and checks the
                ' box.
                For Each row As Telerik.WinControls.UI.GridViewRowInfo In grdRMA.Rows
                    If Not CBool(row.Cells(SELECT_COL_NAME).Value) Then
                        allChecked = False
                        Exit For
                    End If
                Next

                If Not shouldSkip Then
                    shouldSkip = True

                    If allChecked Then
                        cbCheckAllShipped.Checked = True
                        toolTip.SetToolTip(Me.cbCheckAllShipped, "Uncheck All")
                    Else
                        cbCheckAllShipped.Checked = False
                        toolTip.SetToolTip(Me.cbCheckAllShipped, "Check All")
                    End If

                    shouldSkip = False
                End If
            End If

            If skipSetRowData Then
                Return
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Compares two vendors for sorting, first by DisplayName and then by ID when the names are
    ''' equal. For example, "Acme"/5 against "Acme"/3 compares the IDs and returns a positive value,
    ''' so ID 3 sorts first. Any exception, such as a Nothing DisplayName, makes the pair compare as
    ''' equal.
    ''' </summary>
    Private Function SortPOs(a As ShipBridge.SCOrdersWebService.POVendor, b As ShipBridge.SCOrdersWebService.POVendor) As Integer
        Try
            Dim i As Integer = a.DisplayName.CompareTo(b.DisplayName)
            If i = 0 Then
                i = a.ID.CompareTo(b.ID)
            End If
            Return i
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Class
