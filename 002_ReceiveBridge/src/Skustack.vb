Imports Microsoft.AspNetCore.SignalR.Client
Imports Skustack.Scale.Api.Client.SignalR.Contracts

Namespace Global.Skustack.Scale.Api.Client.SignalR.Contracts

    ''' <summary>What a 4D scale measured: the weight and the three dimensions of what lies on it.</summary>
    Public Class ScaleReading
        Public Property ScaleID As String
        Public Property Weight As Decimal
        Public Property WeightUnit As String
        Public Property Length As Decimal
        Public Property Width As Decimal
        Public Property Height As Decimal
        Public Property DimensionUnit As String
        Public Property TakenAt As DateTime

        ''' <summary>For example "2.5 lb, 12 x 8 x 4 in"; the dimensions only when measured.</summary>
        Public Overrides Function ToString() As String
            Dim text = $"{Weight:0.###} {WeightUnit}"
            If Length > 0 OrElse Width > 0 OrElse Height > 0 Then text &= $", {Length:0.##} x {Width:0.##} x {Height:0.##} {DimensionUnit}"
            Return text
        End Function
    End Class

    ''' <summary>A scale command while the scale hub cannot be reached; Message is what the user is told.</summary>
    Public Class ScaleNotConnectedException
        Inherits Exception

        Public Sub New(Optional inner As Exception = Nothing)
            MyBase.New("The 4D scale is not connected. Check that it is switched on and activated in Options › Enhancements.", inner)
        End Sub
    End Class

    ''' <summary>
    ''' The client of the 4D scale hub that the main grid and the options share: it connects to the
    ''' hub, picks one of the account's scales and sends it commands. Tare, Calibrate and
    ''' GetReadings connect first when needed and throw ScaleNotConnectedException when the hub
    ''' cannot be reached.
    ''' </summary>
    Public Interface IReceiverHubClient
        ReadOnly Property IsConnected As Boolean
        ''' <summary>The scale the commands go to; the account's first scale until one is selected.</summary>
        ReadOnly Property SelectedScale As String
        ''' <summary>The web page of the scale account.</summary>
        ReadOnly Property AccountUrl As String
        ''' <summary>True once connected; False (logged) when the hub cannot be reached.</summary>
        Function ConnectAsync() As Task(Of Boolean)
        Function DisconnectAsync() As Task
        Function ListScalesAsync() As Task(Of List(Of String))
        Sub SelectScale(scaleId As String)
        Function TareAsync() As Task
        Function CalibrateAsync() As Task
        Function GetReadingsAsync() As Task(Of ScaleReading)
    End Interface

End Namespace

Namespace Global.Skustack.Scale.Api.Client.SignalR.Concrete

    ''' <summary>The 4D scale hub client over SignalR (hub methods ListScales, Tare, Calibrate and GetReadings, each taking the scale's id).</summary>
    Public Class ReceiverHubClient
        Implements IReceiverHubClient

        Private ReadOnly hubUri As Uri
        Private connection As HubConnection
        Private _selectedScale As String

        Public Sub New(hubUrl As String, Optional scaleId As String = Nothing)
            hubUri = New Uri(hubUrl)
            _selectedScale = scaleId
            connection = New HubConnectionBuilder().WithUrl(hubUri).Build()
        End Sub

        Public ReadOnly Property IsConnected As Boolean Implements IReceiverHubClient.IsConnected
            Get
                Return connection.State = HubConnectionState.Connected
            End Get
        End Property

        Public ReadOnly Property SelectedScale As String Implements IReceiverHubClient.SelectedScale
            Get
                Return _selectedScale
            End Get
        End Property

        Public ReadOnly Property AccountUrl As String Implements IReceiverHubClient.AccountUrl
            Get
                Return hubUri.GetLeftPart(UriPartial.Authority) & "/account"
            End Get
        End Property

        Public Async Function ConnectAsync() As Task(Of Boolean) Implements IReceiverHubClient.ConnectAsync
            Try
                If connection.State = HubConnectionState.Disconnected Then
                    Await connection.StartAsync().ConfigureAwait(False)
                    ShipBridge.Log.ToMain("4D Scale: connected to {0}", hubUri)
                End If
            Catch ex As Exception
                ShipBridge.Log.ToMain("4D Scale: cannot connect to {0}: {1}", hubUri, ex.Message)
            End Try
            Return IsConnected
        End Function

        Public Async Function DisconnectAsync() As Task Implements IReceiverHubClient.DisconnectAsync
            Await connection.StopAsync().ConfigureAwait(False)
        End Function

        Public Async Function ListScalesAsync() As Task(Of List(Of String)) Implements IReceiverHubClient.ListScalesAsync
            Await EnsureConnectedAsync().ConfigureAwait(False)
            Return Await connection.InvokeAsync(Of List(Of String))("ListScales").ConfigureAwait(False)
        End Function

        Public Sub SelectScale(scaleId As String) Implements IReceiverHubClient.SelectScale
            _selectedScale = scaleId
        End Sub

        Public Async Function TareAsync() As Task Implements IReceiverHubClient.TareAsync
            Dim scale = Await GetScaleAsync().ConfigureAwait(False)
            Await connection.InvokeAsync("Tare", scale).ConfigureAwait(False)
        End Function

        Public Async Function CalibrateAsync() As Task Implements IReceiverHubClient.CalibrateAsync
            Dim scale = Await GetScaleAsync().ConfigureAwait(False)
            Await connection.InvokeAsync("Calibrate", scale).ConfigureAwait(False)
        End Function

        Public Async Function GetReadingsAsync() As Task(Of ScaleReading) Implements IReceiverHubClient.GetReadingsAsync
            Dim scale = Await GetScaleAsync().ConfigureAwait(False)
            Return Await connection.InvokeAsync(Of ScaleReading)("GetReadings", scale).ConfigureAwait(False)
        End Function

        Private Async Function EnsureConnectedAsync() As Task
            If Not Await ConnectAsync().ConfigureAwait(False) Then Throw New ScaleNotConnectedException()
        End Function

        ''' <summary>The selected scale, or the account's first one when none is selected yet.</summary>
        Private Async Function GetScaleAsync() As Task(Of String)
            Await EnsureConnectedAsync().ConfigureAwait(False)
            If String.IsNullOrEmpty(_selectedScale) Then
                _selectedScale = (Await ListScalesAsync().ConfigureAwait(False)).FirstOrDefault()
                If _selectedScale Is Nothing Then Throw New ScaleNotConnectedException()
            End If
            Return _selectedScale
        End Function
    End Class

End Namespace
