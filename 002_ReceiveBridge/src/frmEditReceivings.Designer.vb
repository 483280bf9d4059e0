<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEditReceivings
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
        Me.dgvReceivings = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceivedOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyReceived = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.flpButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        CType(Me.dgvReceivings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvReceivings
        '
        Me.dgvReceivings.AllowUserToAddRows = False
        Me.dgvReceivings.AllowUserToDeleteRows = False
        Me.dgvReceivings.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvReceivings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.ProductID, Me.ReceivedOn, Me.Bin, Me.QtyReceived})
        Me.dgvReceivings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReceivings.Name = "dgvReceivings"
        Me.dgvReceivings.RowHeadersVisible = False
        Me.dgvReceivings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvReceivings.TabIndex = 0
        '
        'Id
        '
        Me.Id.HeaderText = "Receive #"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        '
        'ProductID
        '
        Me.ProductID.HeaderText = "SKU"
        Me.ProductID.Name = "ProductID"
        Me.ProductID.ReadOnly = True
        '
        'ReceivedOn
        '
        Me.ReceivedOn.HeaderText = "Received On"
        Me.ReceivedOn.Name = "ReceivedOn"
        Me.ReceivedOn.ReadOnly = True
        '
        'Bin
        '
        Me.Bin.HeaderText = "Bin"
        Me.Bin.Name = "Bin"
        Me.Bin.ReadOnly = True
        '
        'QtyReceived
        '
        Me.QtyReceived.HeaderText = "Qty Received"
        Me.QtyReceived.Name = "QtyReceived"
        '
        'flpButtons
        '
        Me.flpButtons.Controls.Add(Me.btnClose)
        Me.flpButtons.Controls.Add(Me.btnSave)
        Me.flpButtons.Controls.Add(Me.btnDelete)
        Me.flpButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.flpButtons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.flpButtons.Name = "flpButtons"
        Me.flpButtons.Size = New System.Drawing.Size(560, 34)
        Me.flpButtons.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Delete"
        '
        'frmEditReceivings
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(560, 320)
        Me.Controls.Add(Me.dgvReceivings)
        Me.Controls.Add(Me.flpButtons)
        Me.Name = "frmEditReceivings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.dgvReceivings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flpButtons.ResumeLayout(False)
        Me.flpButtons.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvReceivings As System.Windows.Forms.DataGridView
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceivedOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyReceived As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents flpButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class
