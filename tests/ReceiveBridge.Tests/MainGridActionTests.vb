Imports System.Drawing
Imports System.IO
Imports System.Net
Imports ReceiveBridge
Imports ShipBridge
Imports Telerik.WinControls.UI

''' <summary>
''' The main grid's filters, row menu and main menu, run through the window's own handlers against
''' the stand-in service. Dialogs are answered as they open.
''' </summary>
Public Class MainGridActionTests
    Inherits RegistryScope

    ''' <summary>
    ''' Connected sets this field and Dispose stops the service. It stays Nothing in tests that
    ''' never connect, such as the settings export test, which is why Dispose uses ?.
    ''' </summary>
    Private service As StandIn

    ''' <summary>
    ''' frmScanPO.instance and frmScanRMA.instance are shared, so a receiving window opened by one
    ''' test would outlive its main window. They are disposed first, then the service, and the base
    ''' Dispose runs last.
    ''' </summary>
    Public Overrides Sub Dispose()
        frmScanPO.instance?.Dispose()
        frmScanRMA.instance?.Dispose()
        service?.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>Starts the stand-in and opens the window on it, showing the RMAs when asked.</summary>
    Private Function Connected(Optional rmaMode As Boolean = False, Optional seed As String = Nothing) As frmMainGrid
        ' The service is stored in the field before the window opens, so Dispose stops it even
        ' when opening fails.
        service = MainGridTests.Connect(seed)
        ' Open returns only once the first list load has finished and the refresh button is
        ' enabled again.
        Dim frm = MainGridTests.Open()
        ' ShowMode clicks the mode, waits, then refreshes and waits again, so the RMA grid holds
        ' fresh rows before the caller reads them.
        If rmaMode Then MainGridTests.ShowMode(frm, frm.ModeRMA)
        Return frm
    End Function

    ''' <summary>Makes the row of that PO # or RMA # the grid's current row.</summary>
    Private Shared Function AtRow(frm As frmMainGrid, gridName As String, id As String) As RadGridView
        ' Setting CurrentRow is how the menu handlers know their target. The grid is returned so
        ' the caller can read the same row again after the action.
        Dim g = Grid(frm, gridName)
        g.CurrentRow = RowOf(g, id)
        Return g
    End Function

    Private Shared Function Grid(frm As frmMainGrid, name As String) As RadGridView
        ' Find searches all nested controls, and Single throws when the name matches no control or
        ' more than one.
        Return CType(frm.Controls.Find(name, True).Single(), RadGridView)
    End Function

    Private Shared Function RowOf(g As RadGridView, id As String) As GridViewRowInfo
        ' IDs are compared as strings. First throws when no row has the ID, which fails the test
        ' at once.
        Return g.Rows.First(Function(r) CStr(r.Cells("ID").Value) = id)
    End Function

    Private Shared Sub Refresh(frm As frmMainGrid)
        ' The click starts a load that ends asynchronously, and WaitForList pumps messages until
        ' btnRefresh is enabled again.
        frm.btnRefresh.PerformClick()
        MainGridTests.WaitForList(frm)
    End Sub

    <Fact>
    Public Sub DateFiltersReachTheSearchAndAreKeptForTheNextStart()
        Using frm = Connected()
            ' The date is set while its check box is still off; the assert that follows shows that
            ' ticking the box is what enables the picker.
            frm.dtpFrom.Value = New Date(2024, 3, 5)
            frm.cbDateFrom.Checked = True
            Assert.True(frm.dtpFrom.Enabled)
            Assert.StartsWith("Filter: From", frm.CurrentFilterLabel.Text)
            Refresh(frm)
            Assert.Equal({"1002", "1003", "1004"}, MainGridTests.IDs(frm, "grdMain"))
        End Using
        ' A second window opens on the same running service, and the ticked box, the date and the
        ' filtered list all come from what the first window kept.
        Using frm = MainGridTests.Open()
            Assert.True(frm.cbDateFrom.Checked)
            Assert.Equal(New Date(2024, 3, 5), frm.dtpFrom.Value.Date)
            Assert.Equal({"1002", "1003", "1004"}, MainGridTests.IDs(frm, "grdMain"))
        End Using
    End Sub

    <Fact>
    Public Sub AChosenVendorShowsInTheStatusBarAndReachesTheSearch()
        Using frm = Connected()
            ' FindStringExact matches the whole item text, and the ampersand is kept literally in
            ' the status label too.
            frm.cmbFilterVendor.SelectedIndex = frm.cmbFilterVendor.FindStringExact("Bolt & Nut Co")
            Assert.Equal("Filter: Vendor Bolt & Nut Co", frm.CurrentFilterLabel.Text)
            Refresh(frm)
            Assert.Equal({"1002"}, MainGridTests.IDs(frm, "grdMain"))
        End Using
    End Sub

    <Fact>
    Public Sub ANonNumericRMAOrderIDIsMarkedAndSetsNoFilter()
        Using frm = Connected(True)
            ' An order ID containing a letter gets an error mark and is left out of the search, so
            ' the refresh below still lists all three RMAs.
            frm.tbFilterOrderID.Text = "90x2"
            Assert.NotEqual("", frm.errProviderOrderID.GetError(frm.tbFilterOrderID))
            Refresh(frm)
            Assert.Equal({"501", "502", "503"}, MainGridTests.IDs(frm, "grdRMA"))

            ' A numeric ID clears the mark and narrows the next search to RMA 502.
            frm.tbFilterOrderID.Text = "9002"
            Assert.Equal("", frm.errProviderOrderID.GetError(frm.tbFilterOrderID))
            Refresh(frm)
            Assert.Equal({"502"}, MainGridTests.IDs(frm, "grdRMA"))
        End Using
    End Sub

    <Fact>
    Public Sub TheCustomerNameHidesTheLoadedRowsOfOtherCustomersAndStaysWithItsMode()
        Using frm = Connected(True)
            ' No refresh follows: the name filter only hides rows already loaded, so the counter
            ' reads 1 shown of 3 loaded.
            frm.tbFilterCustomerName.Text = "dan"
            Dim shown = Grid(frm, "grdRMA").Rows.Where(Function(r) r.IsVisible).Select(Function(r) CStr(r.Cells("ID").Value))
            Assert.Equal({"502"}, shown)
            Assert.Equal("Showing 1 of 3", frm.TotalNumberOfOrders.Text)
            Assert.StartsWith("Filter: ", frm.CurrentFilterLabel.Text)

            ' The name filter belongs to the RMA mode, so switching to PO mode shows an empty
            ' filter label.
            frm.ModePO.PerformClick()
            Assert.Equal("", frm.CurrentFilterLabel.Text)
        End Using
    End Sub

    ''' <summary>Only the newer RMA search takes a source order #.</summary>
    <Fact>
    Public Sub ASourceOrderNumberIsMarkedWhenTheServiceCannotSearchByIt()
        Dim seed = Path.GetTempFileName()
        ' This removes RMAPOFILTERS from the feature list in a copy of the seed. Replace needs the
        ' exact spacing used in seed.json; without a match the copy is left unchanged.
        File.WriteAllText(seed, File.ReadAllText(Path.Combine(StandIn.RepositoryRoot(), "stubs", "SoapStandIn", "seed.json")).Replace("""features"": [ ""RMAPOFILTERS"" ]", """features"": [ ]"))
        Using frm = Connected(True, seed)
            frm.tbFilterOrderSourceOrderID.Text = "WEB-33017"
            Assert.NotEqual("", frm.errProviderSourceOrderID.GetError(frm.tbFilterOrderSourceOrderID))
        End Using
        ' The temporary seed is deleted only after the window has been closed.
        File.Delete(seed)
    End Sub

    <Fact>
    Public Sub TheRowMenuOpensOnARowWithTheActionsOfTheMode()
        Using frm = Connected()
            Dim g = Grid(frm, "grdMain")
            ' With no current row the menu does not stay open. With the second row it opens and
            ' offers the three PO-only items.
            g.CurrentRow = Nothing
            frm.ctxMenu.Show(g, New Point(40, 40))
            Assert.False(frm.ctxMenu.Visible)

            g.CurrentRow = g.Rows(1)
            frm.ctxMenu.Show(g, New Point(40, 40))
            Assert.True(frm.ctxMenu.Visible)
            Assert.True(frm.EditReceivingsToolStripMenuItem.Available AndAlso frm.AddDocumentsToolStripMenuItem.Available AndAlso frm.ManageDocumentsToolStripMenuItem.Available)
            frm.ctxMenu.Close()

            ' In RMA mode the same menu hides the receiving and document items.
            MainGridTests.ShowMode(frm, frm.ModeRMA)
            Dim rmas = Grid(frm, "grdRMA")
            rmas.CurrentRow = rmas.Rows(0)
            frm.ctxMenu.Show(rmas, New Point(40, 40))
            Assert.False(frm.EditReceivingsToolStripMenuItem.Available OrElse frm.AddDocumentsToolStripMenuItem.Available OrElse frm.ManageDocumentsToolStripMenuItem.Available)
            frm.ctxMenu.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OpenInScanDialogFindsTheRowInTheOneReceivingWindowOfTheMode()
        Using frm = Connected()
            AtRow(frm, "grdMain", "1002")
            ' The menu item opens the PO receiving window loaded with PO 1002 and its two lines.
            ' The toolbar button then reuses that same instance instead of opening another.
            frm.MarkForShippingToolStripMenuItem.PerformClick()
            Dim scan = frmScanPO.instance
            Assert.True(scan IsNot Nothing AndAlso scan.Visible)
            Assert.Equal("1002", scan.tbPO.Text)
            Assert.Equal(2, scan.lvItems.Items.Count)
            frm.btnOpenScanReceive.PerformClick()
            Assert.Same(scan, frmScanPO.instance)

            MainGridTests.ShowMode(frm, frm.ModeRMA)
            AtRow(frm, "grdRMA", "502")
            ' In RMA mode the same item opens the RMA receiving window on RMA 502.
            frm.MarkForShippingToolStripMenuItem.PerformClick()
            Assert.Equal(502, frmScanRMA.instance.rmaID)
            Assert.Equal(2, frmScanRMA.instance.lvItems.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeletedReceivingsLeaveTheServiceAndTheRowShowsIt()
        Using frm = Connected()
            Dim g = AtRow(frm, "grdMain", "1002")
            Dim shown = 0
            ' This runs inside the edit window: it records how many receivings are listed, selects
            ' them all and clicks Delete. The second queued answer clicks Yes on the confirmation
            ' that Delete opens, while Delete's handler waits, and only then is Close clicked.
            Dim delete As Action(Of Form) = Sub(dialog)
                                                Dim receivings = Dialogs.Controls(dialog).OfType(Of DataGridView).Single()
                                                shown = receivings.Rows.Count
                                                receivings.SelectAll()
                                                Dialogs.Click("Delete")(dialog)
                                                Dialogs.Click("Close")(dialog)
                                            End Sub
            Using d As New Dialogs(delete, Dialogs.Click("Yes"))
                frm.EditReceivingsToolStripMenuItem.PerformClick()
                ' Texts holds the edit window's title first and then the confirmation's message,
                ' in the order the boxes came on top.
                Assert.Equal({"Edit receivings of PO #1002", "Delete 2 receiving(s)?"}, d.Texts)
            End Using
            Assert.Equal(2, shown)
            ' Two selected receivings give two delete calls, one per receiving, and the PO row
            ' falls back to NotReceived.
            Assert.Equal(2, service.Calls("PurchaseItemReceive_Delete"))
            Assert.Equal("NotReceived", RowOf(g, "1002").Cells("Receive").Value)
        End Using
    End Sub

    ''' <summary>A received quantity must be a whole number, 0 or more; only a changed one is sent.</summary>
    <Fact>
    Public Sub OnlyAValidChangedQuantityOfAReceivingIsSent()
        Using frm = Connected()
            Dim g = AtRow(frm, "grdMain", "1002")
            Dim edit As Action(Of Form) = Sub(dialog)
                                              ' Values are set as text. -3 is refused with a
                                              ' message box, answered OK, before anything is sent,
                                              ' and 420 is then saved.
                                              Dim qty = Dialogs.Controls(dialog).OfType(Of DataGridView).Single().Rows(0).Cells("QtyReceived")
                                              qty.Value = "-3"
                                              Dialogs.Click("Save")(dialog)
                                              qty.Value = "420"
                                              Dialogs.Click("Save")(dialog)
                                          End Sub
            Using d As New Dialogs(edit, Dialogs.Click("OK"))
                frm.EditReceivingsToolStripMenuItem.PerformClick()
                Assert.Equal({"Edit receivings of PO #1002", "The quantity of receive #2 must be a whole number, 0 or more."}, d.Texts)
            End Using
            ' Only the 420 reaches the service, so there is one update call.
            Assert.Equal(1, service.Calls("PurchaseItemReceive_Update"))
            ' The service is read back through the program's own client, which the settings point
            ' at the same service. The first receiving is now 420 beside the untouched 80, and the
            ' line's received total is their sum: 420 + 80 = 500.
            Using ps = WebHelper.GetPurchaseOrderService()
                Assert.Equal({420, 80}, ps.PurchaseItemReceive_ListAllByPurchaseID(1002).Select(Function(r) r.QtyReceived))
                Assert.Equal(500, ps.GetPurchaseOrderInfos({1002})(0).Items.First(Function(i) i.ProductID = "BLT-M6").QtyReceived)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NotesGoToThePurchaseOrderOrTheRMA()
        Using frm = Connected()
            AtRow(frm, "grdMain", "1001")
            ' Fill types the note into the box's one editable text box and clicks OK.
            Using d As New Dialogs(Dialogs.Fill("Pallet damaged"))
                frm.AddNotToolStripMenuItem.PerformClick()
            End Using
            Using web As New WebClient()
                ' The PO note is checked on the service's web page, not in the grid. The RMA note
                ' below shows in the row's Notes cell without a refresh.
                Assert.Contains("Pallet damaged", web.DownloadString(service.Url & "/web/PurchaseOrder/1001"))
            End Using

            MainGridTests.ShowMode(frm, frm.ModeRMA)
            Dim rmas = AtRow(frm, "grdRMA", "502")
            Using d As New Dialogs(Dialogs.Fill("Box opened"))
                frm.AddNotToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal("Box opened", RowOf(rmas, "502").Cells("Notes").Value)
        End Using
    End Sub

    <Fact>
    Public Sub CustomizeInterfaceHidesTheColumnsLeftUntickedAndLeavesTheTotalsToHidePOTotals()
        ' This is set before the window opens, so the totals columns are hidden from the start.
        AppSettingsRB.HideTotals = True
        Using frm = Connected()
            Dim untick As Action(Of Form) = Sub(dialog)
                                                Dim columns = Dialogs.Controls(dialog).OfType(Of CheckedListBox).Single()
                                                ' Only Vendor is unticked. It becomes hidden in both
                                                ' PO grids and is the only entry stored, while
                                                ' GrandTotal and Balance stay hidden through
                                                ' HideTotals rather than through the stored list.
                                                columns.SetItemChecked(columns.Items.IndexOf("Vendor"), False)
                                                Dialogs.Click("OK")(dialog)
                                            End Sub
            Using d As New Dialogs(untick)
                frm.CustomizeInterfaceToolStripMenuItem.PerformClick()
            End Using
            Assert.False(Grid(frm, "grdMain").Columns("Vendor").IsVisible)
            Assert.False(Grid(frm, "grdReceived").Columns("Vendor").IsVisible)
            Assert.Equal({"Vendor"}, AppSettingsRB.POHiddenColumns)
            Assert.False(Grid(frm, "grdMain").Columns("GrandTotal").IsVisible)
            Assert.False(Grid(frm, "grdMain").Columns("Balance").IsVisible)
        End Using
    End Sub

    <Fact>
    Public Sub RecognizeScannerKeepsThatTheScannerSendsNoEnter()
        ' The setting starts off, so the assert at the end shows that the recognition turned it
        ' on.
        AppSettingsRB.AutoHitEnter = False
        Using frm = Connected()
            ' The barcode is typed without an Enter key, and the second answer closes the box that
            ' reports the result.
            Using d As New Dialogs(Sub(dialog) Dialogs.Controls(dialog).OfType(Of TextBox).Single().Text = "012345678905", Dialogs.Click("OK"))
                frm.RecognizeStripMenuItem.PerformClick()
                Assert.Equal({"Recognize scanner type", "Scanner does *not* appear to automatically send a Return character (Enter)."}, d.Texts)
            End Using
            Assert.True(AppSettingsRB.AutoHitEnter)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsSavedWithRMAOnlyShowTheRMAs()
        Using frm = Connected()
            Dim rmaOnly As Action(Of Form) = Sub(options)
                                                 ' Saving with RMA only closes the options box and
                                                 ' makes the window reload, hence the wait before the
                                                 ' mode is checked. The PO mode item is then hidden.
                                                 CType(options, frmOptions).cbRMAOnly.Checked = True
                                                 CType(options, frmOptions).btnSave.PerformClick()
                                             End Sub
            Using d As New Dialogs(rmaOnly)
                frm.OptionsToolStripMenuItem.PerformClick()
            End Using
            MainGridTests.WaitForList(frm)
            Assert.Equal(RBMode.RMA, CurrentStateRB.Mode)
            Assert.False(frm.ModePO.Available)
            Assert.Equal({"501", "502", "503"}, MainGridTests.IDs(frm, "grdRMA"))
        End Using
    End Sub

    <Fact>
    Public Sub OptionsSavedWithAnotherLoginListItsVendors()
        Using frm = Connected()
            Dim clerk As Action(Of Form) = Sub(options)
                                               CType(options, frmOptions).tbUsername.Text = "clerk"
                                               CType(options, frmOptions).tbPassword.Text = "clerk"
                                               CType(options, frmOptions).btnSave.PerformClick()
                                           End Sub
            ' The count is taken after the first load, so the difference is the one extra vendor
            ' fetch caused by saving another login.
            Dim before = service.Calls("ListAllPOVendors")
            Using d As New Dialogs(clerk)
                frm.OptionsToolStripMenuItem.PerformClick()
            End Using
            MainGridTests.WaitForList(frm)
            Assert.Equal(before + 1, service.Calls("ListAllPOVendors"))
        End Using
    End Sub

    <Fact>
    Public Sub TurningTheProxyOffSendsTheCallsStraightToTheService()
        Using frm = Connected()
            ' Turning the proxy off gives the client a WebProxy with no address, and the list
            ' still loads all four POs. Turning it on leaves the client with no proxy object at
            ' all.
            frm.TurnOffToolStripMenuItem.PerformClick()
            Assert.True(frm.TurnOffToolStripMenuItem.Checked AndAlso Not frm.TurnOnToolStripMenuItem.Checked)
            Using ps = WebHelper.GetPurchaseOrderService()
                Assert.Null(DirectCast(ps.Proxy, WebProxy).Address)
            End Using
            Refresh(frm)
            Assert.Equal(4, MainGridTests.IDs(frm, "grdMain").Length)

            frm.TurnOnToolStripMenuItem.PerformClick()
            Using ps = WebHelper.GetPurchaseOrderService()
                Assert.Null(ps.Proxy)
            End Using
        End Using
    End Sub

    ''' <summary>Closing keeps the widths and sorts for the next window, and closes the receiving window.</summary>
    <Fact>
    Public Sub ClosingKeepsColumnWidthsAndSortsAndClosesTheReceivingWindow()
        Using frm = Connected()
            Dim g = Grid(frm, "grdMain")
            ' Width and sort are kept when the window closes. Sorting Description descending
            ' orders the new window's list as 1001, 1004, 1003, 1002.
            g.Columns("Vendor").Width = 321
            g.Columns("Description").SortOrder = RadSortOrder.Descending
            frm.btnOpenScanReceive.PerformClick()
            ' Closing the main window also closes the receiving window opened just before, which
            ' clears its shared instance.
            frm.Close()
            Assert.Null(frmScanPO.instance)
        End Using
        Using frm = MainGridTests.Open()
            Assert.Equal(321, Grid(frm, "grdMain").Columns("Vendor").Width)
            Assert.Equal({"1001", "1004", "1003", "1002"}, MainGridTests.IDs(frm, "grdMain"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintLabelsPrintsTheProductsOfTheTickedOrders()
        ' These are thermal label settings. SpoolPrinters sets up a printer of that name whose
        ' jobs are written as .prn files the test can read.
        AppSettingsRB.PrinterLabels = "Zebra"
        AppSettingsRB.IsLabelPrinterThermal = True
        AppSettingsRB.UseZPL = True
        AppSettingsRB.LabelStock3x1 = False
        AppSettingsRB.LblFNSKU = True
        Using printers As New SpoolPrinters("Zebra")
            Using frm = Connected()
                Using d As New Dialogs(Dialogs.Click("OK"))
                    ' With no order ticked, the click only shows a message, answered OK, and
                    ' prints nothing.
                    frm.btnPrintLabels.PerformClick()
                    Assert.Equal({"Please tick the orders to print labels for."}, d.Texts)
                End Using

                ' Ticking the select column of PO 1001 is what the print reads. The job text is
                ' then checked for the product name, its barcode, its location, a quantity of 20
                ' and the FNSKU line that LblFNSKU turns on.
                RowOf(Grid(frm, "grdMain"), "1001").Cells(frmMainGrid.SELECT_COL_NAME).Value = True
                frm.btnPrintLabels.PerformClick()
                Dim job = File.ReadAllText(printers.Jobs("Zebra", "*.prn").Single())
                Assert.StartsWith("^XA", job)
                Assert.Contains("^FH\^FDBlue widget^FS", job)
                Assert.Contains("^BCN,70,N,N,N^FH\^FDWID-100^FS", job)
                Assert.Contains("^FDLoc: A-01^FS", job)
                Assert.Contains("^PQ20", job)
                Assert.Contains("^FDFNSKU: X00WID2001^FS", job)
                Assert.Equal("Printed: 1", frm.PrintedSoFar.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub The4DScaleMenuShowsTheReadingAndTaresTheScale()
        ' The hub started here reports a weight of 2.5, and the setting points the scale client at
        ' its receiver path.
        Using hub As New HubStandIn("ScaleHub", "--weight", "2.5")
            Global.ReceiveBridge.My.MySettings.Default("Skustack_Scale_HubURL") = hub.Url & "/hubs/receiver"
            ' Activate4DScale makes the scale menu available when the window opens.
            AppSettingsRB.Activate4DScale = True
            Using frm = Connected()
                Assert.True(frm.FourDScaleToolStripMenuItem.Available)
                frm.GetReadingsStripMenuItem.PerformClick()
                ' Readings arrive asynchronously, so each result is waited for. After the tare,
                ' the same hub reads 0.
                WaitFor(Function() frm.FourDScaleToolStripMenuItem.Text = "4D Scale: 2.5 lb", "No reading: " & frm.FourDScaleToolStripMenuItem.Text)
                frm.TareStripMenuItem.PerformClick()
                WaitFor(Function() frm.CurrentStatusLabel.Text = "4D scale tared.", "Not tared.")
                frm.GetReadingsStripMenuItem.PerformClick()
                WaitFor(Function() frm.FourDScaleToolStripMenuItem.Text = "4D Scale: 0 lb", "Tare not read: " & frm.FourDScaleToolStripMenuItem.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AScaleThatCannotBeReachedGetsTheClientsAnswer()
        ' This points the scale client at an address where no hub from this test is running.
        Global.ReceiveBridge.My.MySettings.Default("Skustack_Scale_HubURL") = "http://127.0.0.1:9/hubs/receiver"
        AppSettingsRB.Activate4DScale = True
        Using frm = Connected(), d As New Dialogs(Dialogs.Click("OK"))
            frm.CalibrateToolStripMenuItem.PerformClick()
            ' The error box opens only after the failed connection attempt, so the test waits for
            ' Texts to fill. The box shows the client library's own not-connected message.
            WaitFor(Function() d.Texts.Count > 0, "No answer.")
            Assert.Equal(New Skustack.Scale.Api.Client.SignalR.Contracts.ScaleNotConnectedException().Message, d.Texts.Single())
        End Using
    End Sub

    ''' <summary>
    ''' After the minutes of Options' auto log-off with the list idle, the window logs out; a new
    ''' window counts them from its own start, not from the idle time of the window before.
    ''' </summary>
    <Fact>
    Public Sub AnIdleListLogsOffAfterTheAutoLogOffMinutes()
        ' Shared idle state is set before the window opens: auto log-off after one minute, with
        ' idleness that began two minutes ago, older than the limit.
        AppSettings.AutoLogOffMinutes = 1
        AppSettings.DownloadOnDemand = True
        frmMainGrid.IsIdle = True
        frmMainGrid.IdleSince = DateTime.Now.AddMinutes(-2)
        Using frm = Connected()
            ' The condition turns true after 7 seconds, so this wait never fails. It only gives an
            ' idle time wrongly carried over the chance to log the new window off.
            Dim giveUp = DateTime.Now.AddSeconds(7)
            WaitFor(Function() frm.IsDisposed OrElse DateTime.Now > giveUp, "")
            Assert.False(frm.IsDisposed, "The new window was logged off at once.")
            ' Moving IdleSince back again while this window runs makes its own idle time exceed
            ' the minute, so the window should log off within 20 seconds, as a log-out only.
            frmMainGrid.IdleSince = DateTime.Now.AddMinutes(-2)
            WaitFor(Function() frm.IsDisposed, "The idle list was not logged off.", 20)
            Assert.True(frmMainGrid.isLogOutOnly)
        End Using
    End Sub

    ''' <summary>The password and saved logins go into a settings file only when asked for.</summary>
    <Fact>
    Public Sub ExportedSettingsAreImportedBack()
        Dim file = Path.GetTempFileName()
        AppSettings.Password = "secret"
        AppSettingsRB.HideTotals = True
        ' False leaves the password out, which the next line checks. The import then restores
        ' HideTotals and returns a count above zero.
        frmImportExportOptions.ExportToFile(file, False)
        Assert.DoesNotContain("Password", IO.File.ReadAllText(file))
        AppSettingsRB.HideTotals = False
        Assert.True(frmImportExportOptions.ImportFromFile(file) > 0)
        Assert.True(AppSettingsRB.HideTotals)
        IO.File.Delete(file)
    End Sub
End Class
