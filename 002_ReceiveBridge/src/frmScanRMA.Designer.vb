<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmScanRMA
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
        Me.lblRMANumber = New System.Windows.Forms.Label()
        Me.tbRMA = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lvItems = New ReceiveBridge.ListViewEx()
        Me.chSKU = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chUPC = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chProductName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chReturnReason = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQtyReturned = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQtyReceived = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chToBeReceived = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblProductSKU = New System.Windows.Forms.Label()
        Me.tbSKU = New System.Windows.Forms.TextBox()
        Me.btnMark = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblRMANumber
        '
        Me.lblRMANumber.AutoSize = True
        Me.lblRMANumber.Location = New System.Drawing.Point(12, 15)
        Me.lblRMANumber.Name = "lblRMANumber"
        Me.lblRMANumber.TabIndex = 0
        Me.lblRMANumber.Text = "RMA Number:"
        '
        'tbRMA
        '
        Me.tbRMA.Location = New System.Drawing.Point(110, 12)
        Me.tbRMA.Name = "tbRMA"
        Me.tbRMA.Size = New System.Drawing.Size(120, 20)
        Me.tbRMA.TabIndex = 1
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(240, 10)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(90, 23)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "Find"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(340, 14)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.TabIndex = 3
        '
        'lvItems
        '
        Me.lvItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSKU, Me.chUPC, Me.chProductName, Me.chReturnReason, Me.chQtyReturned, Me.chQtyReceived, Me.chToBeReceived})
        Me.lvItems.FullRowSelect = True
        Me.lvItems.Location = New System.Drawing.Point(12, 44)
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(760, 300)
        Me.lvItems.TabIndex = 4
        Me.lvItems.View = System.Windows.Forms.View.Details
        '
        'chSKU
        '
        Me.chSKU.Text = "SKU"
        Me.chSKU.Width = 95
        '
        'chUPC
        '
        Me.chUPC.Text = "UPC"
        Me.chUPC.Width = 95
        '
        'chProductName
        '
        Me.chProductName.Text = "Product Name"
        Me.chProductName.Width = 200
        '
        'chReturnReason
        '
        Me.chReturnReason.Text = "Return Reason"
        Me.chReturnReason.Width = 95
        '
        'chQtyReturned
        '
        Me.chQtyReturned.Text = "Qty Returned"
        Me.chQtyReturned.Width = 95
        '
        'chQtyReceived
        '
        Me.chQtyReceived.Text = "Qty Received"
        Me.chQtyReceived.Width = 95
        '
        'chToBeReceived
        '
        Me.chToBeReceived.Text = "Qty to be Received"
        Me.chToBeReceived.Width = 95
        '
        'lblProductSKU
        '
        Me.lblProductSKU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProductSKU.AutoSize = True
        Me.lblProductSKU.Location = New System.Drawing.Point(12, 359)
        Me.lblProductSKU.Name = "lblProductSKU"
        Me.lblProductSKU.TabIndex = 5
        Me.lblProductSKU.Text = "Product SKU/UPC:"
        '
        'tbSKU
        '
        Me.tbSKU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbSKU.Location = New System.Drawing.Point(130, 356)
        Me.tbSKU.Name = "tbSKU"
        Me.tbSKU.Size = New System.Drawing.Size(150, 20)
        Me.tbSKU.TabIndex = 6
        '
        'btnMark
        '
        Me.btnMark.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMark.Location = New System.Drawing.Point(290, 354)
        Me.btnMark.Name = "btnMark"
        Me.btnMark.Size = New System.Drawing.Size(130, 23)
        Me.btnMark.TabIndex = 7
        Me.btnMark.Text = "Mark as Received"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(430, 358)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(12, 390)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(150, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Save Receive Data"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(622, 390)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(150, 23)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "Close RMA Window"
        '
        'frmScanRMA
        '
        Me.AcceptButton = Me.btnFind
        Me.ClientSize = New System.Drawing.Size(784, 424)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Controls.Add(Me.lblRMANumber)
        Me.Controls.Add(Me.tbRMA)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lvItems)
        Me.Controls.Add(Me.lblProductSKU)
        Me.Controls.Add(Me.tbSKU)
        Me.Controls.Add(Me.btnMark)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmScanRMA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scan RMA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblRMANumber As System.Windows.Forms.Label
    Friend WithEvents tbRMA As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lvItems As ReceiveBridge.ListViewEx
    Friend WithEvents chSKU As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUPC As System.Windows.Forms.ColumnHeader
    Friend WithEvents chProductName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chReturnReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQtyReturned As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQtyReceived As System.Windows.Forms.ColumnHeader
    Friend WithEvents chToBeReceived As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblProductSKU As System.Windows.Forms.Label
    Friend WithEvents tbSKU As System.Windows.Forms.TextBox
    Friend WithEvents btnMark As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
