Imports Microsoft.Win32
Imports ShipBridge

''' <summary>Keeps the program's registry settings as they were before a test, and puts them back after it.</summary>
Public Class RegistryScope
    Implements IDisposable

    Private ReadOnly saved As Dictionary(Of String, String)

    Public Sub New()
        RegistryManager.ProductName = "Receivebridge"
        RegistryManager.LoadSettings()
        saved = RegistryManager.GetAll()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Using key = Registry.CurrentUser.CreateSubKey(RegistryManager.KeyPath)
            For Each name In key.GetValueNames()
                If Not saved.ContainsKey(name) Then key.DeleteValue(name, False)
            Next
            For Each pair In saved
                key.SetValue(pair.Key, pair.Value)
            Next
        End Using
    End Sub
End Class
