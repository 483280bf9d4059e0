Imports System.IO
Imports Microsoft.Win32
Imports ShipBridge

''' <summary>
''' Keeps the program's registry settings as they were before a test, and puts them back after it.
''' A box that no answer of the test takes is closed within seconds, so that the test fails rather than waits.
''' The real-time client of a main window calls no host the code names: its RTSSettings.xml (under
''' ConfigHome) points it at a closed port of this machine, or at the hub a test gives UseHub.
''' </summary>
Public Class RegistryScope
    Implements IDisposable

    Private ReadOnly saved As Dictionary(Of String, String)
    Private ReadOnly guard As New Dialogs(5)
    Private ReadOnly oldConfigHome As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
    Private ReadOnly configHome As String = Path.Combine(Path.GetTempPath(), "rb-config-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        RegistryManager.ProductName = "Receivebridge"
        RegistryManager.LoadSettings()
        saved = RegistryManager.GetAll()
        UseHub("http://127.0.0.1:" & HubStandIn.FreePort())
    End Sub

    ''' <summary>Points the real-time client of the main windows opened from now on at the hub.</summary>
    Protected Sub UseHub(url As String)
        Directory.CreateDirectory(Path.Combine(configHome, "Receivebridge"))
        File.WriteAllText(Path.Combine(configHome, "Receivebridge", "RTSSettings.xml"), $"<RTSSettings><ServerURL>{url}</ServerURL></RTSSettings>")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", configHome)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        guard.Dispose()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldConfigHome)
        Directory.Delete(configHome, True)
        Using key = Registry.CurrentUser.CreateSubKey(RegistryManager.KeyPath)
            For Each name In key.GetValueNames()
                If Not saved.ContainsKey(name) Then key.DeleteValue(name, False)
            Next
            For Each pair In saved
                key.SetValue(pair.Key, pair.Value)
            Next
        End Using
        Assert.Empty(guard.Texts)
    End Sub
End Class
