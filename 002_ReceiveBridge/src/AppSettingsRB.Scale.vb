Imports ShipBridge
Imports Skustack.Scale.Api.Client.SignalR.Concrete
Imports Skustack.Scale.Api.Client.SignalR.Contracts

''' <summary>The 4D scale's options (Options › Enhancements › 4D Scale) and the client they make.</summary>
Partial Public Class AppSettingsRB

    Public Shared Property Activate4DScale As Boolean
        Get
            Return RegistryManager.GetBoolean("Activate4DScale", False)
        End Get
        Set(ByVal value As Boolean)
            RegistryManager.SetBoolean("Activate4DScale", value)
        End Set
    End Property

    ''' <summary>The id of the scale chosen with Select Scale; empty for the account's first scale.</summary>
    Public Shared Property Selected4DScale As String
        Get
            Return RegistryManager.GetValue("Selected4DScale", "")
        End Get
        Set(ByVal value As String)
            RegistryManager.SetValue("Selected4DScale", value)
        End Set
    End Property

    ''' <summary>
    ''' A client of the scale hub (the program's setting Skustack_Scale_HubURL) for the selected
    ''' scale, not yet connected; Nothing while the 4D scale is not activated.
    ''' </summary>
    Public Shared Function Get4DScaleHub() As IReceiverHubClient
        If Not Activate4DScale Then Return Nothing
        Return New ReceiverHubClient(My.MySettings.Default.Skustack_Scale_HubURL, Selected4DScale)
    End Function

End Class
