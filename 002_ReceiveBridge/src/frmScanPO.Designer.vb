Partial Class frmScanPO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScanPO))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbPO = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.lvItems = New ReceiveBridge.ListViewEx()
        Me.chSKU = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chUPC = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chVendorSKU = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chProductName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQtyOrdered = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chReceived = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chToBeReceived = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chBackOrderQty = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLOC = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCrossDock = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCrossDockFBA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQOH = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWarehouse = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocalNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSerials = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chShipWeight = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chProductWeight = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDimensions = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chFBAQty = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopySKUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintLabelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreatePicklistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditProductInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddSerialNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddMultipleSerialNumbers = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSerialNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListSerialNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteSerialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPOInfo1 = New System.Windows.Forms.Label()
        Me.lblPOInfo2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.cbCheckAll = New System.Windows.Forms.CheckBox()
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.lblItemDetails = New System.Windows.Forms.Label()
        Me.pbItemImage = New System.Windows.Forms.PictureBox()
        Me.pnlNote = New System.Windows.Forms.Panel()
        Me.tbNote = New System.Windows.Forms.TextBox()
        Me.btnNote = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblNotes = New System.Windows.Forms.TextBox()
        Me.btnAddNote = New System.Windows.Forms.Button()
        Me.pnlProgress = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.llPO = New System.Windows.Forms.LinkLabel()
        Me.tbPONum = New System.Windows.Forms.TextBox()
        Me.btnPrintLabels = New System.Windows.Forms.Button()
        Me.btnClosePO = New System.Windows.Forms.Button()
        Me.btnAssignUPC = New System.Windows.Forms.Button()
        Me.btnAddMultipleSerials = New System.Windows.Forms.Button()
        Me.btnRefPO = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSetMultipleQty = New System.Windows.Forms.Button()
        Me.nudQty = New System.Windows.Forms.NumericUpDown()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnMark = New System.Windows.Forms.Button()
        Me.tbSKU = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnPopQty = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.pnlPickList = New System.Windows.Forms.Panel()
        Me.lblNoInvoices = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.tbPicklist = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.pnlItems.SuspendLayout
        Me.pnlDetails.SuspendLayout
        CType(Me.pbItemImage,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlNote.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.pnlProgress.SuspendLayout
        CType(Me.nudQty,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlPickList.SuspendLayout
        Me.SuspendLayout
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(20, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Purchase Order Number:"
        '
        'tbPO
        '
        Me.tbPO.Location = New System.Drawing.Point(193, 32)
        Me.tbPO.Name = "tbPO"
        Me.tbPO.Size = New System.Drawing.Size(135, 22)
        Me.tbPO.TabIndex = 2
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(334, 32)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(132, 29)
        Me.btnFind.TabIndex = 3
        Me.btnFind.Text = "Find"
        Me.btnFind.UseVisualStyleBackColor = true
        '
        'lvItems
        '
        Me.lvItems.CheckBoxes = true
        Me.lvItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSKU, Me.chUPC, Me.chVendorSKU, Me.chProductName, Me.chQtyOrdered, Me.chReceived, Me.chToBeReceived, Me.chBackOrderQty, Me.chLOC, Me.chCrossDock, Me.chCrossDockFBA, Me.chQOH, Me.chWarehouse, Me.chNotes, Me.chLocalNotes, Me.chSerials, Me.chShipWeight, Me.chProductWeight, Me.chDimensions, Me.chFBAQty})
        Me.lvItems.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvItems.FullRowSelect = true
        Me.lvItems.GridLines = true
        Me.lvItems.HideSelection = false
        Me.lvItems.Location = New System.Drawing.Point(0, 0)
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(710, 218)
        Me.lvItems.TabIndex = 14
        Me.lvItems.UseCompatibleStateImageBehavior = false
        Me.lvItems.View = System.Windows.Forms.View.Details
        '
        'chSKU
        '
        Me.chSKU.Text = "     SKU"
        Me.chSKU.Width = 126
        '
        'chUPC
        '
        Me.chUPC.Text = "UPC"
        Me.chUPC.Width = 93
        '
        'chVendorSKU
        '
        Me.chVendorSKU.Text = "Vendor SKU"
        Me.chVendorSKU.Width = 93
        '
        'chProductName
        '
        Me.chProductName.Text = "Product Name"
        Me.chProductName.Width = 158
        '
        'chQtyOrdered
        '
        Me.chQtyOrdered.Text = "Qty Ordered"
        Me.chQtyOrdered.Width = 94
        '
        'chReceived
        '
        Me.chReceived.Text = "Qty Received"
        Me.chReceived.Width = 93
        '
        'chToBeReceived
        '
        Me.chToBeReceived.Text = "Qty to be Received"
        Me.chToBeReceived.Width = 136
        '
        'chBackOrderQty
        '
        Me.chBackOrderQty.Text = "Backorder Qty"
        Me.chBackOrderQty.Width = 130
        '
        'chLOC
        '
        Me.chLOC.Text = "LOC"
        Me.chLOC.Width = 105
        '
        'chCrossDock
        '
        Me.chCrossDock.Text = "CrossDock"
        Me.chCrossDock.Width = 80
        '
        'chCrossDockFBA
        '
        Me.chCrossDockFBA.Text = "CrossDock (FBA)"
        Me.chCrossDockFBA.Width = 80
        '
        'chQOH
        '
        Me.chQOH.Text = "QOH"
        Me.chQOH.Width = 50
        '
        'chWarehouse
        '
        Me.chWarehouse.Text = "Warehouse"
        Me.chWarehouse.Width = 150
        '
        'chNotes
        '
        Me.chNotes.DisplayIndex = 18
        Me.chNotes.Text = "Notes"
        '
        'chLocalNotes
        '
        Me.chLocalNotes.DisplayIndex = 19
        Me.chLocalNotes.Text = "Local Notes"
        '
        'chSerials
        '
        Me.chSerials.DisplayIndex = 13
        Me.chSerials.Text = "Serials"
        '
        'chShipWeight
        '
        Me.chShipWeight.DisplayIndex = 14
        Me.chShipWeight.Text = "Ship Weight"
        Me.chShipWeight.Width = 100
        '
        'chProductWeight
        '
        Me.chProductWeight.DisplayIndex = 15
        Me.chProductWeight.Text = "Product Weight"
        Me.chProductWeight.Width = 100
        '
        'chDimensions
        '
        Me.chDimensions.DisplayIndex = 16
        Me.chDimensions.Text = "Dimensions (H/L/W)"
        Me.chDimensions.Width = 130
        '
        'chFBAQty
        '
        Me.chFBAQty.DisplayIndex = 17
        Me.chFBAQty.Text = "FBA Qty"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopySKUToolStripMenuItem, Me.PrintLabelsToolStripMenuItem, Me.CreatePicklistToolStripMenuItem, Me.EditProductInformationToolStripMenuItem, Me.ToolStripMenuItem3, Me.AddSerialNumberToolStripMenuItem, Me.AddMultipleSerialNumbers, Me.EditSerialNumbersToolStripMenuItem, Me.ToolStripMenuItem2, Me.ListSerialNumbersToolStripMenuItem, Me.ToolStripMenuItem1, Me.DeleteSerialsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(227, 220)
        '
        'CopySKUToolStripMenuItem
        '
        Me.CopySKUToolStripMenuItem.Name = "CopySKUToolStripMenuItem"
        Me.CopySKUToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CopySKUToolStripMenuItem.Text = "Copy SKU"
        '
        'PrintLabelsToolStripMenuItem
        '
        Me.PrintLabelsToolStripMenuItem.Name = "PrintLabelsToolStripMenuItem"
        Me.PrintLabelsToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.PrintLabelsToolStripMenuItem.Text = "Print Labels"
        '
        'CreatePicklistToolStripMenuItem
        '
        Me.CreatePicklistToolStripMenuItem.Name = "CreatePicklistToolStripMenuItem"
        Me.CreatePicklistToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CreatePicklistToolStripMenuItem.Text = "Create Picklist"
        '
        'EditProductInformationToolStripMenuItem
        '
        Me.EditProductInformationToolStripMenuItem.Name = "EditProductInformationToolStripMenuItem"
        Me.EditProductInformationToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EditProductInformationToolStripMenuItem.Text = "Edit Product Information"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(223, 6)
        '
        'AddSerialNumberToolStripMenuItem
        '
        Me.AddSerialNumberToolStripMenuItem.Name = "AddSerialNumberToolStripMenuItem"
        Me.AddSerialNumberToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.AddSerialNumberToolStripMenuItem.Text = "Add Serial Number"
        '
        'AddMultipleSerialNumbers
        '
        Me.AddMultipleSerialNumbers.Name = "AddMultipleSerialNumbers"
        Me.AddMultipleSerialNumbers.Size = New System.Drawing.Size(226, 22)
        Me.AddMultipleSerialNumbers.Text = "Add Multiple Serial Numbers"
        '
        'EditSerialNumbersToolStripMenuItem
        '
        Me.EditSerialNumbersToolStripMenuItem.Name = "EditSerialNumbersToolStripMenuItem"
        Me.EditSerialNumbersToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EditSerialNumbersToolStripMenuItem.Text = "Edit Serial Numbers"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 6)
        '
        'ListSerialNumbersToolStripMenuItem
        '
        Me.ListSerialNumbersToolStripMenuItem.Name = "ListSerialNumbersToolStripMenuItem"
        Me.ListSerialNumbersToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ListSerialNumbersToolStripMenuItem.Text = "List Serial Numbers"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 6)
        '
        'DeleteSerialsToolStripMenuItem
        '
        Me.DeleteSerialsToolStripMenuItem.Name = "DeleteSerialsToolStripMenuItem"
        Me.DeleteSerialsToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.DeleteSerialsToolStripMenuItem.Text = "Delete Serial Numbers"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(20, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(466, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Please scan or enter a Purchase Order Number or Vendor Invoice Number to begin."
        '
        'lblPOInfo1
        '
        Me.lblPOInfo1.Location = New System.Drawing.Point(6, 16)
        Me.lblPOInfo1.Name = "lblPOInfo1"
        Me.lblPOInfo1.Size = New System.Drawing.Size(271, 88)
        Me.lblPOInfo1.TabIndex = 2
        '
        'lblPOInfo2
        '
        Me.lblPOInfo2.Location = New System.Drawing.Point(284, 16)
        Me.lblPOInfo2.Name = "lblPOInfo2"
        Me.lblPOInfo2.Size = New System.Drawing.Size(271, 88)
        Me.lblPOInfo2.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.pnlItems)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.pnlProgress)
        Me.GroupBox1.Controls.Add(Me.llPO)
        Me.GroupBox1.Controls.Add(Me.tbPONum)
        Me.GroupBox1.Controls.Add(Me.btnPrintLabels)
        Me.GroupBox1.Controls.Add(Me.btnClosePO)
        Me.GroupBox1.Controls.Add(Me.btnAssignUPC)
        Me.GroupBox1.Controls.Add(Me.btnAddMultipleSerials)
        Me.GroupBox1.Controls.Add(Me.btnRefPO)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btnSetMultipleQty)
        Me.GroupBox1.Controls.Add(Me.nudQty)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.lblStatus)
        Me.GroupBox1.Controls.Add(Me.btnMark)
        Me.GroupBox1.Controls.Add(Me.tbSKU)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnPopQty)
        Me.GroupBox1.Controls.Add(Me.lblPOInfo2)
        Me.GroupBox1.Controls.Add(Me.lblPOInfo1)
        Me.GroupBox1.Enabled = false
        Me.GroupBox1.Location = New System.Drawing.Point(14, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(981, 463)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Purchase Order Details"
        '
        'pnlItems
        '
        Me.pnlItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlItems.Controls.Add(Me.cbCheckAll)
        Me.pnlItems.Controls.Add(Me.lvItems)
        Me.pnlItems.Controls.Add(Me.pnlDetails)
        Me.pnlItems.Controls.Add(Me.pnlNote)
        Me.pnlItems.Location = New System.Drawing.Point(9, 165)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(966, 263)
        Me.pnlItems.TabIndex = 24
        '
        'cbCheckAll
        '
        Me.cbCheckAll.BackColor = System.Drawing.SystemColors.Control
        Me.cbCheckAll.Location = New System.Drawing.Point(6, 8)
        Me.cbCheckAll.Name = "cbCheckAll"
        Me.cbCheckAll.Size = New System.Drawing.Size(14, 14)
        Me.cbCheckAll.TabIndex = 15
        Me.cbCheckAll.UseVisualStyleBackColor = false
        '
        'pnlDetails
        '
        Me.pnlDetails.Controls.Add(Me.lblItemDetails)
        Me.pnlDetails.Controls.Add(Me.pbItemImage)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDetails.Location = New System.Drawing.Point(710, 0)
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Size = New System.Drawing.Size(256, 218)
        Me.pnlDetails.TabIndex = 23
        Me.pnlDetails.Visible = false
        '
        'lblItemDetails
        '
        Me.lblItemDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblItemDetails.Location = New System.Drawing.Point(0, 200)
        Me.lblItemDetails.Name = "lblItemDetails"
        Me.lblItemDetails.Size = New System.Drawing.Size(256, 141)
        Me.lblItemDetails.TabIndex = 1
        '
        'pbItemImage
        '
        Me.pbItemImage.BackgroundImage = Global.ReceiveBridge.My.Resources.Resources.Loader3
        Me.pbItemImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbItemImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbItemImage.Location = New System.Drawing.Point(0, 0)
        Me.pbItemImage.Name = "pbItemImage"
        Me.pbItemImage.Size = New System.Drawing.Size(256, 200)
        Me.pbItemImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbItemImage.TabIndex = 0
        Me.pbItemImage.TabStop = false
        Me.pbItemImage.Visible = false
        '
        'pnlNote
        '
        Me.pnlNote.Controls.Add(Me.tbNote)
        Me.pnlNote.Controls.Add(Me.btnNote)
        Me.pnlNote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNote.Location = New System.Drawing.Point(0, 218)
        Me.pnlNote.Name = "pnlNote"
        Me.pnlNote.Size = New System.Drawing.Size(966, 45)
        Me.pnlNote.TabIndex = 20
        '
        'tbNote
        '
        Me.tbNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbNote.Location = New System.Drawing.Point(0, 0)
        Me.tbNote.Multiline = true
        Me.tbNote.Name = "tbNote"
        Me.tbNote.ReadOnly = true
        Me.tbNote.Size = New System.Drawing.Size(861, 45)
        Me.tbNote.TabIndex = 0
        '
        'btnNote
        '
        Me.btnNote.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNote.Location = New System.Drawing.Point(861, 0)
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Size = New System.Drawing.Size(105, 45)
        Me.btnNote.TabIndex = 1
        Me.btnNote.Text = "Acknowledge"
        Me.btnNote.UseVisualStyleBackColor = true
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lblNotes)
        Me.Panel1.Controls.Add(Me.btnAddNote)
        Me.Panel1.Location = New System.Drawing.Point(553, 16)
        Me.Panel1.MaximumSize = New System.Drawing.Size(550, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 88)
        Me.Panel1.TabIndex = 21
        '
        'lblNotes
        '
        Me.lblNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNotes.Location = New System.Drawing.Point(0, 0)
        Me.lblNotes.Multiline = true
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.ReadOnly = true
        Me.lblNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lblNotes.Size = New System.Drawing.Size(422, 65)
        Me.lblNotes.TabIndex = 2
        '
        'btnAddNote
        '
        Me.btnAddNote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAddNote.Location = New System.Drawing.Point(0, 65)
        Me.btnAddNote.MaximumSize = New System.Drawing.Size(100, 23)
        Me.btnAddNote.Name = "btnAddNote"
        Me.btnAddNote.Size = New System.Drawing.Size(100, 23)
        Me.btnAddNote.TabIndex = 1
        Me.btnAddNote.Text = "Add Note"
        Me.btnAddNote.UseVisualStyleBackColor = true
        '
        'pnlProgress
        '
        Me.pnlProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlProgress.Controls.Add(Me.ProgressBar1)
        Me.pnlProgress.Controls.Add(Me.lblProgress)
        Me.pnlProgress.Location = New System.Drawing.Point(196, 434)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Size = New System.Drawing.Size(359, 23)
        Me.pnlProgress.TabIndex = 19
        Me.pnlProgress.Visible = false
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(161, 2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(156, 18)
        Me.ProgressBar1.TabIndex = 1
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = true
        Me.lblProgress.Location = New System.Drawing.Point(3, 4)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(135, 14)
        Me.lblProgress.TabIndex = 0
        Me.lblProgress.Text = "Saving item 100 of 100"
        '
        'llPO
        '
        Me.llPO.AutoSize = true
        Me.llPO.Location = New System.Drawing.Point(5, 14)
        Me.llPO.Name = "llPO"
        Me.llPO.Size = New System.Drawing.Size(48, 14)
        Me.llPO.TabIndex = 0
        Me.llPO.TabStop = true
        Me.llPO.Text = "PO XXX"
        Me.llPO.Visible = false
        '
        'tbPONum
        '
        Me.tbPONum.Location = New System.Drawing.Point(41, 12)
        Me.tbPONum.Name = "tbPONum"
        Me.tbPONum.ReadOnly = true
        Me.tbPONum.Size = New System.Drawing.Size(70, 22)
        Me.tbPONum.TabIndex = 1
        Me.tbPONum.Visible = false
        '
        'btnPrintLabels
        '
        Me.btnPrintLabels.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnPrintLabels.Enabled = false
        Me.btnPrintLabels.Location = New System.Drawing.Point(582, 434)
        Me.btnPrintLabels.Name = "btnPrintLabels"
        Me.btnPrintLabels.Size = New System.Drawing.Size(140, 23)
        Me.btnPrintLabels.TabIndex = 15
        Me.btnPrintLabels.Text = "Print Labels"
        Me.btnPrintLabels.UseVisualStyleBackColor = true
        '
        'btnClosePO
        '
        Me.btnClosePO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnClosePO.Location = New System.Drawing.Point(263, 434)
        Me.btnClosePO.Name = "btnClosePO"
        Me.btnClosePO.Size = New System.Drawing.Size(135, 23)
        Me.btnClosePO.TabIndex = 14
        Me.btnClosePO.Text = "Close PO"
        Me.btnClosePO.UseVisualStyleBackColor = true
        Me.btnClosePO.Visible = false
        '
        'btnAssignUPC
        '
        Me.btnAssignUPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnAssignUPC.Location = New System.Drawing.Point(632, 130)
        Me.btnAssignUPC.Name = "btnAssignUPC"
        Me.btnAssignUPC.Size = New System.Drawing.Size(204, 23)
        Me.btnAssignUPC.TabIndex = 12
        Me.btnAssignUPC.Text = "Assign UPC to product..."
        Me.btnAssignUPC.UseVisualStyleBackColor = true
        Me.btnAssignUPC.Visible = false
        '
        'btnAddMultipleSerials
        '
        Me.btnAddMultipleSerials.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnAddMultipleSerials.Enabled = false
        Me.btnAddMultipleSerials.Location = New System.Drawing.Point(750, 434)
        Me.btnAddMultipleSerials.Name = "btnAddMultipleSerials"
        Me.btnAddMultipleSerials.Size = New System.Drawing.Size(225, 23)
        Me.btnAddMultipleSerials.TabIndex = 12
        Me.btnAddMultipleSerials.Text = "Add Multiple Serial Numbers"
        Me.btnAddMultipleSerials.UseVisualStyleBackColor = true
        Me.btnAddMultipleSerials.Visible = false
        '
        'btnRefPO
        '
        Me.btnRefPO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnRefPO.Location = New System.Drawing.Point(842, 130)
        Me.btnRefPO.Name = "btnRefPO"
        Me.btnRefPO.Size = New System.Drawing.Size(133, 23)
        Me.btnRefPO.TabIndex = 13
        Me.btnRefPO.Text = "Refresh PO"
        Me.btnRefPO.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(142, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 14)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Qty:"
        '
        'btnSetMultipleQty
        '
        Me.btnSetMultipleQty.Location = New System.Drawing.Point(305, 130)
        Me.btnSetMultipleQty.Name = "btnSetMultipleQty"
        Me.btnSetMultipleQty.Size = New System.Drawing.Size(132, 23)
        Me.btnSetMultipleQty.TabIndex = 11
        Me.btnSetMultipleQty.Text = "Set multiple Qty"
        Me.btnSetMultipleQty.UseVisualStyleBackColor = true
        Me.btnSetMultipleQty.Visible = false
        '
        'nudQty
        '
        Me.nudQty.Location = New System.Drawing.Point(179, 107)
        Me.nudQty.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudQty.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudQty.Name = "nudQty"
        Me.nudQty.Size = New System.Drawing.Size(74, 22)
        Me.nudQty.TabIndex = 6
        Me.nudQty.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(9, 434)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(181, 23)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save Receive Data"
        Me.btnSave.UseVisualStyleBackColor = true
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoEllipsis = true
        Me.lblStatus.Location = New System.Drawing.Point(553, 108)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(422, 19)
        Me.lblStatus.TabIndex = 9
        '
        'btnMark
        '
        Me.btnMark.Location = New System.Drawing.Point(410, 106)
        Me.btnMark.Name = "btnMark"
        Me.btnMark.Size = New System.Drawing.Size(132, 23)
        Me.btnMark.TabIndex = 8
        Me.btnMark.Text = "Mark as Received"
        Me.btnMark.UseVisualStyleBackColor = true
        '
        'tbSKU
        '
        Me.tbSKU.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbSKU.Location = New System.Drawing.Point(259, 107)
        Me.tbSKU.Name = "tbSKU"
        Me.tbSKU.Size = New System.Drawing.Size(145, 22)
        Me.tbSKU.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(6, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Product SKU/UPC/EAN:"
        '
        'btnPopQty
        '
        Me.btnPopQty.Location = New System.Drawing.Point(9, 131)
        Me.btnPopQty.Name = "btnPopQty"
        Me.btnPopQty.Size = New System.Drawing.Size(225, 23)
        Me.btnPopQty.TabIndex = 10
        Me.btnPopQty.Text = "Populate All Qty as Received"
        Me.btnPopQty.UseVisualStyleBackColor = true
        Me.btnPopQty.Visible = false
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(567, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 23)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Close PO Window"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'pnlPickList
        '
        Me.pnlPickList.AutoSize = true
        Me.pnlPickList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlPickList.Controls.Add(Me.lblNoInvoices)
        Me.pnlPickList.Controls.Add(Me.btnPrint)
        Me.pnlPickList.Controls.Add(Me.tbPicklist)
        Me.pnlPickList.Controls.Add(Me.Label5)
        Me.pnlPickList.Location = New System.Drawing.Point(484, 32)
        Me.pnlPickList.Name = "pnlPickList"
        Me.pnlPickList.Size = New System.Drawing.Size(444, 32)
        Me.pnlPickList.TabIndex = 20
        Me.pnlPickList.Visible = false
        '
        'lblNoInvoices
        '
        Me.lblNoInvoices.AutoSize = true
        Me.lblNoInvoices.ForeColor = System.Drawing.Color.Tomato
        Me.lblNoInvoices.Location = New System.Drawing.Point(288, 3)
        Me.lblNoInvoices.Name = "lblNoInvoices"
        Me.lblNoInvoices.Size = New System.Drawing.Size(153, 14)
        Me.lblNoInvoices.TabIndex = 5
        Me.lblNoInvoices.Text = "No invoices found to print."
        Me.lblNoInvoices.Visible = false
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(169, 1)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(113, 28)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = true
        '
        'tbPicklist
        '
        Me.tbPicklist.Location = New System.Drawing.Point(86, 1)
        Me.tbPicklist.Name = "tbPicklist"
        Me.tbPicklist.Size = New System.Drawing.Size(80, 22)
        Me.tbPicklist.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(5, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Picklist ID:"
        '
        'frmScanPO
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 540)
        Me.Controls.Add(Me.pnlPickList)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.tbPO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 9!)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimizeBox = false
        Me.Name = "frmScanPO"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scan purchase order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.pnlItems.ResumeLayout(false)
        Me.pnlDetails.ResumeLayout(false)
        CType(Me.pbItemImage,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlNote.ResumeLayout(false)
        Me.pnlNote.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.pnlProgress.ResumeLayout(false)
        Me.pnlProgress.PerformLayout
        CType(Me.nudQty,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlPickList.ResumeLayout(false)
        Me.pnlPickList.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

    End Sub

End Class
