Imports System.IO
Imports ReceiveBridge
Imports ShipBridge
Imports ShipBridge.SCOrdersWebService

''' <summary>
''' The options window on the stand-in service: every control shows its stored setting, Save writes
''' them back (Cancel does not), and its buttons do their jobs.
''' </summary>
Public Class OptionsTests
    Inherits RegistryScope

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own service, started here
    ''' and stopped in Dispose.
    ''' </summary>
    Private ReadOnly service As New StandIn()

    Public Sub New()
        ' This points the program's settings at this service before any options window loads its
        ' lists.
        service.UseForProgram()
    End Sub

    ''' <summary>
    ''' The service is stopped before the base Dispose runs.
    ''' </summary>
    Public Overrides Sub Dispose()
        service.Dispose()
        MyBase.Dispose()
    End Sub

    Private Shared Function Open() As frmOptions
        ' The window is shown modeless so the test keeps control. DoEvents lets the load handlers
        ' fill the controls from the settings and the service.
        Dim frm As New frmOptions()
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Clicks the button and waits for the box it opens.</summary>
    Private Shared Sub Click(button As Button, boxes As Dialogs)
        ' Dialogs adds a text when a box first comes on top, so a longer Texts means the box
        ' opened by this click has appeared. The wait lasts up to 30 seconds.
        Dim before = boxes.Texts.Count
        button.PerformClick()
        WaitFor(Function() boxes.Texts.Count > before, "Timed out.", 30)
    End Sub

    <Fact>
    Public Sub OptionsShowTheStoredSettingsAndSaveWritesTheChangesBack()
        AppSettingsRB.HideTotals = True
        AppSettingsRB.PurchaseOrdersPerChunk = 12
        AppSettings.AutoLogOffMinutes = 15
        ' Location 2 and station 3 are shown by name from the service's lists: Annex and Annex
        ' Desk.
        AppSettings.LocationID = 2
        AppSettings.StationID = 3
        AppSettingsRB.VendorNameToSkipSerialNumberPrompt = "Acme"
        Using frm = Open()
            Assert.True(frm.cbHideTotals.Checked)
            Assert.Equal(12D, frm.nudPOChunks.Value)
            Assert.True(frm.cbAutoLogOffMin.Checked)
            Assert.Equal(15D, frm.nudAutoLogOffMin.Value)
            Assert.Equal("Annex", CType(frm.tbLocation.SelectedItem, Location).LocationName)
            Assert.Equal("Annex Desk", CType(frm.tbStation.SelectedItem, ShippingStation).StationName)
            Assert.Equal("Acme", frm.tbSkipSerialNumberPromptForVendor.Text)
            Assert.Equal("demo", frm.tbUsername.Text)

            frm.cbHideTotals.Checked = False
            frm.cbNoAutoDl.Checked = True
            ' Unticking auto log-off stores 0 minutes.
            frm.cbAutoLogOffMin.Checked = False
            ' Choosing the first location reloads the stations and picks the first one, so both
            ' IDs are saved as 1.
            frm.tbLocation.SelectedIndex = 0
            frm.tbTeamName.Text = "acme"
            frm.btnSave.PerformClick()

            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Assert.False(AppSettingsRB.HideTotals)
        Assert.True(AppSettings.DownloadOnDemand)
        Assert.Equal(0, AppSettings.AutoLogOffMinutes)
        Assert.Equal({1, 1}, {AppSettings.LocationID, AppSettings.StationID})
        Assert.Equal("acme", AppSettings.TeamName)
        ' The chunk size was not touched, so Save keeps 12.
        Assert.Equal(12, AppSettingsRB.PurchaseOrdersPerChunk)
    End Sub

    <Fact>
    Public Sub TheMainWindowActsOnTheSavedOptions()
        Using frm = Open()
            ' With no automatic download, the new main window makes no search until Refresh is
            ' clicked. It then lists four POs with the totals hidden.
            frm.cbNoAutoDl.Checked = True
            frm.cbHideTotals.Checked = True
            frm.btnSave.PerformClick()
        End Using
        Using grid As New frmMainGrid(Nothing, True)
            grid.Show()
            Application.DoEvents()
            Assert.Equal(0, service.Calls("FindPurchaseOrders"))
            grid.btnRefresh.PerformClick()
            WaitFor(Function() grid.btnRefresh.Enabled, "Timed out.", 30)
            Dim rows = CType(grid.Controls.Find("grdMain", True).Single(), Telerik.WinControls.UI.RadGridView)
            Assert.Equal(4, rows.Rows.Count)
            Assert.False(rows.Columns("GrandTotal").IsVisible)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutRequireLoginTheSavedLoginOpensTheMainWindowAtOnce()
        ' The entry window then skips the login, hides itself and opens the main window with the
        ' saved login.
        AppSettings.RequireLogin = False
        Using login As New frmEntryPoint()
            login.Show()
            WaitFor(Function() Application.OpenForms.OfType(Of frmMainGrid)().Any(), "Timed out.", 30)
            Assert.False(login.Visible)
            Dim grid = Application.OpenForms.OfType(Of frmMainGrid)().Single()
            WaitFor(Function() grid.btnRefresh.Enabled, "Timed out.", 30)
            grid.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CancelLeavesEverySettingAsItWas()
        ' This takes a snapshot of every stored value; after Cancel the whole set must match it.
        Dim before = RegistryManager.GetAll()
        Using frm = Open()
            frm.cbSerials.Checked = Not frm.cbSerials.Checked
            frm.tbUsername.Text = "someone"
            frm.btnCancel.PerformClick()
            Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        End Using
        Assert.Equal(before, RegistryManager.GetAll())
    End Sub

    <Fact>
    Public Sub TestConnectionTellsAGoodLoginFromAWrongPassword()
        ' There are two OK answers, one for each test result box, in order.
        Using d As New Dialogs(Dialogs.Click("OK"), Dialogs.Click("OK"))
            Using frm = Open()
                Click(frm.btnTest, d)
                frm.tbPassword.Text = "wrong"
                Click(frm.btnTest, d)
            End Using
            Assert.Equal({"Connection test succeeded.", "Connection test failed: Invalid username or password."}, d.Texts)
        End Using
        ' Testing the connection does not store the typed password.
        Assert.Equal("demo", AppSettings.Password)
    End Sub

    <Fact>
    Public Sub ChoosingALocationListsItsStations()
        Using frm = Open()
            ' The station list follows the chosen location.
            frm.tbLocation.SelectedIndex = 0
            Assert.Equal({"Dock 1", "Dock 2"}, frm.tbStation.Items.Cast(Of ShippingStation).Select(Function(s) s.StationName))
            frm.tbLocation.SelectedIndex = 1
            Assert.Equal({"Annex Desk"}, frm.tbStation.Items.Cast(Of ShippingStation).Select(Function(s) s.StationName))
        End Using
    End Sub

    <Fact>
    Public Sub SavedLoginsAreAddedUsedAndRemoved()
        ' Opening the admin tab asks for the password, which Fill answers with demo.
        Using d As New Dialogs(Dialogs.Fill("demo")), frm = Open()
            frm.tcPages.SelectedTab = frm.tpAdmin
            ' The first Add stores the current login, and the second stores other with pw.
            frm.btnLoginAdd.PerformClick()
            frm.tbUsername.Text = "other"
            frm.tbPassword.Text = "pw"
            frm.btnLoginAdd.PerformClick()
            Assert.Equal(2, frm.lvLogins.Items.Count)

            frm.lvLogins.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "demo").Selected = True
            Assert.True(frm.btnLoginUse.Enabled)
            ' Use copies the selected login into the fields and clears the admin URL box.
            frm.btnLoginUse.PerformClick()
            Assert.Equal({"demo", "demo"}, {frm.tbUsername.Text, frm.tbPassword.Text})
            Assert.Equal("", frm.tbWebURLAdmin.Text)

            ' Remove takes out the selected demo entry, so Save keeps only other, with the service
            ' address ending in /WebService.asmx.
            frm.btnLoginRemove.PerformClick()
            frm.btnSave.PerformClick()
        End Using
        Dim saved = AppSettingsRB.SavedLoginCredentials.Single()
        Assert.Equal({"other", "pw", service.Url & "/WebService.asmx"}, {saved.Username, saved.Password, saved.WebService})
    End Sub

    <Fact>
    Public Sub TheAdminTabOpensOnlyWithThePasswordAndThenCopiesTheCredentials()
        ' The answers come in order: the wrong password, the OK on the refusal, then the right
        ' password on the second try.
        Using d As New Dialogs(Dialogs.Fill("wrong"), Dialogs.Click("OK"), Dialogs.Fill("demo")), frm = Open()
            frm.tcPages.SelectedTab = frm.tpAdmin
            ' The boxes are answered from a timer, so the test waits until both have been seen.
            ' The refusal sends the tab control back to tbWeb and leaves btnCopy off.
            WaitFor(Function() d.Texts.Count = 2, "Timed out.", 30)
            Assert.Equal("Wrong password.", d.Texts(1))
            Assert.Same(frm.tbWeb, frm.tcPages.SelectedTab)
            Assert.False(frm.btnCopy.Enabled)

            ' With the right password the tab stays selected, and Copy puts the credentials on the
            ' clipboard.
            frm.tcPages.SelectedTab = frm.tpAdmin
            Assert.Same(frm.tpAdmin, frm.tcPages.SelectedTab)
            Assert.True(frm.btnCopy.Enabled)
            frm.btnCopy.PerformClick()
            Assert.Contains("Username: demo", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyUsernameIsNotSaved()
        Using d As New Dialogs(Dialogs.Click("OK"))
            Using frm = Open()
                frm.tbUsername.Text = ""
                ' Saving with an empty username shows a box, sets failedValidation and leaves
                ' DialogResult short of OK. The stored username stays demo.
                Click(frm.btnSave, d)
                Assert.True(frm.failedValidation)
                Assert.NotEqual(DialogResult.OK, frm.DialogResult)
            End Using
            Assert.Equal("Please enter your username and password.", d.Texts.Single())
        End Using
        Assert.Equal("demo", AppSettings.Username)
    End Sub

    <Fact>
    Public Sub RestoreShowsTheDefaultsWhichOnlySaveStores()
        AppSettingsRB.Barcodes = False
        AppSettingsRB.ShowVendorID = True
        ' Fill answers the admin password prompt, and Yes confirms the restore.
        Using d As New Dialogs(Dialogs.Fill("demo"), Dialogs.Click("Yes")), frm = Open()
            frm.tcPages.SelectedTab = frm.tpAdmin
            Click(frm.btnRestore, d)
            ' The controls show the defaults, while the stored values stay as set above until Save
            ' writes them. The username is not reset.
            Assert.True(frm.cbBarcodes.Checked)
            Assert.False(frm.cbVendorID.Checked)
            Assert.Equal("demo", frm.tbUsername.Text)
            Assert.False(AppSettingsRB.Barcodes)
            frm.btnSave.PerformClick()
        End Using
        Assert.True(AppSettingsRB.Barcodes)
        Assert.False(AppSettingsRB.ShowVendorID)
        Assert.Equal("demo", AppSettings.Username)
    End Sub

    <Fact>
    Public Sub DependentOptionsAreEnabledWithTheirCheckBox()
        Using frm = Open()
            ' These stay disabled until their parent boxes are ticked, and unticking the chunk box
            ' disables the chunk count.
            Dim dependents = {frm.cbSingleItems, frm.cbAvailQty, frm.cbInvMoreThanZero, frm.cbImpersonate, frm.cbLessZero}
            Assert.All(dependents, Sub(c) Assert.False(c.Enabled))
            frm.cbCrossDock.Checked = True
            frm.cbLinkGrid.Checked = True
            frm.cbQOH.Checked = True
            Assert.All(dependents, Sub(c) Assert.True(c.Enabled))
            frm.cbPOChunks.Checked = False
            Assert.False(frm.nudPOChunks.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RecognizingAScannerThatSendsNoEnterTicksAutoHit()
        ' The barcode is typed with no Enter. OK closes the result box, and the auto-hit box gets
        ' ticked.
        Using d As New Dialogs(Sub(w) Dialogs.Controls(w).OfType(Of TextBox).Single().Text = "012345678905", Dialogs.Click("OK")), frm = Open()
            frm.cbAutoHit.Checked = False
            frm.tcPages.SelectedTab = frm.TabPage1
            Click(frm.Button1, d)
            Assert.Equal({"Recognize scanner type", "Scanner does *not* appear to automatically send a Return character (Enter)."}, d.Texts)
            Assert.True(frm.cbAutoHit.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TheLabelTestPrintsOnTheChosenPrinter()
        Using printers As New SpoolPrinters("Zebra")
            Using d As New Dialogs(Dialogs.Click("OK"))
                Using frm = Open()
                    ' Nothing is saved before the click, so the test label goes out with the
                    ' printer and thermal choices still unsaved on the form.
                    frm.cmbPrinter.SelectedItem = "Zebra"
                    frm.cbIsLabelPrinterThermal.Checked = True
                    frm.cbZPL.Checked = True
                    frm.tcPages.SelectedTab = frm.TabPage2
                    Click(frm.Button2, d)
                End Using
                Assert.Equal("A test label was sent to Zebra.", d.Texts.Single())
            End Using
            ' The job file shows that the label was written for the chosen printer.
            Assert.StartsWith("^XA", File.ReadAllText(printers.Jobs("Zebra", "*.prn").Single()))
        End Using
    End Sub

    <Fact>
    Public Sub TheScaleTestSaysWhenNoScaleIsConnected()
        Using frm = Open()
            frm.tcPages.SelectedTab = frm.TabPage1
            ' No scale hub is started in this test. The testing window opened by the button shows
            ' the client library's not-connected message once its attempt ends.
            frm.btnScale.PerformClick()
            Dim test = Application.OpenForms.OfType(Of frmTesting)().Single()
            WaitFor(Function() test.lblStatus.Text.Length > 0, "Timed out.", 30)
            Assert.Equal(New Skustack.Scale.Api.Client.SignalR.Contracts.ScaleNotConnectedException().Message, test.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheFourDScaleIsActivatedSelectedReadTaredAndKept()
        Dim account As String = Nothing
        ' There are four OK answers for the four result boxes: the reading, the tare, the reading
        ' again and the account address.
        Using d As New Dialogs(Dialogs.Click("OK"), Dialogs.Click("OK"), Dialogs.Click("OK"), Dialogs.Click("OK"))
            Using hub As New HubStandIn("ScaleHub", "--weight", "2.5")
                account = hub.Url & "/account"
                ' This points the scale client at the hub started here, which reports 2.5.
                Global.ReceiveBridge.My.MySettings.Default("Skustack_Scale_HubURL") = hub.Url & "/hubs/receiver"
                Using frm = Open()
                    frm.tcPages.SelectedTab = frm.tpEnhancements
                    frm.cbActivate4DScale.Checked = True
                    ' Ticking Activate connects asynchronously, and the scale menu exists only
                    ' some time after the button is clicked, so both are waited for.
                    WaitFor(Function() frm.lbl4DScaleStatus.Text = "Status: connected", "Timed out.", 30)
                    frm.btnSelect4DScale.PerformClick()
                    WaitFor(Function() frm.btnSelect4DScale.ContextMenuStrip IsNot Nothing, "Timed out.", 30)
                    frm.btnSelect4DScale.ContextMenuStrip.Items(0).PerformClick()
                    Assert.Equal("Selected scale: 4D-0001", frm.lblSelected4DScale.Text)
                    Click(frm.btnGetReadings4DScale, d)
                    Click(frm.btnTare4DScale, d)
                    Click(frm.btnGetReadings4DScale, d)
                    ' Nothing opens a web page here: the message names the address.
                    Click(frm.btnGoToAccount4DScale, d)
                    ' Saving keeps the hub connection and stores the activation and the chosen
                    ' scale.
                    frm.btnSave.PerformClick()
                    Assert.NotNull(frm.currentHub)
                End Using
            End Using
            Assert.Equal({"2.5 lb", "The scale has been tared.", "0 lb", "Could not open " & account}, d.Texts)
        End Using
        Assert.True(AppSettingsRB.Activate4DScale)
        Assert.Equal("4D-0001", AppSettingsRB.Selected4DScale)
    End Sub

    ''' <summary>Every check box keeps its own setting: all of them turned over come back turned over.</summary>
    <Fact>
    Public Sub EveryCheckBoxComesBackAfterSaving()
        Dim boxes As Dictionary(Of String, Boolean)
        ' RestrictWH is a shared field; it is kept here and put back at the end so later tests see
        ' the value it had before.
        Dim restrictWH = frmMainGrid.RestrictWH
        Using frm = Open()
            ' cbActivate4DScale is left out, since ticking it starts a scale connection.
            Dim all = Dialogs.Controls(frm).OfType(Of CheckBox).Where(Function(c) c IsNot frm.cbActivate4DScale).ToList()
            For Each box In all
                box.Checked = Not box.Checked
            Next
            ' These are the names and new states after the flip, and the reopened window must show
            ' every one of them.
            boxes = all.ToDictionary(Function(c) c.Name, Function(c) c.Checked)
            frm.btnSave.PerformClick()
        End Using
        Using frm = Open()
            Assert.Equal(boxes, Dialogs.Controls(frm).OfType(Of CheckBox).Where(Function(c) boxes.ContainsKey(c.Name)).ToDictionary(Function(c) c.Name, Function(c) c.Checked))
        End Using
        frmMainGrid.RestrictWH = restrictWH
    End Sub
End Class
