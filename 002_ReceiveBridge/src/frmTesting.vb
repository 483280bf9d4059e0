Imports Skustack.Scale.Api.Client.SignalR.Contracts

''' <summary>
''' The scale test of the options (Test USB Scale): shows what the scale weighs, read again every
''' second while the window is open, and can tare it. The scale is reached through the scale hub
''' client the options hold (currentHub); without one, or while it cannot be reached, the window
''' says the scale is not connected.
''' </summary>
Public Class frmTesting
    Private ReadOnly hub As IReceiverHubClient
    Private reading As Boolean

    Public Sub New(hub As IReceiverHubClient)
        InitializeComponent()
        Me.hub = hub
    End Sub

    Private Sub frmTesting_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ReadScale()
        tmrRead.Start()
    End Sub

    Private Sub frmTesting_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tmrRead.Stop()
    End Sub

    Private Sub tmrRead_Tick(sender As Object, e As EventArgs) Handles tmrRead.Tick
        ReadScale()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Async Sub btnTare_Click(sender As Object, e As EventArgs) Handles btnTare.Click
        If hub Is Nothing Then Return
        Try
            Await hub.TareAsync()
            ReadScale()
        Catch ex As Exception
            lblStatus.Text = ex.Message
        End Try
    End Sub

    ''' <summary>Shows the scale's reading, or why there is none; one read at a time.</summary>
    Private Async Sub ReadScale()
        If reading OrElse IsDisposed Then Return
        If hub Is Nothing Then
            lblStatus.Text = New ScaleNotConnectedException().Message
            btnTare.Enabled = False
            Return
        End If
        reading = True
        Try
            Dim result = Await hub.GetReadingsAsync()
            If IsDisposed Then Return
            lblReading.Text = result.ToString()
            lblStatus.Text = $"Scale {result.ScaleID}, read at {result.TakenAt.ToLocalTime():T}"
        Catch ex As Exception
            If IsDisposed Then Return
            lblReading.Text = "---"
            lblStatus.Text = ex.Message
        Finally
            reading = False
        End Try
    End Sub
End Class
