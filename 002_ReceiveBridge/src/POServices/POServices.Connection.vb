' Partial SOAP client class that passes every web response through an HTTPS-upgrade handler and
' keeps the default-credentials setting in step with the endpoint URL. Both GetWebResponse
' overloads call the base method first, then give the request and response to the handler.
' ProbeHttpsUpgrade hands the handler this client and a delegate to Authenticate. The constructor
' and the shadowed Url and UseDefaultCredentials properties share a flag that records whether
' credentials were chosen explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace POServices
    
    Partial Public Class POServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub ProbeHttpsUpgrade()
            httpsUpgradeHandler.ProbeHttpsUpgrade(Me, New ParameterlessDelegate(AddressOf Authenticate))
        End Sub
        
        Protected Overrides Function GetWebResponse(ByVal request As System.Net.WebRequest) As System.Net.WebResponse
            Dim response As System.Net.WebResponse = MyBase.GetWebResponse(request)
            ' The handler runs before the caller receives the response, so any upgrade takes
            ' effect first.
            httpsUpgradeHandler.PerformHttpsUpgradeIfRequested(Me, request, response)
            Return response
        End Function
        
        ''' <summary>
        ''' This is the asynchronous completion path, and it gets the same handling as the
        ''' synchronous one.
        ''' </summary>
        Protected Overrides Function GetWebResponse(ByVal request As System.Net.WebRequest, ByVal result As System.IAsyncResult) As System.Net.WebResponse
            Dim response As System.Net.WebResponse = MyBase.GetWebResponse(request, result)
            httpsUpgradeHandler.PerformHttpsUpgradeIfRequested(Me, request, response)
            Return response
        End Function
        
        Public Sub New()
            MyBase.New
            Me.httpsUpgradeHandler = New SoapClientHttpsUpgradeHandler()
            Me.Url = My.MySettings.Default.ReceiveBridge_POServices_POServices
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Setting UseDefaultCredentials above went through the shadowed setter, which sets
                ' this flag to true, so the flag is reset here to let a later Url change undo that
                ' default.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Property AuthHeaderValue() As AuthHeader
            Get
                Return Me.authHeaderValueField
            End Get
            Set
                Me.authHeaderValueField = value
            End Set
        End Property
        
        Public Property ServiceOptionsValue() As ServiceOptions
            Get
                Return Me.serviceOptionsValueField
            End Get
            Set
                Me.serviceOptionsValueField = value
            End Set
        End Property
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' For example, moving from a local file-system URL to a remote one clears default
                ' credentials only if no caller set them explicitly.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Recording the explicit choice stops the Url setter from overriding it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
    End Class
    
End Namespace
