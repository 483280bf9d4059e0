Imports Microsoft.Win32
Imports ShipBridge

''' <summary>
''' Keeps the program's registry settings as they were before a test, and puts them back after it.
''' A box that no answer of the test takes is closed within seconds, so that the test fails rather than waits.
''' </summary>
Public Class RegistryScope
    Implements IDisposable

    Private ReadOnly saved As Dictionary(Of String, String)
    Private ReadOnly guard As New Dialogs(5)

    Public Sub New()
        RegistryManager.ProductName = "Receivebridge"
        RegistryManager.LoadSettings()
        saved = RegistryManager.GetAll()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        guard.Dispose()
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
