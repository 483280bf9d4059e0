Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports ReceiveBridge
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge

''' <summary>
''' A net10 stand-in of stubs/ (the scale hub, the support hub) on a free port of 127.0.0.1, stopped
''' on Dispose; Post calls one of its endpoints.
''' </summary>
Public NotInheritable Class HubStandIn
    Implements IDisposable

    Private ReadOnly process As Process
    Public ReadOnly Property Url As String

    Public Sub New(project As String, ParamArray args As String())
        Url = "http://127.0.0.1:" & FreePort()
        process = Process.Start(New ProcessStartInfo("dotnet", $"""{StandIn.Dll(project)}"" --urls {Url} {String.Join(" ", args)}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        process.BeginOutputReadLine()
        process.BeginErrorReadLine()
        WaitFor(Function()
                    Try
                        Using client As New TcpClient("127.0.0.1", New Uri(Url).Port)
                            Return True
                        End Using
                    Catch ex As SocketException
                        Return False
                    End Try
                End Function, "The stand-in did not start.")
    End Sub

    ''' <summary>A port of 127.0.0.1 that nothing listens on.</summary>
    Public Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    Public Function Post(pathAndQuery As String, Optional body As String = "", Optional contentType As String = "application/json") As String
        Using client As New WebClient()
            client.Headers(HttpRequestHeader.ContentType) = contentType
            Return client.UploadString(Url & pathAndQuery, body)
        End Using
    End Function

    Public Function [Get](pathAndQuery As String) As String
        Using client As New WebClient()
            Return client.DownloadString(Url & pathAndQuery)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not process.HasExited Then process.Kill()
        process.WaitForExit(5000)
        process.Dispose()
    End Sub
End Class

''' <summary>
''' The devices: labels printed on the printer stand-in and read back, the 4D scale read through its
''' client, the scanner as a keyboard, and the main window answering the support hub.
''' </summary>
Public Class DevicesTests
    Inherits RegistryScope

    Private ReadOnly printers As New SpoolPrinters("Zebra", "Laser")

    Public Overrides Sub Dispose()
        printers.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>A call to a stand-in off the UI thread, the UI's messages pumped meanwhile (the window answers the hub on it).</summary>
    Private Shared Function Pumped(Of T)(request As Func(Of T)) As T
        Dim running = Threading.Tasks.Task.Run(request)
        WaitFor(Function() running.IsCompleted, "The stand-in did not answer.")
        Return running.Result
    End Function

    Private Shared Function Thermal(zpl As Boolean, stock3x1 As Boolean) As LabelSettings
        Return New LabelSettings With {.PrinterName = "Zebra", .IsThermal = True, .UseZPL = zpl, .Stock3x1 = stock3x1}
    End Function

#Region "Jobs"

    <Fact>
    Public Sub TheScaleTestShowsTheWeightOfTheActivatedScale()
        Using hub As New HubStandIn("ScaleHub", "--weight", "2.5")
            Global.ReceiveBridge.My.MySettings.Default("Skustack_Scale_HubURL") = hub.Url & "/hubs/receiver"
            AppSettingsRB.Activate4DScale = True
            Using frm As New frmTesting(AppSettingsRB.Get4DScaleHub())
                frm.Show()
                WaitFor(Function() frm.lblReading.Text = "2.5 lb", "The scale test showed " & frm.lblReading.Text & " / " & frm.lblStatus.Text)
            End Using
        End Using
    End Sub

    Private Function OpenMainWindowOnTheHub(service As StandIn, hub As HubStandIn) As frmMainGrid
        service.UseForProgram()
        AppSettings.TeamName = "team1"
        UseHub(hub.Url)
        Dim frm As New frmMainGrid(Nothing, True)
        frm.Show()
        WaitFor(Function() hub.Get("/admin/installations").Contains("team1"), "The main window did not register with the hub.")
        Return frm
    End Function

    ''' <summary>The hub's support user asks for the settings, pushes two and logs the user out.</summary>
    <Fact>
    Public Sub TheMainWindowAnswersTheSupportHub()
        AppSettingsRB.LabelStock3x1 = True
        Using service As New StandIn(), hub As New HubStandIn("RtcSenderHub"), frm = OpenMainWindowOnTheHub(service, hub)
            Dim settings = Pumped(Function() hub.Post("/admin/settings/request"))
            Assert.Contains("""LabelStock3x1"":""1""", settings)
            Assert.Contains("""Username"":""demo""", settings)
            Assert.DoesNotContain("Password", settings)

            Pumped(Function() hub.Post("/admin/settings/push?force=true", "{""LabelStock3x1"":""0"",""UseZPL"":""1""}"))
            WaitFor(Function() hub.Get("/admin/received?method=SettingsApplied").Contains("UseZPL"), "The pushed settings were not applied.")
            Assert.False(AppSettingsRB.LabelStock3x1)
            Assert.True(AppSettingsRB.UseZPL)

            Pumped(Function() hub.Post("/admin/print?printer=Zebra", "^XA^FDfrom support^FS^XZ", "text/plain"))
            WaitFor(Function() hub.Get("/admin/received?method=PrintJobCompleted").Contains("""isSuccessful"":true"), "The print job was not done.")
            Assert.Equal("^XA^FDfrom support^FS^XZ", File.ReadAllText(printers.Jobs("Zebra").Single()))

            Pumped(Function() hub.Post("/admin/logout"))
            WaitFor(Function() frm.IsDisposed, "The forced logout did not close the main window.")
            Assert.True(frmMainGrid.isLogOutOnly)
        End Using
    End Sub

#End Region

#Region "Rules"

    ''' <summary>Each stock and thermal language sets the label's width in dots (203 dpi) and its own barcode and text commands.</summary>
    <Theory>
    <InlineData(True, False, "^PW406^LL203", "^BCN,70,N,N,N^FH\^FDSKU-9^FS", "^FO10,116^A0N,20,20^FH\^FDSKU: SKU-9^FS")>
    <InlineData(False, True, "q609" & vbLf & "Q203,24", "B10,36,0,1,2,2,70,N,""SKU-9""", "A10,116,0,2,1,1,N,""SKU: SKU-9""")>
    Public Sub ThermalLabelsFollowTheStockAndTheLanguage(zpl As Boolean, stock3x1 As Boolean, size As String, barcode As String, skuLine As String)
        Dim commands = LabelPrinter.GetLabelCommands(New ProductLabel("SKU-9", "Gadget"), Thermal(zpl, stock3x1))
        Assert.Contains(size, commands)
        Assert.Contains(barcode, commands)
        Assert.Contains(skuLine, commands)
        Assert.EndsWith(If(zpl, "^PQ1" & vbLf & "^XZ" & vbLf, "P1" & vbLf), commands)
    End Sub

    <Fact>
    Public Sub CommandCharactersInTheDataAreEscaped()
        Dim label As New ProductLabel("A^B~C\D", "12"" ""pipe""")
        Dim zpl = LabelPrinter.GetLabelCommands(label, Thermal(True, False))
        Assert.Contains("^FH\^FDA\5EB\7EC\5CD^FS", zpl)
        Dim epl = LabelPrinter.GetLabelCommands(label, Thermal(False, False))
        Assert.Contains("A10,8,0,3,1,1,N,""12\"" \""pipe\""""", epl)
        Assert.Contains("""A^B~C\\D""", epl)
    End Sub

    ''' <summary>The barcode carries the FNSKU when that line is printed and known; lines are left out when not chosen or not known.</summary>
    <Fact>
    Public Sub TheChosenLinesAndTheBarcodeValue()
        Dim settings = Thermal(True, True)
        settings.ShowFNSKU = True
        Dim withFnsku As New ProductLabel("SKU-1", "Name", "B-2", "X00FN")
        Assert.Equal("X00FN", LabelPrinter.GetBarcodeValue(withFnsku, settings))
        Assert.Equal({"SKU: SKU-1", "Loc: B-2", "FNSKU: X00FN"}, LabelPrinter.GetTextLines(withFnsku, settings))
        Assert.Equal("SKU-1", LabelPrinter.GetBarcodeValue(New ProductLabel("SKU-1", "Name"), settings))
        Assert.Empty(LabelPrinter.GetTextLines(New ProductLabel("SKU-1", "Name"), New LabelSettings With {.ShowSKU = False}))

        settings.Barcodes = False
        Assert.DoesNotContain("^BC", LabelPrinter.GetLabelCommands(withFnsku, settings))
    End Sub

    ''' <summary>A laser printer gets the labels drawn side by side: 3x1" labels go 2 across and 10 down a Letter page.</summary>
    <Fact>
    Public Sub LaserLabelsAreDrawnOnAsManyPagesAsTheyTake()
        Dim settings As New LabelSettings With {.PrinterName = "Laser", .IsThermal = False, .Stock3x1 = True}
        LabelPrinter.Print({New ProductLabel("SKU-1", "First", copies:=20), New ProductLabel("SKU-2", "Second")}, settings)
        Dim pages = printers.Jobs("Laser")
        Assert.Equal({"job-0001-page-1.png", "job-0001-page-2.png"}, pages.Select(Function(p) Path.GetFileName(p)))
        Using page As New Bitmap(pages(1))
            ' The second page holds one label at its top left; the rest of the page stays white.
            Assert.Equal(Color.White.ToArgb(), page.GetPixel(page.Width \ 2, page.Height \ 2).ToArgb())
            Assert.True(Enumerable.Range(120, 200).Any(Function(x) page.GetPixel(x, 190).ToArgb() <> Color.White.ToArgb()))
        End Using
    End Sub

    <Fact>
    Public Sub NoPrinterChosenOrNotInstalledIsToldAndNothingIsPrinted()
        Dim label = {New ProductLabel("SKU-1", "Name")}
        Dim noPrinter = Assert.Throws(Of PrinterException)(Sub() LabelPrinter.Print(label, New LabelSettings With {.IsThermal = True}))
        Assert.Contains("No label printer is selected", noPrinter.Message)
        Dim unknown = Assert.Throws(Of PrinterException)(Sub() LabelPrinter.Print(label, New LabelSettings With {.PrinterName = "Gone", .IsThermal = True}))
        Assert.Contains("""Gone"" is not installed", unknown.Message)
        Assert.Empty(printers.Jobs("Zebra"))
        Assert.Contains("Zebra", LabelPrinter.GetInstalledPrinters())
    End Sub

    ''' <summary>A scanner that types a return ends the text with a new line at once (the pause of one that does not is tested with the main window and the options).</summary>
    <Fact>
    Public Sub TheScannerTypeIsRecognizedFromTypedInput()
        ' The verdict is shown in a message box; it is answered as soon as it opens.
        Using frm As New frmRecognizeBarcodeScanner(), d As New Dialogs(Dialogs.Click("OK"))
            frm.Show()
            Dim started = DateTime.Now
            frm.TextBox1.Text = "0123456789" & vbLf
            WaitFor(Function() frm.DialogResult = DialogResult.OK, "No verdict.")
            Assert.False(frm.AutoHit)
            Assert.True((DateTime.Now - started).TotalSeconds < 1.5)
        End Using
    End Sub

#End Region

End Class
