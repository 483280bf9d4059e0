''' <summary>
''' Builds the proxies of the two SOAP services with the user's credentials, and checks the account
''' once per login.
''' </summary>
Public Class WebHelper

    Private Shared checkedLogin As String

    ''' <summary>
    ''' The orders web service; AppSettings.WebServiceURL, when set, replaces the program's setting.
    ''' Arguments given stand for the saved address and login (the Options' Test Connection).
    ''' </summary>
    Public Shared Function GetWebService(Optional url As String = Nothing, Optional userName As String = Nothing, Optional password As String = Nothing) As WebService
        Dim ws As New WebService()
        url = If(url, AppSettings.WebServiceURL)
        If Not String.IsNullOrEmpty(url) Then ws.Url = url
        ws.AuthHeaderValue = New SCOrdersWebService.AuthHeader With {
            .ApplicationName = RegistryManager.ProductName, .ApplicationVersion = Log.ProductVersion,
            .UserName = If(userName, AppSettings.Username), .Password = If(password, AppSettings.Password)}
        If Not AppSettings.UseProxy Then ws.Proxy = New Net.WebProxy()
        Return ws
    End Function

    ''' <summary>The purchase order service at the program's setting ReceiveBridge_POServices_POServices.</summary>
    Public Shared Function GetPurchaseOrderService(Optional userName As String = Nothing, Optional password As String = Nothing) As POServices.POServices
        Dim ps As New POServices.POServices()
        ps.AuthHeaderValue = New POServices.AuthHeader With {
            .ApplicationName = RegistryManager.ProductName, .ApplicationVersion = Log.ProductVersion,
            .UserName = If(userName, AppSettings.Username), .Password = If(password, AppSettings.Password)}
        If Not AppSettings.UseProxy Then ps.Proxy = New Net.WebProxy()
        Return ps
    End Function

    ''' <summary>
    ''' True when the service accepts the saved login. A refused login or an unreachable service
    ''' shows the service's message and gives False.
    ''' </summary>
    Public Shared Function CheckAccountStatus() As Boolean
        Dim login = AppSettings.Username & vbLf & AppSettings.Password
        If login = checkedLogin Then Return True
        Try
            Using ps = GetPurchaseOrderService()
                ps.Authenticate()
            End Using
            checkedLogin = login
            Return True
        Catch ex As Exception
            Log.ToMain("CheckAccountStatus: {0}", ex.Message)
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), "Receivebridge", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Forgets the checked login, so the next check asks the service again.</summary>
    Public Shared Sub Clear()
        checkedLogin = Nothing
    End Sub
End Class
