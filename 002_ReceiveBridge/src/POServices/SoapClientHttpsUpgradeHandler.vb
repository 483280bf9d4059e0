Imports System.Net
Imports System.Web.Services.Protocols

Namespace POServices

    Public Delegate Sub ParameterlessDelegate()

    ''' <summary>Moves a SOAP client from http to https when its service asks for it.</summary>
    Public Interface ISoapClientHttpsUpgradeHandler
        Sub ProbeHttpsUpgrade(client As SoapHttpClientProtocol, probe As ParameterlessDelegate)
        Sub PerformHttpsUpgradeIfRequested(client As SoapHttpClientProtocol, request As WebRequest, response As WebResponse)
    End Interface

    ''' <summary>
    ''' A service asks for https through the standard Strict-Transport-Security header on a reply
    ''' sent over http; the client's address then changes to https for the calls that follow.
    ''' </summary>
    Public Class SoapClientHttpsUpgradeHandler
        Implements ISoapClientHttpsUpgradeHandler

        ''' <summary>Makes one cheap call over http, so that the reply can ask for the upgrade.</summary>
        Public Sub ProbeHttpsUpgrade(client As SoapHttpClientProtocol, probe As ParameterlessDelegate) Implements ISoapClientHttpsUpgradeHandler.ProbeHttpsUpgrade
            If client.Url Is Nothing OrElse Not client.Url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then Return
            Try
                probe()
            Catch ex As WebException
            Catch ex As SoapException
            End Try
        End Sub

        Public Sub PerformHttpsUpgradeIfRequested(client As SoapHttpClientProtocol, request As WebRequest, response As WebResponse) Implements ISoapClientHttpsUpgradeHandler.PerformHttpsUpgradeIfRequested
            If response Is Nothing OrElse request.RequestUri.Scheme <> Uri.UriSchemeHttp Then Return
            If String.IsNullOrEmpty(response.Headers("Strict-Transport-Security")) Then Return
            Dim upgraded As New UriBuilder(client.Url) With {.Scheme = Uri.UriSchemeHttps, .Port = -1}
            client.Url = upgraded.Uri.ToString()
        End Sub
    End Class

End Namespace
