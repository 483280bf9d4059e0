Imports System.IO
Imports ReceiveBridge
Imports ShipBridge
Imports Telerik.WinControls.UI

''' <summary>The receiving jobs of frmScanPO and frmScanRMA, one a job, on the stand-in service's purchase orders and RMAs.</summary>
Public Class ReceivingTests
    Inherits ReceivingScope

    ''' <summary>
    ''' Find with 1001 loads the purchase order and enables the receiving group. It shows the
    ''' order's notes together with the vendor's notes. Rows keep the order WID-100 then WID-200 and
    ''' carry UPC, location, back-order quantity and item notes.
    ''' </summary>
    <Fact>
    Public Sub FindTakesTheLockAndShowsHeaderNotesAndItems()
        Using frm = OpenPO("1001")
            Assert.Equal(1001, frm.currentPurchase.Purchase.ID)
            Assert.True(frm.GroupBox1.Enabled)
            Assert.Equal("1001", frm.tbPONum.Text)
            Assert.Contains("Vendor: Acme Supply", frm.lblPOInfo1.Text)
            Assert.Contains("Check the blue widgets for scratches", frm.lblNotes.Text)
            Assert.Contains("Vendor: Acme ships in two boxes per order", frm.lblNotes.Text)
            Assert.Equal({"WID-100", "WID-200"}, frm.lvItems.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
            Assert.Equal("012345678905", Cell(frm, "WID-100", frm.chUPC))
            Assert.Equal("A-01", Cell(frm, "WID-100", frm.chLOC))
            Assert.Equal("4", Cell(frm, "WID-100", frm.chBackOrderQty))
            Assert.Equal("Fragile: count by hand", Cell(frm, "WID-200", frm.chNotes))
            ' Find acquires the receive lock exactly once. The refresh test relies on this when it
            ' expects 2 calls after a reload.
            Assert.Equal(1, service.Calls("ReceiveLock_Acquire"))
        End Using
    End Sub

    ''' <summary>
    ''' OpenPO(Nothing) skips Find, so only the pause after typing can start the search. WaitFor
    ''' polls until currentPurchase is set, with 10 as its limit. BN-778 is a vendor invoice number
    ''' belonging to PO 1002, not a PO number.
    ''' </summary>
    <Fact>
    Public Sub AScannedVendorInvoiceNumberIsFoundWhenTypingPauses()
        Using frm = OpenPO(Nothing)
            frm.tbPO.Text = "BN-778"
            WaitFor(Function() frm.currentPurchase IsNot Nothing, "The purchase order was not found.", 10)
            Assert.Equal(1002, frm.currentPurchase.Purchase.ID)
        End Using
    End Sub

    ''' <summary>
    ''' Another login takes the lock on 1001 for 30 minutes before the window opens.
    ''' </summary>
    <Fact>
    Public Sub APurchaseOrderLockedByAnotherUserIsNotOpened()
        Using clerk As New POServices.POServices() With {.AuthHeaderValue = New POServices.AuthHeader With {.UserName = "clerk", .Password = "clerk"}}
            clerk.ReceiveLock_Acquire(1001, 30)
        End Using
        ' Dialogs is created before OpenPO because the refusal appears during Find. The message
        ' names the lock holder and the minutes left, and currentPurchase stays Nothing.
        Using d As New Dialogs(Dialogs.Click("OK")), frm = OpenPO("1001")
            Assert.Null(frm.currentPurchase)
            Assert.Equal({"Purchase order # 1001 is being received by clerk. It stays locked for 30 more minutes."}, d.Texts)
        End Using
    End Sub

    ''' <summary>A scanner that sends Return: Enter hits Find in the PO box and Mark in the scan box.</summary>
    <Fact>
    Public Sub EnterFindsInThePOBoxAndMarksInTheScanBox()
        ' The base constructor turns AutoHitEnter on; switching it off leaves only the Enter key
        ' to drive Find and Mark.
        AppSettingsRB.AutoHitEnter = False
        Using frm = OpenPO(Nothing)
            For Each typed In {(frm.tbPO, "1001"), (frm.tbSKU, "WID-100")}
                typed.Item1.Select()
                typed.Item1.Text = typed.Item2
                ' ProcessDialogKey is protected, so it is called through reflection. Each box is
                ' selected first so that Enter acts on the focused box: the PO box loads 1001,
                ' then the scan box marks 1 unit of WID-100.
                GetType(Control).GetMethod("ProcessDialogKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(typed.Item1, {Keys.Enter})
            Next
            Assert.Equal(1, ToBe(frm, "WID-100"))
        End Using
    End Sub

    ''' <summary>
    ''' A receive of 50 units of purchase item 4, NUT-M6, is posted straight to the service while
    ''' the window still shows the old figures.
    ''' </summary>
    <Fact>
    Public Sub RefreshShowsWhatWasReceivedMeanwhile()
        Using frm = OpenPO("1002")
            Using ps = WebHelper.GetPurchaseOrderService()
                ps.PurchaseItemReceive_AddNew2(New POServices.PurchaseItemReceiveRequest With {.PurchaseID = 1002, .Products = {
                    New POServices.PurchaseItemReceiveRequestProduct With {.PurchaseID = 1002, .PurchaseItemID = 4, .QtyReceived = 50}}})
            End Using
            ' Refresh reloads the order into the Received column and acquires the lock again,
            ' giving 2 calls together with the one from Find.
            frm.btnRefPO.PerformClick()
            Assert.Equal("50", Cell(frm, "NUT-M6", frm.chReceived))
            Assert.Equal(2, service.Calls("ReceiveLock_Acquire"))
        End Using
    End Sub

    ''' <summary>
    ''' OnLinkClicked is protected, so reflection raises a click on the first link. The window asks
    ''' the service for its web URL exactly once. The message names the address built from
    ''' service.Url and PO 1001, which the assertion rebuilds.
    ''' </summary>
    <Fact>
    Public Sub TheLinkAsksTheServiceForThePurchaseOrdersPage()
        Using d As New Dialogs(Dialogs.Click("OK")), frm = OpenPO("1001")
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(frm.llPO, {New LinkLabelLinkClickedEventArgs(frm.llPO.Links(0))})
            Assert.Equal(1, service.Calls("GetWebUrl"))
            ' Nothing opens a web page here: the message names the address.
            Assert.Equal({"Could not generate or open PO link!" & vbCrLf & service.Url & "/web/PurchaseOrder/1001"}, d.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' Worked count: the SKU, UPC, EAN and alias all resolve to WID-100, giving 4. AC-W200 is the
    ''' vendor SKU of WID-200, giving 1. The scan box is cleared after each mark, so it ends up
    ''' empty.
    ''' </summary>
    <Fact>
    Public Sub ScannedSkuUpcEanAliasAndVendorSkuMarkUnitsReceived()
        Using frm = OpenPO("1001")
            For Each code In {"WID-100", "012345678905", "4006381333931", "bluewidget", "AC-W200"}
                Scan(frm, code)
            Next
            Assert.Equal(4, ToBe(frm, "WID-100"))
            Assert.Equal(1, ToBe(frm, "WID-200"))
            Assert.Equal("", frm.tbSKU.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The unknown code raises one message naming the PO and every kind of code that was tried.
    ''' </summary>
    <Fact>
    Public Sub AnUnknownCodeGetsItsAnswerAndCanBeGivenToAProduct()
        AppSettings.OptionFlag("SaveUnrecognizedUPC") = True
        AppSettingsRB.SaveAsAliases = True
        Using frm = OpenPO("1001")
            Using d As New Dialogs(Dialogs.Click("OK"))
                Scan(frm, "777000111")
                Assert.Equal({"No product of purchase order # 1001 has the SKU, UPC, EAN or alias 777000111."}, d.Texts)
            End Using
            ' With SaveUnrecognizedUPC and SaveAsAliases set, Assign UPC becomes visible. With
            ' WID-200 selected and Yes answered, the code is saved for that product, so the same
            ' scan then marks 1 unit of WID-200.
            Assert.True(frm.btnAssignUPC.Visible)
            Row(frm, "WID-200").Selected = True
            Using d As New Dialogs(Dialogs.Click("Yes"))
                frm.btnAssignUPC.PerformClick()
            End Using
            Scan(frm, "777000111")
            Assert.Equal(1, ToBe(frm, "WID-200"))
        End Using
    End Sub

    ''' <summary>
    ''' Set Multiple Qty writes the quantity box value only to ticked rows: WID-200 gets 4, and the
    ''' unticked WID-100 keeps 0.
    ''' </summary>
    <Fact>
    Public Sub SetMultipleQtySetsTheTickedRows()
        Using frm = OpenPO("1001")
            Row(frm, "WID-200").Checked = True
            frm.nudQty.Value = 4
            frm.btnSetMultipleQty.PerformClick()
            Assert.Equal(0, ToBe(frm, "WID-100"))
            Assert.Equal(4, ToBe(frm, "WID-200"))
        End Using
    End Sub

    ''' <summary>
    ''' With AllowPopAll set, Populate All fills each row of PO 1002 with its outstanding quantity,
    ''' here 300 for BLT-M6 and 500 for NUT-M6, without any scan.
    ''' </summary>
    <Fact>
    Public Sub PopulateAllSetsWhatIsLeftOfEachItem()
        AppSettingsRB.AllowPopAll = True
        Using frm = OpenPO("1002")
            frm.btnPopQty.PerformClick()
            Assert.Equal(300, ToBe(frm, "BLT-M6"))
            Assert.Equal(500, ToBe(frm, "NUT-M6"))
        End Using
    End Sub

    ''' <summary>
    ''' PO 1003 has three rows. The box ticks all of them, and unticking it clears every tick.
    ''' </summary>
    <Fact>
    Public Sub CheckAllTicksEveryRow()
        Using frm = OpenPO("1003")
            frm.cbCheckAll.Checked = True
            Assert.Equal(3, frm.lvItems.CheckedItems.Count)
            frm.cbCheckAll.Checked = False
            Assert.Equal(0, frm.lvItems.CheckedItems.Count)
        End Using
    End Sub

    ''' <summary>
    ''' With POSerialValidate set, each entered serial number is checked with the service. SN-0001
    ''' is already used on PO 1006, so an error and a new prompt follow, and SN-0101 is accepted.
    ''' The texts therefore read prompt, error, prompt, and one unit with that serial is marked.
    ''' </summary>
    <Fact>
    Public Sub EachUnitGetsASerialNumberThatTheServiceHasNotSeen()
        AppSettingsRB.POSerialValidate = True
        Using frm = OpenPO("1003")
            Using d As New Dialogs(Dialogs.Serial("SN-0001"), Dialogs.Click("OK"), Dialogs.Serial("SN-0101"))
                Scan(frm, "SCN-200")
                Assert.Equal({"Enter serial number for SKU SCN-200", "The serial number SN-0001 is already used in PO # 1006!", "Enter serial number for SKU SCN-200"}, d.Texts)
            End Using
            Assert.Equal(1, ToBe(frm, "SCN-200"))
            Assert.Equal("SN-0101", Cell(frm, "SCN-200", frm.chSerials))
        End Using
    End Sub

    ''' <summary>
    ''' Quantity 2 is set without prompts through the ticked row. Add Multiple Serials then works on
    ''' the selected row and asks once for each unit to be received, 2 prompts here, joining the
    ''' answers in entry order.
    ''' </summary>
    <Fact>
    Public Sub AddMultipleSerialsAsksOneForEachUnitToBeReceived()
        Using frm = OpenPO("1003")
            Row(frm, "SCN-200").Checked = True
            frm.nudQty.Value = 2
            frm.btnSetMultipleQty.PerformClick()
            Row(frm, "SCN-200").Selected = True
            Using d As New Dialogs(Dialogs.Serial("SN-0201"), Dialogs.Serial("SN-0202"))
                frm.btnAddMultipleSerials.PerformClick()
                Assert.Equal(2, d.Texts.Count)
            End Using
            Assert.Equal("SN-0201, SN-0202", Cell(frm, "SCN-200", frm.chSerials))
        End Using
    End Sub

    ''' <summary>
    ''' Two serial numbers are entered for a two-unit scan.
    ''' </summary>
    <Fact>
    Public Sub EditListAndDeleteSerials()
        AppSettingsRB.ResetReceiveSerials = True
        Using frm = OpenPO("1003")
            Using d As New Dialogs(Dialogs.Serial("SN-0301"), Dialogs.Serial("SN-0302"))
                frm.nudQty.Value = 2
                Scan(frm, "SCN-200")
            End Using
            ' The edit action replaces the second entry in frmEditSerials before pressing OK, so
            ' the cell becomes SN-0301, SN-0399.
            Row(frm, "SCN-200").Selected = True
            Dim edit As Action(Of Form) = Sub(f)
                                              CType(f, frmEditSerials).ListView1.Items(1).Text = "SN-0399"
                                              Dialogs.Click("OK")(f)
                                          End Sub
            Using d As New Dialogs(edit)
                frm.EditSerialNumbersToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal("SN-0301, SN-0399", Cell(frm, "SCN-200", frm.chSerials))
            Using d As New Dialogs(Dialogs.Click("OK"))
                frm.ListSerialNumbersToolStripMenuItem.PerformClick()
                Assert.Equal({"SN-0301 (not saved)" & vbCrLf & "SN-0399 (not saved)"}, d.Texts)
            End Using
            Using d As New Dialogs(Dialogs.Click("Yes"))
                frm.DeleteSerialsToolStripMenuItem.PerformClick()
                ' Listing marks both serials as not saved because nothing has been stored yet.
                ' Delete asks with the count, 2, and on Yes clears the cell; with
                ' ResetReceiveSerials set, the row is also left with 0 to be received.
                Assert.Equal({"Delete the 2 serial numbers of SCN-200?"}, d.Texts)
            End Using
            Assert.Equal("", Cell(frm, "SCN-200", frm.chSerials))
            Assert.Equal(0, ToBe(frm, "SCN-200"))
        End Using
    End Sub

    ''' <summary>
    ''' The main grid is shown and waited for first, so that its reload after the save can be
    ''' observed. One SCN-200 unit with its serial and one CBL-USB-C unit scanned by UPC are saved.
    ''' The Received column then shows 1 for each and to-be-received drops to 0.
    ''' </summary>
    <Fact>
    Public Sub SavedQuantitiesComeBackOnRefreshAndInTheMainGrid()
        Using grid As New frmMainGrid(Nothing, True)
            grid.Show()
            WaitFor(Function() grid.btnRefresh.Enabled, "The list did not finish loading.", 30)
            Using frm = OpenPO("1003")
                Using d As New Dialogs(Dialogs.Serial("SN-0401"))
                    Scan(frm, "SCN-200")
                End Using
                Scan(frm, "098765432109")
                frm.btnSave.PerformClick()
                Assert.Equal("1", Cell(frm, "SCN-200", frm.chReceived))
                Assert.Equal("1", Cell(frm, "CBL-USB-C", frm.chReceived))
                Assert.Equal(0, ToBe(frm, "SCN-200"))
            End Using
            ' The service holds both quantities and files SN-0401 under PO 1003, all from a single
            ' receive session.
            Assert.Equal(1, Received(1003, "SCN-200"))
            Assert.Equal(1, Received(1003, "CBL-USB-C"))
            Using ps = WebHelper.GetPurchaseOrderService()
                Assert.Equal(1003, ps.PurchaseItem_SerialNumbersNew_LookUp("SCN-200", {"SN-0401"}).Single().PurchaseID)
            End Using
            Assert.Equal(1, service.Calls("ReceiveSession_AddNew"))
            ' The second wait lets the grid finish reloading, after which it lists 1003 as
            ' PartiallyReceived.
            WaitFor(Function() grid.btnRefresh.Enabled, "The list did not finish loading.", 30)
            Dim row = CType(grid.Controls.Find("grdMain", True).Single(), RadGridView).Rows.First(Function(r) CStr(r.Cells("ID").Value) = "1003")
            Assert.Equal("PartiallyReceived", row.Cells("Receive").Value)
        End Using
    End Sub

    ''' <summary>
    ''' With RequireProductSpecificBin set, Save asks for a bin for each scanned product.
    ''' </summary>
    <Fact>
    Public Sub TheBinOfEachProductIsAskedAndChecked()
        AppSettingsRB.RequireProductSpecificBin = True
        Using frm = OpenPO("1001")
            Scan(frm, "WID-100")
            Using d As New Dialogs(Dialogs.Fill(""), Dialogs.Click("OK"))
                frm.btnSave.PerformClick()
                Assert.Equal({"Bin name required: WID-100", "Bin name cannot be empty"}, d.Texts)
            End Using
            ' An empty bin is refused and nothing is stored. On the second save, Z-99 is not a bin
            ' in Main Warehouse, so the error is shown, the prompt repeats, and A-02 is stored on
            ' the single receive.
            Assert.Equal(0, Received(1001, "WID-100"))
            Using d As New Dialogs(Dialogs.Fill("Z-99"), Dialogs.Click("OK"), Dialogs.Fill("A-02"))
                frm.btnSave.PerformClick()
                Assert.Equal("Bin Z-99 does not exist in Main Warehouse.", d.Texts(1))
            End Using
            Assert.Equal("A-02", Stored(1001).Receives.Single().LocationBinName)
        End Using
    End Sub

    ''' <summary>
    ''' Saving PO 1004 asks for a defective warehouse. The pick action selects the Defective Goods
    ''' entry and presses OK, and the receive is stored with WarehouseID 3.
    ''' </summary>
    <Fact>
    Public Sub ACreditMemoIsReceivedIntoTheChosenDefectiveWarehouse()
        Dim pick As Action(Of Form) = Sub(f)
                                          Dim combo = CType(f, frmSelectDefectiveWarehouse).cmbWH
                                          combo.SelectedItem = combo.Items.Cast(Of ComboBoxItem).First(Function(i) i.WH.Name = "Defective Goods")
                                          Dialogs.Click("OK")(f)
                                      End Sub
        Using frm = OpenPO("1004")
            Scan(frm, "WID-100")
            Using d As New Dialogs(pick)
                frm.btnSave.PerformClick()
            End Using
            Assert.Equal(3, Stored(1004).Receives.Single().WarehouseID)
        End Using
        ' With an empty warehouse list, OK leaves SelectedWH as Nothing.
        Using dlg As New frmSelectDefectiveWarehouse(New List(Of POServices.Warehouse))
            dlg.Show()
            dlg.btnOK.PerformClick()
            Assert.Null(dlg.SelectedWH)
        End Using
    End Sub

    ''' <summary>
    ''' On Yes, Close PO sets the order's status on the service to Closed and hides the button.
    ''' </summary>
    <Fact>
    Public Sub ClosePOClosesItOnTheService()
        Using frm = OpenPO("1003")
            Using d As New Dialogs(Dialogs.Click("Yes"))
                frm.btnClosePO.PerformClick()
            End Using
            Assert.Equal(POServices.PurchaseStatus.Closed, Stored(1003).Purchase.Status)
            Assert.False(frm.btnClosePO.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Copy SKU takes the SKU of the selected row.
    ''' </summary>
    <Fact>
    Public Sub CopySKUPutsTheSelectedSkuOnTheClipboard()
        Using frm = OpenPO("1001")
            Row(frm, "WID-200").Selected = True
            frm.CopySKUToolStripMenuItem.PerformClick()
            Assert.Equal("WID-200", Clipboard.GetText())
        End Using
    End Sub

    ''' <summary>
    ''' SpoolPrinter points the label printer option at a folder, and printed pages land there as
    ''' files. Create Picklist for the selected WID-100 shows the panel with picklist number 701.
    ''' </summary>
    <Fact>
    Public Sub APicklistOfTheBackorderedOrdersIsCreatedAndPrinted()
        AppSettingsRB.AllowPrintPicklist = True
        Dim printer = SpoolPrinter()
        Using frm = OpenPO("1001")
            Row(frm, "WID-100").Selected = True
            frm.CreatePicklistToolStripMenuItem.PerformClick()
            Assert.True(frm.pnlPickList.Visible)
            Assert.Equal("701", frm.tbPicklist.Text)
            frm.tbPicklist.Text = "999"
            frm.btnPrint.PerformClick()
            ' Printing 999 finds nothing and shows lblNoInvoices. Printing 701 writes one job with
            ' a single page file, and the panel then hides.
            Assert.True(frm.lblNoInvoices.Visible)
            frm.tbPicklist.Text = "701"
            frm.btnPrint.PerformClick()
            Assert.Single(Directory.GetFiles(printer, "job-0001-page-*.png"))
            ' Printed, the panel no longer covers Close PO Window.
            Assert.False(frm.pnlPickList.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Thermal ZPL labels land in the folder as a single .prn file. With DefaultTo1 off, the label
    ''' count follows the 2 scanned units, which the ZPL print-quantity command carries as ^PQ2.
    ''' Only the ticked WID-200 is printed, and the file is read after the window has closed.
    ''' </summary>
    <Fact>
    Public Sub LabelsOfTheTickedItemsArePrinted()
        Dim printer = SpoolPrinter()
        AppSettingsRB.IsLabelPrinterThermal = True
        AppSettingsRB.UseZPL = True
        AppSettingsRB.DefaultTo1 = False
        Using frm = OpenPO("1001")
            Scan(frm, "WID-200")
            Scan(frm, "WID-200")
            Row(frm, "WID-200").Checked = True
            frm.btnPrintLabels.PerformClick()
        End Using
        Dim job = File.ReadAllText(Directory.GetFiles(printer, "*.prn").Single())
        Assert.Contains("WID-200", job)
        Assert.DoesNotContain("WID-100", job)
        Assert.Contains("^PQ2", job)
    End Sub

    ''' <summary>
    ''' AckNotes shows the note panel on opening and blocks Save with a message until btnNote
    ''' acknowledges the notes. The second save then stores 1 unit.
    ''' </summary>
    <Fact>
    Public Sub NotesAreAcknowledgedBeforeSavingAndAdded()
        AppSettingsRB.AckNotes = True
        Using frm = OpenPO("1001")
            Assert.True(frm.pnlNote.Visible)
            Scan(frm, "WID-100")
            Using d As New Dialogs(Dialogs.Click("OK"))
                frm.btnSave.PerformClick()
                Assert.Equal({"Please acknowledge the purchase order and vendor notes before saving."}, d.Texts)
            End Using
            frm.btnNote.PerformClick()
            frm.btnSave.PerformClick()
            Assert.Equal(1, Received(1001, "WID-100"))
            ' Add Note takes the typed text, shows it in the notes label with the panel hidden,
            ' and stores it with the order on the service.
            Using d As New Dialogs(Dialogs.Fill("Box 2 was wet"))
                frm.btnAddNote.PerformClick()
            End Using
            Assert.Contains("Box 2 was wet", frm.lblNotes.Text)
            Assert.False(frm.pnlNote.Visible)
            Assert.Contains("Box 2 was wet", Stored(1001).Notes.Select(Function(n) n.Note))
        End Using
    End Sub

    ''' <summary>
    ''' The window is not in a Using block because Button1 closes it; the base class disposes it at
    ''' the end. With an unsaved unit, No keeps the window open.
    ''' </summary>
    <Fact>
    Public Sub ClosingAsksAboutUnsavedQuantitiesAndGivesTheLockBack()
        Dim frm = OpenPO("1001")
        Scan(frm, "WID-100")
        Using d As New Dialogs(Dialogs.Click("No"))
            frm.Button1.PerformClick()
            Assert.Equal({"Some quantities are marked as received but not saved. Discard them?"}, d.Texts)
        End Using
        Assert.True(frm.Visible)
        Using d As New Dialogs(Dialogs.Click("Yes"))
            frm.Button1.PerformClick()
        End Using
        ' Yes closes the window and releases the lock exactly once. The other login then acquires
        ' the lock, and the assertion checks the holder it reports.
        Assert.False(frm.Visible)
        Assert.Equal(1, service.Calls("ReceiveLock_Release"))
        Using clerk As New POServices.POServices() With {.AuthHeaderValue = New POServices.AuthHeader With {.UserName = "clerk", .Password = "clerk"}}
            Assert.Equal(8, clerk.ReceiveLock_Acquire(1001, 30).LockedBy)
        End Using
    End Sub

    ''' <summary>Log out (or exit) closes the window without asking, and it gives the lock back with the login it took it with.</summary>
    <Fact>
    Public Sub LoggingOutClosesWithoutAskingAndGivesTheLockBack()
        ' LogOut(True) closes the window without any dialog despite the unsaved unit. The lock is
        ' released, so the other login can acquire it.
        Dim frm = OpenPO("1001")
        Scan(frm, "WID-100")
        Using d As New Dialogs()
            frmMainGrid.LogOut(True)
            Assert.Empty(d.Texts)
        End Using
        Assert.False(frm.Visible)
        Using clerk As New POServices.POServices() With {.AuthHeaderValue = New POServices.AuthHeader With {.UserName = "clerk", .Password = "clerk"}}
            Assert.Equal(8, clerk.ReceiveLock_Acquire(1001, 30).LockedBy)
        End Using
    End Sub

    ''' <summary>
    ''' RMA 502 has two rows. CBL-HDMI is marked once and CBL-USB-C twice, once by UPC and once by
    ''' its SKU in lower case, so SKU matching ignores case.
    ''' </summary>
    <Fact>
    Public Sub AnRMAIsFoundScannedAndReceived()
        Using frm = OpenRMA()
            frm.tbRMA.Text = "502"
            frm.btnFind.PerformClick()
            Assert.Equal(2, frm.lvItems.Items.Count)
            For Each code In {"CBL-HDMI", "098765432109", "cbl-usb-c"}
                frm.tbSKU.Text = code
                frm.btnMark.PerformClick()
            Next
            Using d As New Dialogs(Dialogs.Click("OK"), Dialogs.Click("OK"))
                frm.tbSKU.Text = "CBL-HDMI"
                frm.btnMark.PerformClick()
                frm.tbSKU.Text = "WID-100"
                frm.btnMark.PerformClick()
                ' A second CBL-HDMI is refused because all of its returned units are received, and
                ' WID-100 is refused as not on the RMA. After saving, column 5 shows 1 and 2, and
                ' the service holds the same quantities.
                Assert.Equal({"Every returned unit of CBL-HDMI is received.", "WID-100 is not on RMA # 502."}, d.Texts)
            End Using
            frm.btnSave.PerformClick()
            Assert.Equal({"1", "2"}, frm.lvItems.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(5).Text))
        End Using
        Using ps = WebHelper.GetPurchaseOrderService()
            Assert.Equal({1, 2}, ps.RMAGetDetails(502, 0).Items.Select(Function(i) i.QtyReceived))
        End Using
    End Sub
End Class
