Imports Microsoft.Win32
Imports ReceiveBridge
Imports ShipBridge
Imports ShipBridge.SCOrdersWebService

''' <summary>The options the program keeps in the registry, read back as AppSettingsRB reads them.</summary>
Public Class SettingsTests
    Inherits RegistryScope

    <Theory>
    <InlineData("", 40)>
    <InlineData("abc", 55)>
    <InlineData("250", 100)>
    <InlineData("10", 10)>
    Public Sub PurchaseOrdersPerChunkIsClampedWhenRead(stored As String, expected As Integer)
        RegistryManager.SetValue("OrdersPerChunkNew", stored)
        Assert.Equal(expected, AppSettingsRB.PurchaseOrdersPerChunk)
    End Sub

    <Fact>
    Public Sub SavedLoginsComeBackWithTheirPasswordsThatTheRegistryHoldsScrambled()
        AppSettingsRB.SavedLoginCredentials = New List(Of SavedCredentials) From {
            New SavedCredentials With {.WebService = "http://127.0.0.1:1/WebService.asmx", .Username = "ann", .Password = "s3cret"},
            New SavedCredentials With {.WebService = "http://127.0.0.1:2/WebService.asmx", .Username = "bob", .Password = "pa55"}}

        Assert.DoesNotContain("s3cret", RegistryManager.GetValue("SavedLoginCredentials"))
        Dim logins = AppSettingsRB.SavedLoginCredentials
        Assert.Equal({"ann", "bob"}, logins.Select(Function(l) l.Username))
        Assert.Equal({"s3cret", "pa55"}, logins.Select(Function(l) l.Password))
        Assert.Equal("http://127.0.0.1:2/WebService.asmx", logins(1).WebService)
    End Sub
End Class
