Imports Skustack.Scale.Api.Client.SignalR.Contracts

''' <summary>
''' The scale test of the options (Test USB Scale): shows what the scale weighs, read again every
''' second while the window is open, and can tare it. The scale is reached through the scale hub
''' client the options hold (currentHub); without one, or while it cannot be reached, the window
''' says the scale is not connected.
''' </summary>
Public Class frmTesting
    Inherits System.Windows.Forms.Form

    Private ReadOnly hub As IReceiverHubClient
    Private reading As Boolean
    Friend WithEvents lblReading As New Label With {.Dock = DockStyle.Top, .Height = 60, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(FontFamily.GenericSansSerif, 20, FontStyle.Bold)}
    Friend WithEvents lblStatus As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter}
    Friend WithEvents btnTare As New Button With {.Text = "Tare", .Location = New Point(120, 110), .Size = New Size(75, 25)}
    Friend WithEvents btnClose As New Button With {.Text = "Close", .Location = New Point(205, 110), .Size = New Size(75, 25), .DialogResult = DialogResult.Cancel}
    Friend WithEvents tmrRead As New Timer With {.Interval = 1000}

    Public Sub New(hub As IReceiverHubClient)
        Me.hub = hub
        Text = "Scale Test"
        ClientSize = New Size(400, 150)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        CancelButton = btnClose
        Controls.AddRange({btnTare, btnClose, lblStatus, lblReading})
        lblReading.Text = "---"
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
