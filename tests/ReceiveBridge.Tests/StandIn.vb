Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Starts the SOAP stand-in (stubs/SoapStandIn) on a free port of 127.0.0.1 and stops it on
''' Dispose. Calls counts the calls of an operation it was sent.
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    Private ReadOnly process As Process

    Public ReadOnly Property Url As String

    Public Sub New(Optional seedFile As String = Nothing)
        Dim args = $"""{Dll("SoapStandIn")}"" --port 0"
        If seedFile IsNot Nothing Then args &= $" --seed ""{seedFile}"""
        process = Process.Start(New ProcessStartInfo("dotnet", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim ready As New Threading.ManualResetEventSlim()
        Dim address As String = Nothing
        AddHandler process.OutputDataReceived,
            Sub(s, e)
                If e.Data Is Nothing Then Return
                If e.Data.StartsWith("SoapStandIn listening on ") Then
                    address = e.Data.Substring("SoapStandIn listening on ".Length)
                    ready.Set()
                End If
            End Sub
        process.BeginOutputReadLine()
        If Not ready.Wait(TimeSpan.FromSeconds(60)) Then
            Dispose()
            Throw New TimeoutException("The SOAP stand-in did not start.")
        End If
        Url = address
    End Sub

    ''' <summary>The folder of All.slnx, above the test's output folder.</summary>
    Public Shared Function RepositoryRoot() As String
        Dim root As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(root.FullName, "All.slnx"))
            root = root.Parent
        End While
        Return root.FullName
    End Function

    ''' <summary>The newest build of the stand-in stubs/project.</summary>
    Public Shared Function Dll(project As String) As String
        Return Directory.GetFiles(Path.Combine(RepositoryRoot(), "stubs", project, "bin"), project & ".dll", SearchOption.AllDirectories).
            OrderByDescending(Function(f) File.GetLastWriteTimeUtc(f)).First()
    End Function

    ''' <summary>
    ''' How many calls of the operation the stand-in has had, asked of the stand-in itself: its
    ''' printed lines are read on another thread and may not all be in yet.
    ''' </summary>
    Public Function Calls(operation As String) As Integer
        Using web As New Net.WebClient()
            Return CInt(web.DownloadString(Url & "/calls/" & operation))
        End Using
    End Function

    ''' <summary>Points the program's settings at this stand-in and logs in as demo.</summary>
    Public Sub UseForProgram()
        ShipBridge.AppSettings.Username = "demo"
        ShipBridge.AppSettings.Password = "demo"
        ShipBridge.AppSettings.WebServiceURL = ""
        Global.ReceiveBridge.My.MySettings.Default("ReceiveBridge_POServices_POServices") = Url & "/POServices.asmx"
        Global.ReceiveBridge.My.MySettings.Default("ShipBridge_SCOrdersWebService_WebService") = Url & "/WebService.asmx"
        Global.ReceiveBridge.WebHelper.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not process.HasExited Then process.Kill()
            process.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        process.Dispose()
    End Sub
End Class

''' <summary>
''' The printer stand-in (stubs/PrinterSpool) for a test: a spool folder with a folder for each
''' printer named, which RB_PRINTER_SPOOL points at until Dispose removes it.
''' </summary>
Public NotInheritable Class SpoolPrinters
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "rb-spool-" & Guid.NewGuid().ToString("N"))

    Public Sub New(ParamArray printers As String())
        For Each printer In printers
            Directory.CreateDirectory(Folder(printer))
        Next
        Environment.SetEnvironmentVariable("RB_PRINTER_SPOOL", root)
    End Sub

    ''' <summary>The printer's folder, which keeps the jobs it is sent.</summary>
    Public Function Folder(printer As String) As String
        Return Path.Combine(root, printer)
    End Function

    ''' <summary>The printer's jobs that fit the pattern, in order.</summary>
    Public Function Jobs(printer As String, Optional pattern As String = "*") As String()
        Return Directory.GetFiles(Folder(printer), pattern).OrderBy(Function(f) f).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("RB_PRINTER_SPOOL", Nothing)
        Directory.Delete(root, True)
    End Sub
End Class
