<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTesting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblReading = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnTare = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tmrRead = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblReading
        '
        Me.lblReading.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblReading.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblReading.Name = "lblReading"
        Me.lblReading.Size = New System.Drawing.Size(400, 60)
        Me.lblReading.TabIndex = 3
        Me.lblReading.Text = "---"
        Me.lblReading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(400, 40)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTare
        '
        Me.btnTare.Location = New System.Drawing.Point(120, 110)
        Me.btnTare.Name = "btnTare"
        Me.btnTare.Size = New System.Drawing.Size(75, 25)
        Me.btnTare.TabIndex = 0
        Me.btnTare.Text = "Tare"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(205, 110)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'tmrRead
        '
        Me.tmrRead.Interval = 1000
        '
        'frmTesting
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(400, 150)
        Me.Controls.Add(Me.btnTare)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblReading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTesting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scale Test"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblReading As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnTare As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tmrRead As System.Windows.Forms.Timer
End Class
