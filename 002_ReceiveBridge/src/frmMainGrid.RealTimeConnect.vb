Imports EvnoLia.RealTimeConnect.Client.WinForms
Imports EvnoLia.RealTimeSupport.Rest.ResponseModels
Imports EvnoLia.Results
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge

''' <summary>
''' The real-time support client (part 001) joined to the main window: created on Load (its bell
''' in the menu, its panel in pnlMain), connected to the support hub, its log lines in the
''' program's log, the hub's requests answered from the program's own settings, printers and
''' label printing, and disconnected when the window closes (log out or exit).
''' </summary>
Partial Public Class frmMainGrid

    Private Sub frmMainGrid_LoadRTC(sender As Object, e As EventArgs) Handles Me.Load
        Dim client = RTCClient
        AddHandler client.LogMessage, AddressOf RTC_LogMessage
        AddHandler client.GetCurrentSettings, AddressOf RTC_GetCurrentSettings
        AddHandler client.ApplySettings, AddressOf RTC_ApplySettings
        AddHandler client.ForceLogout, AddressOf RTC_ForceLogout
        AddHandler client.ClearCache, AddressOf RTC_ClearCache
        AddHandler client.ListPrinters, AddressOf RTC_ListPrinters
        AddHandler client.PrintJobRequested, AddressOf RTC_PrintJobRequested
        ' Connecting retries in the background; its errors go to the log.
        Dim connecting = client.ConnectAsync()
    End Sub

    Private Sub frmMainGrid_FormClosedRTC(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If _rtcClient IsNot Nothing Then
            Dim disconnecting = _rtcClient.DisconnectAsync()
        End If
    End Sub

    Private Function RTC_LogMessage(message As String) As Task
        Log.ToMain(message)
        Return Task.CompletedTask
    End Function

    ''' <summary>The settings list (without the login), all of it or the keys asked for.</summary>
    Private Function RTC_GetCurrentSettings(e As GetCurrentSettingsEventArgs) As Task
        e.CurrentSettings = frmImportExportOptions.GetSettingsList(False).
            Where(Function(s) e.All OrElse e.Keys.Contains(s.Key)).
            ToDictionary(Function(s) s.Key, Function(s) CObj(s.Value))
        Return Task.CompletedTask
    End Function

    ''' <summary>Pushed settings go to the registry, where every setting is read from.</summary>
    Private Function RTC_ApplySettings(e As ApplySettingsEventArgs) As Task
        For Each setting In e.Settings
            RegistryManager.SetValue(setting.Key, setting.Value)
        Next
        e.AppliedSettings = New Dictionary(Of String, String)(e.Settings)
        Return Task.CompletedTask
    End Function

    Private Function RTC_ForceLogout() As Task(Of Boolean)
        BeginInvoke(New LogOutDelegate(AddressOf LogOut), False, True)
        Return Task.FromResult(True)
    End Function

    ''' <summary>Any cache type empties the program's caches (locations, stations, vendors) and the checked login.</summary>
    Private Function RTC_ClearCache(cacheType As Integer) As Task(Of Boolean)
        Invoke(Sub()
                   CacheHelper.Clear()
                   VendorCache.Clear()
                   WebHelper.Clear()
               End Sub)
        Return Task.FromResult(True)
    End Function

    Private Function RTC_ListPrinters() As Task(Of IEnumerable(Of String))
        Return Task.FromResult(Of IEnumerable(Of String))(LabelPrinter.GetInstalledPrinters())
    End Function

    ''' <summary>The job's raw label commands go to its printer, or to the label printer when it names none.</summary>
    Private Async Function RTC_PrintJobRequested(job As PrintJob) As Task
        Dim result As Result
        Try
            LabelPrinter.SendRaw(If(String.IsNullOrEmpty(job.PrinterName), AppSettingsRB.PrinterLabels, job.PrinterName), If(job.Content, New Byte() {}), "Receivebridge print job")
            result = ResultFactory.Success()
        Catch ex As PrinterException
            result = ResultFactory.Error(ex.Message)
        End Try
        Await _rtcClient.PrinJobCompletedAsync(job.CorrelationId, result)
    End Function

End Class
