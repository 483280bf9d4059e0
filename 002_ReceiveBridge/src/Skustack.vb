Namespace Global.Skustack.Scale.Api.Client.SignalR.Contracts
    ''' <summary>The client of the 4D scale hub that the main grid and the options share.</summary>
    Public Interface IReceiverHubClient
    End Interface
End Namespace
