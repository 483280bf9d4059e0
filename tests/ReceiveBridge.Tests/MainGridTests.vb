Imports System.IO
Imports ReceiveBridge
Imports ShipBridge
Imports Telerik.WinControls.UI

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main grid lists the stand-in service's records through the program's own search, chunks and
''' rows, with the program's settings pointed at the stand-in.
''' </summary>
Public Class MainGridTests
    Inherits RegistryScope

    Private service As StandIn

    ''' <summary>Starts the stand-in and points the program's settings at it, logged in as demo.</summary>
    Friend Shared Function Connect(Optional seedFile As String = Nothing) As StandIn
        Dim service = New StandIn(seedFile)
        service.UseForProgram()
        Return service
    End Function

    Public Overrides Sub Dispose()
        service?.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>Pumps the window's messages until the list has loaded and the controls are back on.</summary>
    Friend Shared Sub WaitForList(frm As frmMainGrid)
        WaitFor(Function() frm.btnRefresh.Enabled, "The list did not finish loading.", 120)
    End Sub

    Friend Shared Function IDs(frm As frmMainGrid, gridName As String) As String()
        Dim grid = CType(frm.Controls.Find(gridName, True).Single(), RadGridView)
        Return grid.Rows.Select(Function(r) CStr(r.Cells("ID").Value)).ToArray()
    End Function

    Friend Shared Function Open() As frmMainGrid
        Dim frm As New frmMainGrid(Nothing, True)
        frm.Show()
        WaitForList(frm)
        Return frm
    End Function

    Friend Shared Sub ShowMode(frm As frmMainGrid, mode As ToolStripItem)
        mode.PerformClick()
        WaitForList(frm)
        frm.btnRefresh.PerformClick()
        WaitForList(frm)
    End Sub

    <Fact>
    Public Sub EachModeListsItsRecordsFromTheService()
        service = Connect()
        Using frm = Open()
            Assert.Equal({"1001", "1002", "1003", "1004"}, IDs(frm, "grdMain"))

            ShowMode(frm, frm.ModePOReceived)
            Assert.Equal({"1005", "1006"}, IDs(frm, "grdReceived"))

            ShowMode(frm, frm.ModeRMA)
            Assert.Equal({"501", "502", "503"}, IDs(frm, "grdRMA"))
            Assert.Equal(0, service.Calls("RMA_GetOrderIDs"))

            ' The status bar shows the counts of the mode shown.
            frm.ModePO.PerformClick()
            Assert.Equal({"Loaded 4 of 4 orders", "Showing 4 of 4"}, {frm.CurrentStatusLabel.Text, frm.TotalNumberOfOrders.Text})
        End Using
    End Sub

    <Fact>
    Public Sub OnlyOrderedPOsKeepsTheOpenModeToOrderedPurchaseOrders()
        service = Connect()
        AppSettingsRB.OnlyOrderedPOs = True
        Using frm = Open()
            Assert.Equal({"1001", "1003"}, IDs(frm, "grdMain"))
        End Using
    End Sub

    ''' <summary>Four open purchase orders are fetched in chunks of three, or one at a time when chunks are off or the service asks for it.</summary>
    <Theory>
    <InlineData(True, False, 2)>
    <InlineData(False, False, 4)>
    <InlineData(True, True, 4)>
    Public Sub PurchaseOrdersAreFetchedInChunks(inChunks As Boolean, serviceWantsOneOrderChunks As Boolean, expectedFetches As Integer)
        Dim seed As String = Nothing
        If serviceWantsOneOrderChunks Then
            Dim original = Path.Combine(StandIn.RepositoryRoot(), "stubs", "SoapStandIn", "seed.json")
            seed = Path.GetTempFileName()
            File.WriteAllText(seed, File.ReadAllText(original).Replace("""useOneOrderChunks"": false", """useOneOrderChunks"": true"))
        End If
        service = Connect(seed)
        AppSettingsRB.LoadPOsInChunks = inChunks
        AppSettingsRB.PurchaseOrdersPerChunk = 3
        Using frm = Open()
            Assert.Equal(4, IDs(frm, "grdMain").Length)
            Assert.Equal(expectedFetches, service.Calls("GetPurchaseOrderInfos"))
        End Using
        If seed IsNot Nothing Then File.Delete(seed)
    End Sub
End Class
