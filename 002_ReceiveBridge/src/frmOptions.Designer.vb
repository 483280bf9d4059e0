Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.ofdTiff = New System.Windows.Forms.OpenFileDialog()
        Me.tcPages = New System.Windows.Forms.TabControl()
        Me.tbWeb = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lblURLSetByAdmin = New System.Windows.Forms.Label()
        Me.tbTeamName = New System.Windows.Forms.TextBox()
        Me.lblConnection = New System.Windows.Forms.Label()
        Me.lblCredentials = New System.Windows.Forms.Label()
        Me.lblOr = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.lblUsername = New System.Windows.Forms.Label()
        Me.tbUsername = New System.Windows.Forms.TextBox()
        Me.lblWebURL = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.tbWebURL = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cbUseDeltaLinks = New System.Windows.Forms.CheckBox()
        Me.cbSerialDifferentFromSKU = New System.Windows.Forms.CheckBox()
        Me.cbPOSaveProductChanges = New System.Windows.Forms.CheckBox()
        Me.cbRequireBin = New System.Windows.Forms.CheckBox()
        Me.tbSkipSerialNumberPromptForVendor = New System.Windows.Forms.TextBox()
        Me.lblSkipSerialNumberPromptForVendor = New System.Windows.Forms.Label()
        Me.cbRMAQueuedJob = New System.Windows.Forms.CheckBox()
        Me.cbAllowPrintPicklist = New System.Windows.Forms.CheckBox()
        Me.cbDef1 = New System.Windows.Forms.CheckBox()
        Me.cbVendorID = New System.Windows.Forms.CheckBox()
        Me.cbOnlyOrderedPOs = New System.Windows.Forms.CheckBox()
        Me.cbUniqueSerials = New System.Windows.Forms.CheckBox()
        Me.cbSerialsShowQty = New System.Windows.Forms.CheckBox()
        Me.cbShowItemDetails = New System.Windows.Forms.CheckBox()
        Me.cbWarnWhenOverreceivingFromTheBeginning = New System.Windows.Forms.CheckBox()
        Me.cbAllowManualEditQtyToBeReceived = New System.Windows.Forms.CheckBox()
        Me.cbSaveAsAliases = New System.Windows.Forms.CheckBox()
        Me.cbSortByLast = New System.Windows.Forms.CheckBox()
        Me.cbHighlight = New System.Windows.Forms.CheckBox()
        Me.cbOverreceiveScan = New System.Windows.Forms.CheckBox()
        Me.cbDoNotAllowNonActive = New System.Windows.Forms.CheckBox()
        Me.cbHideTotals = New System.Windows.Forms.CheckBox()
        Me.cbInvCalcSKU = New System.Windows.Forms.CheckBox()
        Me.cbShowSKULink = New System.Windows.Forms.CheckBox()
        Me.cbEnableFBAAllocation = New System.Windows.Forms.CheckBox()
        Me.cbNoAutoDl = New System.Windows.Forms.CheckBox()
        Me.cbQtyOneByOne = New System.Windows.Forms.CheckBox()
        Me.cbFirstCheckSelected = New System.Windows.Forms.CheckBox()
        Me.cbAckNotes = New System.Windows.Forms.CheckBox()
        Me.cbWareLoad = New System.Windows.Forms.CheckBox()
        Me.cbRestrictoCurrentWarehouse = New System.Windows.Forms.CheckBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.cbPOSerialValidate = New System.Windows.Forms.CheckBox()
        Me.nudAutoLogOffMin = New System.Windows.Forms.NumericUpDown()
        Me.cbLessZero = New System.Windows.Forms.CheckBox()
        Me.cbAutoLogOffMin = New System.Windows.Forms.CheckBox()
        Me.cbLogout = New System.Windows.Forms.CheckBox()
        Me.cbP_R_W = New System.Windows.Forms.CheckBox()
        Me.cbP_R_D = New System.Windows.Forms.CheckBox()
        Me.cbP_R_L = New System.Windows.Forms.CheckBox()
        Me.cbP_PI = New System.Windows.Forms.CheckBox()
        Me.cbRMAOnly = New System.Windows.Forms.CheckBox()
        Me.cbMoreSerials = New System.Windows.Forms.CheckBox()
        Me.cbAllPop = New System.Windows.Forms.CheckBox()
        Me.cbWarnOverr = New System.Windows.Forms.CheckBox()
        Me.cbSNV = New System.Windows.Forms.CheckBox()
        Me.cbResetReceive = New System.Windows.Forms.CheckBox()
        Me.cbAutoLogin = New System.Windows.Forms.CheckBox()
        Me.cbLinkPO = New System.Windows.Forms.CheckBox()
        Me.cbInvMoreThanZero = New System.Windows.Forms.CheckBox()
        Me.cbAvailQty = New System.Windows.Forms.CheckBox()
        Me.cbBarcodes = New System.Windows.Forms.CheckBox()
        Me.cbManualQtyRMA = New System.Windows.Forms.CheckBox()
        Me.cbManualQty = New System.Windows.Forms.CheckBox()
        Me.cbupc = New System.Windows.Forms.CheckBox()
        Me.cbQOH = New System.Windows.Forms.CheckBox()
        Me.cbSingleItems = New System.Windows.Forms.CheckBox()
        Me.cbCrossDock = New System.Windows.Forms.CheckBox()
        Me.cbSerials = New System.Windows.Forms.CheckBox()
        Me.cbRestrictWH = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbAutoHit = New System.Windows.Forms.CheckBox()
        Me.lblLocationNo = New System.Windows.Forms.Label()
        Me.pnlLocation = New System.Windows.Forms.Panel()
        Me.tbBinID = New System.Windows.Forms.TextBox()
        Me.lblBinID = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblStation = New System.Windows.Forms.Label()
        Me.tbStation = New System.Windows.Forms.ComboBox()
        Me.tbLocation = New System.Windows.Forms.ComboBox()
        Me.btnScale = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cbIsLabelPrinterThermal = New System.Windows.Forms.CheckBox()
        Me.cb3x1 = New System.Windows.Forms.CheckBox()
        Me.rbLaser = New System.Windows.Forms.RadioButton()
        Me.rbThermal = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cbZPL = New System.Windows.Forms.CheckBox()
        Me.cmbPrinter = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpAdmin = New System.Windows.Forms.TabPage()
        Me.nudPOChunks = New System.Windows.Forms.NumericUpDown()
        Me.cbPOChunks = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbWebURLAdmin = New System.Windows.Forms.TextBox()
        Me.lblWebURLAdmin = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.cbLinkGrid = New System.Windows.Forms.CheckBox()
        Me.lvLogins = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnLoginUse = New System.Windows.Forms.Button()
        Me.btnLoginRemove = New System.Windows.Forms.Button()
        Me.btnLoginAdd = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbImpersonate = New System.Windows.Forms.CheckBox()
        Me.btnRestore = New System.Windows.Forms.Button()
        Me.tpEnhancements = New System.Windows.Forms.TabPage()
        Me.gb4DScale = New System.Windows.Forms.GroupBox()
        Me.linkLabel4DScaleLearnMore = New System.Windows.Forms.LinkLabel()
        Me.btnGoToAccount4DScale = New System.Windows.Forms.Button()
        Me.btnGetReadings4DScale = New System.Windows.Forms.Button()
        Me.btnTare4DScale = New System.Windows.Forms.Button()
        Me.btnCalibrate4DScale = New System.Windows.Forms.Button()
        Me.lblSelected4DScale = New System.Windows.Forms.Label()
        Me.lbl4DScaleStatus = New System.Windows.Forms.Label()
        Me.btnSelect4DScale = New System.Windows.Forms.Button()
        Me.cbActivate4DScale = New System.Windows.Forms.CheckBox()
        Me.ofdDazzleLayout = New System.Windows.Forms.OpenFileDialog()
        Me.ofdDazzle = New System.Windows.Forms.OpenFileDialog()
        Me.ofdWS = New System.Windows.Forms.OpenFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.tcPages.SuspendLayout()
        Me.tbWeb.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.nudAutoLogOffMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLocation.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tpAdmin.SuspendLayout()
        CType(Me.nudPOChunks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tpEnhancements.SuspendLayout()
        Me.gb4DScale.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnTest
        '
        Me.btnTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTest.Location = New System.Drawing.Point(3, 187)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(102, 23)
        Me.btnTest.TabIndex = 7
        Me.btnTest.Text = "&Test Connection"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(616, 542)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Sa&ve"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(697, 542)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Canc&el"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ofdTiff
        '
        Me.ofdTiff.DefaultExt = "exe"
        Me.ofdTiff.Filter = "Applications (*.exe)|*.exe|All Files (*.*)|*.*"
        Me.ofdTiff.RestoreDirectory = True
        '
        'tcPages
        '
        Me.tcPages.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcPages.Controls.Add(Me.tbWeb)
        Me.tcPages.Controls.Add(Me.TabPage1)
        Me.tcPages.Controls.Add(Me.TabPage2)
        Me.tcPages.Controls.Add(Me.tpAdmin)
        Me.tcPages.Controls.Add(Me.tpEnhancements)
        Me.tcPages.Location = New System.Drawing.Point(10, 7)
        Me.tcPages.Multiline = True
        Me.tcPages.Name = "tcPages"
        Me.tcPages.SelectedIndex = 0
        Me.tcPages.Size = New System.Drawing.Size(762, 526)
        Me.tcPages.TabIndex = 0
        '
        'tbWeb
        '
        Me.tbWeb.Controls.Add(Me.TableLayoutPanel2)
        Me.tbWeb.Controls.Add(Me.btnTest)
        Me.tbWeb.Location = New System.Drawing.Point(4, 22)
        Me.tbWeb.Name = "tbWeb"
        Me.tbWeb.Padding = New System.Windows.Forms.Padding(3)
        Me.tbWeb.Size = New System.Drawing.Size(754, 500)
        Me.tbWeb.TabIndex = 1
        Me.tbWeb.Text = "Connection"
        Me.tbWeb.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel11, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblConnection, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCredentials, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblOr, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPassword, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblUsername, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbUsername, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblWebURL, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPassword, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbWebURL, 1, 6)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(748, 175)
        Me.TableLayoutPanel2.TabIndex = 66
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.lblURLSetByAdmin)
        Me.Panel11.Controls.Add(Me.tbTeamName)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(103, 111)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(642, 24)
        Me.Panel11.TabIndex = 67
        '
        'lblURLSetByAdmin
        '
        Me.lblURLSetByAdmin.AutoSize = True
        Me.lblURLSetByAdmin.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblURLSetByAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblURLSetByAdmin.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblURLSetByAdmin.Location = New System.Drawing.Point(257, 0)
        Me.lblURLSetByAdmin.Name = "lblURLSetByAdmin"
        Me.lblURLSetByAdmin.Padding = New System.Windows.Forms.Padding(3)
        Me.lblURLSetByAdmin.Size = New System.Drawing.Size(211, 19)
        Me.lblURLSetByAdmin.TabIndex = 9
        Me.lblURLSetByAdmin.Text = "(Web service URL set in the Admin panel)"
        Me.lblURLSetByAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblURLSetByAdmin.Visible = False
        '
        'tbTeamName
        '
        Me.tbTeamName.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbTeamName.Location = New System.Drawing.Point(0, 0)
        Me.tbTeamName.Margin = New System.Windows.Forms.Padding(0)
        Me.tbTeamName.Name = "tbTeamName"
        Me.tbTeamName.Size = New System.Drawing.Size(257, 20)
        Me.tbTeamName.TabIndex = 8
        '
        'lblConnection
        '
        Me.lblConnection.AutoSize = True
        Me.lblConnection.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblConnection.Location = New System.Drawing.Point(3, 78)
        Me.lblConnection.Name = "lblConnection"
        Me.lblConnection.Size = New System.Drawing.Size(75, 30)
        Me.lblConnection.TabIndex = 11
        Me.lblConnection.Text = "Connection:"
        Me.lblConnection.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCredentials
        '
        Me.lblCredentials.AutoSize = True
        Me.lblCredentials.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCredentials.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCredentials.Location = New System.Drawing.Point(3, 0)
        Me.lblCredentials.Name = "lblCredentials"
        Me.lblCredentials.Size = New System.Drawing.Size(74, 26)
        Me.lblCredentials.TabIndex = 10
        Me.lblCredentials.Text = "Credentials:"
        Me.lblCredentials.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblOr
        '
        Me.lblOr.AutoSize = True
        Me.lblOr.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblOr.Location = New System.Drawing.Point(63, 138)
        Me.lblOr.Name = "lblOr"
        Me.lblOr.Size = New System.Drawing.Size(34, 13)
        Me.lblOr.TabIndex = 9
        Me.lblOr.Text = "- or -"
        Me.lblOr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOr.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label37.Location = New System.Drawing.Point(32, 108)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 30)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Team Name"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPassword
        '
        Me.tbPassword.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbPassword.Location = New System.Drawing.Point(103, 55)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.Size = New System.Drawing.Size(257, 20)
        Me.tbPassword.TabIndex = 6
        Me.tbPassword.UseSystemPasswordChar = True
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblUsername.Location = New System.Drawing.Point(42, 26)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(55, 26)
        Me.lblUsername.TabIndex = 1
        Me.lblUsername.Text = "Username"
        Me.lblUsername.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbUsername
        '
        Me.tbUsername.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbUsername.Location = New System.Drawing.Point(103, 29)
        Me.tbUsername.Name = "tbUsername"
        Me.tbUsername.Size = New System.Drawing.Size(257, 20)
        Me.tbUsername.TabIndex = 4
        '
        'lblWebURL
        '
        Me.lblWebURL.AutoSize = True
        Me.lblWebURL.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblWebURL.Location = New System.Drawing.Point(3, 151)
        Me.lblWebURL.Name = "lblWebURL"
        Me.lblWebURL.Size = New System.Drawing.Size(94, 26)
        Me.lblWebURL.TabIndex = 5
        Me.lblWebURL.Text = "Web Service URL"
        Me.lblWebURL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblWebURL.Visible = False
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPassword.Location = New System.Drawing.Point(44, 52)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(53, 26)
        Me.lblPassword.TabIndex = 3
        Me.lblPassword.Text = "Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbWebURL
        '
        Me.tbWebURL.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbWebURL.Location = New System.Drawing.Point(103, 154)
        Me.tbWebURL.Name = "tbWebURL"
        Me.tbWebURL.Size = New System.Drawing.Size(404, 20)
        Me.tbWebURL.TabIndex = 1
        Me.tbWebURL.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.cbUseDeltaLinks)
        Me.TabPage1.Controls.Add(Me.cbSerialDifferentFromSKU)
        Me.TabPage1.Controls.Add(Me.cbPOSaveProductChanges)
        Me.TabPage1.Controls.Add(Me.cbRequireBin)
        Me.TabPage1.Controls.Add(Me.tbSkipSerialNumberPromptForVendor)
        Me.TabPage1.Controls.Add(Me.lblSkipSerialNumberPromptForVendor)
        Me.TabPage1.Controls.Add(Me.cbRMAQueuedJob)
        Me.TabPage1.Controls.Add(Me.cbAllowPrintPicklist)
        Me.TabPage1.Controls.Add(Me.cbDef1)
        Me.TabPage1.Controls.Add(Me.cbVendorID)
        Me.TabPage1.Controls.Add(Me.cbOnlyOrderedPOs)
        Me.TabPage1.Controls.Add(Me.cbUniqueSerials)
        Me.TabPage1.Controls.Add(Me.cbSerialsShowQty)
        Me.TabPage1.Controls.Add(Me.cbShowItemDetails)
        Me.TabPage1.Controls.Add(Me.cbWarnWhenOverreceivingFromTheBeginning)
        Me.TabPage1.Controls.Add(Me.cbAllowManualEditQtyToBeReceived)
        Me.TabPage1.Controls.Add(Me.cbSaveAsAliases)
        Me.TabPage1.Controls.Add(Me.cbSortByLast)
        Me.TabPage1.Controls.Add(Me.cbHighlight)
        Me.TabPage1.Controls.Add(Me.cbOverreceiveScan)
        Me.TabPage1.Controls.Add(Me.cbDoNotAllowNonActive)
        Me.TabPage1.Controls.Add(Me.cbHideTotals)
        Me.TabPage1.Controls.Add(Me.cbInvCalcSKU)
        Me.TabPage1.Controls.Add(Me.cbShowSKULink)
        Me.TabPage1.Controls.Add(Me.cbEnableFBAAllocation)
        Me.TabPage1.Controls.Add(Me.cbNoAutoDl)
        Me.TabPage1.Controls.Add(Me.cbQtyOneByOne)
        Me.TabPage1.Controls.Add(Me.cbFirstCheckSelected)
        Me.TabPage1.Controls.Add(Me.cbAckNotes)
        Me.TabPage1.Controls.Add(Me.cbWareLoad)
        Me.TabPage1.Controls.Add(Me.cbRestrictoCurrentWarehouse)
        Me.TabPage1.Controls.Add(Me.Label164)
        Me.TabPage1.Controls.Add(Me.cbPOSerialValidate)
        Me.TabPage1.Controls.Add(Me.nudAutoLogOffMin)
        Me.TabPage1.Controls.Add(Me.cbLessZero)
        Me.TabPage1.Controls.Add(Me.cbAutoLogOffMin)
        Me.TabPage1.Controls.Add(Me.cbLogout)
        Me.TabPage1.Controls.Add(Me.cbP_R_W)
        Me.TabPage1.Controls.Add(Me.cbP_R_D)
        Me.TabPage1.Controls.Add(Me.cbP_R_L)
        Me.TabPage1.Controls.Add(Me.cbP_PI)
        Me.TabPage1.Controls.Add(Me.cbRMAOnly)
        Me.TabPage1.Controls.Add(Me.cbMoreSerials)
        Me.TabPage1.Controls.Add(Me.cbAllPop)
        Me.TabPage1.Controls.Add(Me.cbWarnOverr)
        Me.TabPage1.Controls.Add(Me.cbSNV)
        Me.TabPage1.Controls.Add(Me.cbResetReceive)
        Me.TabPage1.Controls.Add(Me.cbAutoLogin)
        Me.TabPage1.Controls.Add(Me.cbLinkPO)
        Me.TabPage1.Controls.Add(Me.cbInvMoreThanZero)
        Me.TabPage1.Controls.Add(Me.cbAvailQty)
        Me.TabPage1.Controls.Add(Me.cbBarcodes)
        Me.TabPage1.Controls.Add(Me.cbManualQtyRMA)
        Me.TabPage1.Controls.Add(Me.cbManualQty)
        Me.TabPage1.Controls.Add(Me.cbupc)
        Me.TabPage1.Controls.Add(Me.cbQOH)
        Me.TabPage1.Controls.Add(Me.cbSingleItems)
        Me.TabPage1.Controls.Add(Me.cbCrossDock)
        Me.TabPage1.Controls.Add(Me.cbSerials)
        Me.TabPage1.Controls.Add(Me.cbRestrictWH)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.cbAutoHit)
        Me.TabPage1.Controls.Add(Me.lblLocationNo)
        Me.TabPage1.Controls.Add(Me.pnlLocation)
        Me.TabPage1.Controls.Add(Me.btnScale)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 12)
        Me.TabPage1.Size = New System.Drawing.Size(754, 500)
        Me.TabPage1.TabIndex = 11
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cbUseDeltaLinks
        '
        Me.cbUseDeltaLinks.AutoSize = True
        Me.cbUseDeltaLinks.Location = New System.Drawing.Point(9, 1501)
        Me.cbUseDeltaLinks.Name = "cbUseDeltaLinks"
        Me.cbUseDeltaLinks.Size = New System.Drawing.Size(194, 17)
        Me.cbUseDeltaLinks.TabIndex = 127
        Me.cbUseDeltaLinks.Text = "Open links in Delta instead of Alpha"
        Me.cbUseDeltaLinks.UseVisualStyleBackColor = True
        '
        'cbSerialDifferentFromSKU
        '
        Me.cbSerialDifferentFromSKU.AutoSize = True
        Me.cbSerialDifferentFromSKU.Location = New System.Drawing.Point(9, 295)
        Me.cbSerialDifferentFromSKU.Name = "cbSerialDifferentFromSKU"
        Me.cbSerialDifferentFromSKU.Size = New System.Drawing.Size(262, 17)
        Me.cbSerialDifferentFromSKU.TabIndex = 126
        Me.cbSerialDifferentFromSKU.Text = "Require serial number to be different from the SKU"
        Me.cbSerialDifferentFromSKU.UseVisualStyleBackColor = True
        '
        'cbPOSaveProductChanges
        '
        Me.cbPOSaveProductChanges.AutoSize = True
        Me.cbPOSaveProductChanges.Location = New System.Drawing.Point(9, 1478)
        Me.cbPOSaveProductChanges.Name = "cbPOSaveProductChanges"
        Me.cbPOSaveProductChanges.Size = New System.Drawing.Size(226, 17)
        Me.cbPOSaveProductChanges.TabIndex = 125
        Me.cbPOSaveProductChanges.Text = "Save product changes on Purchase Order"
        Me.cbPOSaveProductChanges.UseVisualStyleBackColor = True
        '
        'cbRequireBin
        '
        Me.cbRequireBin.AutoSize = True
        Me.cbRequireBin.Location = New System.Drawing.Point(390, 250)
        Me.cbRequireBin.Name = "cbRequireBin"
        Me.cbRequireBin.Size = New System.Drawing.Size(86, 17)
        Me.cbRequireBin.TabIndex = 124
        Me.cbRequireBin.Text = "Requires Bin"
        Me.cbRequireBin.UseVisualStyleBackColor = True
        '
        'tbSkipSerialNumberPromptForVendor
        '
        Me.tbSkipSerialNumberPromptForVendor.Location = New System.Drawing.Point(33, 243)
        Me.tbSkipSerialNumberPromptForVendor.Name = "tbSkipSerialNumberPromptForVendor"
        Me.tbSkipSerialNumberPromptForVendor.Size = New System.Drawing.Size(232, 20)
        Me.tbSkipSerialNumberPromptForVendor.TabIndex = 123
        '
        'lblSkipSerialNumberPromptForVendor
        '
        Me.lblSkipSerialNumberPromptForVendor.AutoSize = True
        Me.lblSkipSerialNumberPromptForVendor.Location = New System.Drawing.Point(30, 226)
        Me.lblSkipSerialNumberPromptForVendor.Name = "lblSkipSerialNumberPromptForVendor"
        Me.lblSkipSerialNumberPromptForVendor.Size = New System.Drawing.Size(182, 13)
        Me.lblSkipSerialNumberPromptForVendor.TabIndex = 122
        Me.lblSkipSerialNumberPromptForVendor.Text = "Skip serial number prompt for vendor:"
        '
        'cbRMAQueuedJob
        '
        Me.cbRMAQueuedJob.AutoSize = True
        Me.cbRMAQueuedJob.Location = New System.Drawing.Point(9, 1455)
        Me.cbRMAQueuedJob.Name = "cbRMAQueuedJob"
        Me.cbRMAQueuedJob.Size = New System.Drawing.Size(255, 17)
        Me.cbRMAQueuedJob.TabIndex = 121
        Me.cbRMAQueuedJob.Text = "RMA: Use a queued job for inventory calculation"
        Me.cbRMAQueuedJob.UseVisualStyleBackColor = True
        '
        'cbAllowPrintPicklist
        '
        Me.cbAllowPrintPicklist.AutoSize = True
        Me.cbAllowPrintPicklist.Location = New System.Drawing.Point(9, 1429)
        Me.cbAllowPrintPicklist.Name = "cbAllowPrintPicklist"
        Me.cbAllowPrintPicklist.Size = New System.Drawing.Size(174, 17)
        Me.cbAllowPrintPicklist.TabIndex = 120
        Me.cbAllowPrintPicklist.Text = "Allow backorder picklist printing"
        Me.cbAllowPrintPicklist.UseVisualStyleBackColor = True
        '
        'cbDef1
        '
        Me.cbDef1.AutoSize = True
        Me.cbDef1.Location = New System.Drawing.Point(9, 1403)
        Me.cbDef1.Name = "cbDef1"
        Me.cbDef1.Size = New System.Drawing.Size(149, 17)
        Me.cbDef1.TabIndex = 120
        Me.cbDef1.Text = "Default label print qty to 1 "
        Me.cbDef1.UseVisualStyleBackColor = True
        '
        'cbVendorID
        '
        Me.cbVendorID.AutoSize = True
        Me.cbVendorID.Location = New System.Drawing.Point(9, 1377)
        Me.cbVendorID.Name = "cbVendorID"
        Me.cbVendorID.Size = New System.Drawing.Size(181, 17)
        Me.cbVendorID.TabIndex = 119
        Me.cbVendorID.Text = "Show vendor ID instead of name"
        Me.cbVendorID.UseVisualStyleBackColor = True
        '
        'cbOnlyOrderedPOs
        '
        Me.cbOnlyOrderedPOs.AutoSize = True
        Me.cbOnlyOrderedPOs.Location = New System.Drawing.Point(9, 1349)
        Me.cbOnlyOrderedPOs.Name = "cbOnlyOrderedPOs"
        Me.cbOnlyOrderedPOs.Size = New System.Drawing.Size(134, 17)
        Me.cbOnlyOrderedPOs.TabIndex = 118
        Me.cbOnlyOrderedPOs.Text = "Only load Ordered POs"
        Me.cbOnlyOrderedPOs.UseVisualStyleBackColor = True
        '
        'cbUniqueSerials
        '
        Me.cbUniqueSerials.AutoSize = True
        Me.cbUniqueSerials.Location = New System.Drawing.Point(9, 1322)
        Me.cbUniqueSerials.Name = "cbUniqueSerials"
        Me.cbUniqueSerials.Size = New System.Drawing.Size(168, 17)
        Me.cbUniqueSerials.TabIndex = 117
        Me.cbUniqueSerials.Text = "Require unique serial numbers"
        Me.cbUniqueSerials.UseVisualStyleBackColor = True
        '
        'cbSerialsShowQty
        '
        Me.cbSerialsShowQty.AutoSize = True
        Me.cbSerialsShowQty.Location = New System.Drawing.Point(9, 1295)
        Me.cbSerialsShowQty.Name = "cbSerialsShowQty"
        Me.cbSerialsShowQty.Size = New System.Drawing.Size(275, 17)
        Me.cbSerialsShowQty.TabIndex = 116
        Me.cbSerialsShowQty.Text = "Serials: Show qty scanned during the current session"
        Me.cbSerialsShowQty.UseVisualStyleBackColor = True
        '
        'cbShowItemDetails
        '
        Me.cbShowItemDetails.AutoSize = True
        Me.cbShowItemDetails.Location = New System.Drawing.Point(9, 1266)
        Me.cbShowItemDetails.Name = "cbShowItemDetails"
        Me.cbShowItemDetails.Size = New System.Drawing.Size(258, 17)
        Me.cbShowItemDetails.TabIndex = 115
        Me.cbShowItemDetails.Text = "Show product information when scanning an item"
        Me.cbShowItemDetails.UseVisualStyleBackColor = True
        '
        'cbWarnWhenOverreceivingFromTheBeginning
        '
        Me.cbWarnWhenOverreceivingFromTheBeginning.AutoSize = True
        Me.cbWarnWhenOverreceivingFromTheBeginning.Location = New System.Drawing.Point(34, 806)
        Me.cbWarnWhenOverreceivingFromTheBeginning.Name = "cbWarnWhenOverreceivingFromTheBeginning"
        Me.cbWarnWhenOverreceivingFromTheBeginning.Size = New System.Drawing.Size(222, 17)
        Me.cbWarnWhenOverreceivingFromTheBeginning.TabIndex = 114
        Me.cbWarnWhenOverreceivingFromTheBeginning.Text = "Ask before any Qty is marked as received"
        Me.cbWarnWhenOverreceivingFromTheBeginning.UseVisualStyleBackColor = True
        '
        'cbAllowManualEditQtyToBeReceived
        '
        Me.cbAllowManualEditQtyToBeReceived.AutoSize = True
        Me.cbAllowManualEditQtyToBeReceived.Location = New System.Drawing.Point(9, 1239)
        Me.cbAllowManualEditQtyToBeReceived.Name = "cbAllowManualEditQtyToBeReceived"
        Me.cbAllowManualEditQtyToBeReceived.Size = New System.Drawing.Size(288, 17)
        Me.cbAllowManualEditQtyToBeReceived.TabIndex = 113
        Me.cbAllowManualEditQtyToBeReceived.Text = "Allow manual editing of the 'Qty to be Received' column"
        Me.cbAllowManualEditQtyToBeReceived.UseVisualStyleBackColor = True
        '
        'cbSaveAsAliases
        '
        Me.cbSaveAsAliases.AutoSize = True
        Me.cbSaveAsAliases.Location = New System.Drawing.Point(38, 620)
        Me.cbSaveAsAliases.Name = "cbSaveAsAliases"
        Me.cbSaveAsAliases.Size = New System.Drawing.Size(179, 17)
        Me.cbSaveAsAliases.TabIndex = 112
        Me.cbSaveAsAliases.Text = "Save additional UPCs as Aliases"
        Me.cbSaveAsAliases.UseVisualStyleBackColor = True
        '
        'cbSortByLast
        '
        Me.cbSortByLast.AutoSize = True
        Me.cbSortByLast.Location = New System.Drawing.Point(9, 1213)
        Me.cbSortByLast.Name = "cbSortByLast"
        Me.cbSortByLast.Size = New System.Drawing.Size(187, 17)
        Me.cbSortByLast.TabIndex = 111
        Me.cbSortByLast.Text = "Sort the grid items by last scanned"
        Me.cbSortByLast.UseVisualStyleBackColor = True
        '
        'cbHighlight
        '
        Me.cbHighlight.AutoSize = True
        Me.cbHighlight.Location = New System.Drawing.Point(9, 1187)
        Me.cbHighlight.Name = "cbHighlight"
        Me.cbHighlight.Size = New System.Drawing.Size(170, 17)
        Me.cbHighlight.TabIndex = 110
        Me.cbHighlight.Text = "Highlight the last scanned item"
        Me.cbHighlight.UseVisualStyleBackColor = True
        '
        'cbOverreceiveScan
        '
        Me.cbOverreceiveScan.AutoSize = True
        Me.cbOverreceiveScan.Location = New System.Drawing.Point(9, 828)
        Me.cbOverreceiveScan.Name = "cbOverreceiveScan"
        Me.cbOverreceiveScan.Size = New System.Drawing.Size(264, 17)
        Me.cbOverreceiveScan.TabIndex = 109
        Me.cbOverreceiveScan.Text = "Allow user to overreceive when scanning products"
        Me.cbOverreceiveScan.UseVisualStyleBackColor = True
        '
        'cbDoNotAllowNonActive
        '
        Me.cbDoNotAllowNonActive.AutoSize = True
        Me.cbDoNotAllowNonActive.Location = New System.Drawing.Point(9, 1154)
        Me.cbDoNotAllowNonActive.Name = "cbDoNotAllowNonActive"
        Me.cbDoNotAllowNonActive.Size = New System.Drawing.Size(240, 17)
        Me.cbDoNotAllowNonActive.TabIndex = 108
        Me.cbDoNotAllowNonActive.Text = "Do not allow receiving of non active products"
        Me.cbDoNotAllowNonActive.UseVisualStyleBackColor = True
        '
        'cbHideTotals
        '
        Me.cbHideTotals.AutoSize = True
        Me.cbHideTotals.Location = New System.Drawing.Point(9, 1100)
        Me.cbHideTotals.Name = "cbHideTotals"
        Me.cbHideTotals.Size = New System.Drawing.Size(94, 17)
        Me.cbHideTotals.TabIndex = 107
        Me.cbHideTotals.Text = "Hide PO totals"
        Me.cbHideTotals.UseVisualStyleBackColor = True
        '
        'cbInvCalcSKU
        '
        Me.cbInvCalcSKU.AutoSize = True
        Me.cbInvCalcSKU.Location = New System.Drawing.Point(9, 1127)
        Me.cbInvCalcSKU.Name = "cbInvCalcSKU"
        Me.cbInvCalcSKU.Size = New System.Drawing.Size(267, 17)
        Me.cbInvCalcSKU.TabIndex = 106
        Me.cbInvCalcSKU.Text = "Calculate inventory for received Product SKUs only"
        Me.cbInvCalcSKU.UseVisualStyleBackColor = True
        '
        'cbShowSKULink
        '
        Me.cbShowSKULink.AutoSize = True
        Me.cbShowSKULink.Location = New System.Drawing.Point(9, 1072)
        Me.cbShowSKULink.Name = "cbShowSKULink"
        Me.cbShowSKULink.Size = New System.Drawing.Size(102, 17)
        Me.cbShowSKULink.TabIndex = 105
        Me.cbShowSKULink.Text = "Show SKU links"
        Me.cbShowSKULink.UseVisualStyleBackColor = True
        '
        'cbEnableFBAAllocation
        '
        Me.cbEnableFBAAllocation.AutoSize = True
        Me.cbEnableFBAAllocation.Location = New System.Drawing.Point(9, 1045)
        Me.cbEnableFBAAllocation.Name = "cbEnableFBAAllocation"
        Me.cbEnableFBAAllocation.Size = New System.Drawing.Size(134, 17)
        Me.cbEnableFBAAllocation.TabIndex = 104
        Me.cbEnableFBAAllocation.Text = "Enable FBA Allocation "
        Me.cbEnableFBAAllocation.UseVisualStyleBackColor = True
        '
        'cbNoAutoDl
        '
        Me.cbNoAutoDl.AutoSize = True
        Me.cbNoAutoDl.Location = New System.Drawing.Point(9, 1020)
        Me.cbNoAutoDl.Name = "cbNoAutoDl"
        Me.cbNoAutoDl.Size = New System.Drawing.Size(262, 17)
        Me.cbNoAutoDl.TabIndex = 103
        Me.cbNoAutoDl.Text = "Download orders on demand (require Refresh List)"
        Me.cbNoAutoDl.UseVisualStyleBackColor = True
        '
        'cbQtyOneByOne
        '
        Me.cbQtyOneByOne.AutoSize = True
        Me.cbQtyOneByOne.Location = New System.Drawing.Point(9, 994)
        Me.cbQtyOneByOne.Name = "cbQtyOneByOne"
        Me.cbQtyOneByOne.Size = New System.Drawing.Size(239, 17)
        Me.cbQtyOneByOne.TabIndex = 102
        Me.cbQtyOneByOne.Text = "Do not allow to enter quantity when receiving"
        Me.cbQtyOneByOne.UseVisualStyleBackColor = True
        '
        'cbFirstCheckSelected
        '
        Me.cbFirstCheckSelected.AutoSize = True
        Me.cbFirstCheckSelected.Location = New System.Drawing.Point(9, 966)
        Me.cbFirstCheckSelected.Name = "cbFirstCheckSelected"
        Me.cbFirstCheckSelected.Size = New System.Drawing.Size(289, 17)
        Me.cbFirstCheckSelected.TabIndex = 101
        Me.cbFirstCheckSelected.Text = "When receiving PO items, first check selected grid rows"
        Me.cbFirstCheckSelected.UseVisualStyleBackColor = True
        '
        'cbAckNotes
        '
        Me.cbAckNotes.AutoSize = True
        Me.cbAckNotes.Location = New System.Drawing.Point(9, 940)
        Me.cbAckNotes.Name = "cbAckNotes"
        Me.cbAckNotes.Size = New System.Drawing.Size(362, 17)
        Me.cbAckNotes.TabIndex = 100
        Me.cbAckNotes.Text = "User must acknowledge PO and vendor notes before saving receivings"
        Me.cbAckNotes.UseVisualStyleBackColor = True
        '
        'cbWareLoad
        '
        Me.cbWareLoad.AutoSize = True
        Me.cbWareLoad.Location = New System.Drawing.Point(9, 913)
        Me.cbWareLoad.Name = "cbWareLoad"
        Me.cbWareLoad.Size = New System.Drawing.Size(350, 17)
        Me.cbWareLoad.TabIndex = 99
        Me.cbWareLoad.Text = "Load POs for the current warehouse only (based on Location setting)"
        Me.cbWareLoad.UseVisualStyleBackColor = True
        '
        'cbRestrictoCurrentWarehouse
        '
        Me.cbRestrictoCurrentWarehouse.AutoSize = True
        Me.cbRestrictoCurrentWarehouse.Location = New System.Drawing.Point(9, 123)
        Me.cbRestrictoCurrentWarehouse.Name = "cbRestrictoCurrentWarehouse"
        Me.cbRestrictoCurrentWarehouse.Size = New System.Drawing.Size(414, 17)
        Me.cbRestrictoCurrentWarehouse.TabIndex = 98
        Me.cbRestrictoCurrentWarehouse.Text = "Restrict warehouse selection to the current warehouse (based on Location setting)"
        Me.cbRestrictoCurrentWarehouse.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(350, 887)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(43, 13)
        Me.Label164.TabIndex = 83
        Me.Label164.Text = "minutes"
        '
        'cbPOSerialValidate
        '
        Me.cbPOSerialValidate.AutoSize = True
        Me.cbPOSerialValidate.Location = New System.Drawing.Point(30, 204)
        Me.cbPOSerialValidate.Name = "cbPOSerialValidate"
        Me.cbPOSerialValidate.Size = New System.Drawing.Size(224, 17)
        Me.cbPOSerialValidate.TabIndex = 97
        Me.cbPOSerialValidate.Text = "Validate all product serial #s for duplicates"
        Me.cbPOSerialValidate.UseVisualStyleBackColor = True
        '
        'nudAutoLogOffMin
        '
        Me.nudAutoLogOffMin.Location = New System.Drawing.Point(279, 884)
        Me.nudAutoLogOffMin.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudAutoLogOffMin.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudAutoLogOffMin.Name = "nudAutoLogOffMin"
        Me.nudAutoLogOffMin.Size = New System.Drawing.Size(65, 20)
        Me.nudAutoLogOffMin.TabIndex = 82
        Me.nudAutoLogOffMin.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbLessZero
        '
        Me.cbLessZero.Enabled = False
        Me.cbLessZero.Location = New System.Drawing.Point(30, 406)
        Me.cbLessZero.Name = "cbLessZero"
        Me.cbLessZero.Size = New System.Drawing.Size(674, 42)
        Me.cbLessZero.TabIndex = 96
        Me.cbLessZero.Text = "If inventory qty is < 0, force the user to adjust physical inventory to 0 in CWA, " & _
    "before he can receive an item"
        Me.cbLessZero.UseVisualStyleBackColor = True
        '
        'cbAutoLogOffMin
        '
        Me.cbAutoLogOffMin.AutoSize = True
        Me.cbAutoLogOffMin.Location = New System.Drawing.Point(9, 886)
        Me.cbAutoLogOffMin.Name = "cbAutoLogOffMin"
        Me.cbAutoLogOffMin.Size = New System.Drawing.Size(236, 17)
        Me.cbAutoLogOffMin.TabIndex = 81
        Me.cbAutoLogOffMin.Text = "Automatically log off user if system is idle for  "
        Me.cbAutoLogOffMin.UseVisualStyleBackColor = True
        '
        'cbLogout
        '
        Me.cbLogout.AutoSize = True
        Me.cbLogout.Location = New System.Drawing.Point(9, 855)
        Me.cbLogout.Name = "cbLogout"
        Me.cbLogout.Size = New System.Drawing.Size(135, 17)
        Me.cbLogout.TabIndex = 95
        Me.cbLogout.Text = "Require login at startup"
        Me.cbLogout.UseVisualStyleBackColor = True
        '
        'cbP_R_W
        '
        Me.cbP_R_W.AutoSize = True
        Me.cbP_R_W.Location = New System.Drawing.Point(390, 227)
        Me.cbP_R_W.Name = "cbP_R_W"
        Me.cbP_R_W.Size = New System.Drawing.Size(102, 17)
        Me.cbP_R_W.TabIndex = 92
        Me.cbP_R_W.Text = "Require weights"
        Me.cbP_R_W.UseVisualStyleBackColor = True
        '
        'cbP_R_D
        '
        Me.cbP_R_D.AutoSize = True
        Me.cbP_R_D.Location = New System.Drawing.Point(390, 204)
        Me.cbP_R_D.Name = "cbP_R_D"
        Me.cbP_R_D.Size = New System.Drawing.Size(118, 17)
        Me.cbP_R_D.TabIndex = 92
        Me.cbP_R_D.Text = "Require dimensions"
        Me.cbP_R_D.UseVisualStyleBackColor = True
        '
        'cbP_R_L
        '
        Me.cbP_R_L.AutoSize = True
        Me.cbP_R_L.Location = New System.Drawing.Point(390, 181)
        Me.cbP_R_L.Name = "cbP_R_L"
        Me.cbP_R_L.Size = New System.Drawing.Size(132, 17)
        Me.cbP_R_L.TabIndex = 92
        Me.cbP_R_L.Text = "Require location notes"
        Me.cbP_R_L.UseVisualStyleBackColor = True
        '
        'cbP_PI
        '
        Me.cbP_PI.AutoSize = True
        Me.cbP_PI.Location = New System.Drawing.Point(366, 158)
        Me.cbP_PI.Name = "cbP_PI"
        Me.cbP_PI.Size = New System.Drawing.Size(246, 17)
        Me.cbP_PI.TabIndex = 91
        Me.cbP_PI.Text = "Show a prompt for entering product information"
        Me.cbP_PI.UseVisualStyleBackColor = True
        '
        'cbRMAOnly
        '
        Me.cbRMAOnly.AutoSize = True
        Me.cbRMAOnly.Location = New System.Drawing.Point(9, 648)
        Me.cbRMAOnly.Name = "cbRMAOnly"
        Me.cbRMAOnly.Size = New System.Drawing.Size(266, 17)
        Me.cbRMAOnly.TabIndex = 90
        Me.cbRMAOnly.Text = "Only use Receivebridge to handle returns, not POs"
        Me.cbRMAOnly.UseVisualStyleBackColor = True
        '
        'cbMoreSerials
        '
        Me.cbMoreSerials.AutoSize = True
        Me.cbMoreSerials.Location = New System.Drawing.Point(9, 475)
        Me.cbMoreSerials.Name = "cbMoreSerials"
        Me.cbMoreSerials.Size = New System.Drawing.Size(256, 17)
        Me.cbMoreSerials.TabIndex = 89
        Me.cbMoreSerials.Text = "Allow user to enter more serials than qty received"
        Me.cbMoreSerials.UseVisualStyleBackColor = True
        '
        'cbAllPop
        '
        Me.cbAllPop.AutoSize = True
        Me.cbAllPop.Location = New System.Drawing.Point(9, 738)
        Me.cbAllPop.Name = "cbAllPop"
        Me.cbAllPop.Size = New System.Drawing.Size(257, 17)
        Me.cbAllPop.TabIndex = 88
        Me.cbAllPop.Text = "Allow user to populate all qty as received at once"
        Me.cbAllPop.UseVisualStyleBackColor = True
        '
        'cbWarnOverr
        '
        Me.cbWarnOverr.AutoSize = True
        Me.cbWarnOverr.Location = New System.Drawing.Point(9, 775)
        Me.cbWarnOverr.Name = "cbWarnOverr"
        Me.cbWarnOverr.Size = New System.Drawing.Size(427, 17)
        Me.cbWarnOverr.TabIndex = 87
        Me.cbWarnOverr.Text = "Warn when overreceiving in Receivebridge (Overreceiving must be enabled in CWA)"
        Me.cbWarnOverr.UseVisualStyleBackColor = True
        '
        'cbSNV
        '
        Me.cbSNV.AutoSize = True
        Me.cbSNV.Location = New System.Drawing.Point(9, 272)
        Me.cbSNV.Name = "cbSNV"
        Me.cbSNV.Size = New System.Drawing.Size(219, 17)
        Me.cbSNV.TabIndex = 86
        Me.cbSNV.Text = "Require serial number validation in RMAs"
        Me.cbSNV.UseVisualStyleBackColor = True
        '
        'cbResetReceive
        '
        Me.cbResetReceive.AutoSize = True
        Me.cbResetReceive.Location = New System.Drawing.Point(30, 181)
        Me.cbResetReceive.Name = "cbResetReceive"
        Me.cbResetReceive.Size = New System.Drawing.Size(223, 17)
        Me.cbResetReceive.TabIndex = 86
        Me.cbResetReceive.Text = "Reset receive count when deleting serials"
        Me.cbResetReceive.UseVisualStyleBackColor = True
        '
        'cbAutoLogin
        '
        Me.cbAutoLogin.AutoSize = True
        Me.cbAutoLogin.Location = New System.Drawing.Point(26, 561)
        Me.cbAutoLogin.Name = "cbAutoLogin"
        Me.cbAutoLogin.Size = New System.Drawing.Size(161, 17)
        Me.cbAutoLogin.TabIndex = 85
        Me.cbAutoLogin.Text = "Automatically login into CWA"
        Me.cbAutoLogin.UseVisualStyleBackColor = True
        '
        'cbLinkPO
        '
        Me.cbLinkPO.AutoSize = True
        Me.cbLinkPO.Location = New System.Drawing.Point(9, 538)
        Me.cbLinkPO.Name = "cbLinkPO"
        Me.cbLinkPO.Size = New System.Drawing.Size(114, 17)
        Me.cbLinkPO.TabIndex = 84
        Me.cbLinkPO.Text = "Link PO # to CWA"
        Me.cbLinkPO.UseVisualStyleBackColor = True
        '
        'cbInvMoreThanZero
        '
        Me.cbInvMoreThanZero.AutoSize = True
        Me.cbInvMoreThanZero.Location = New System.Drawing.Point(30, 391)
        Me.cbInvMoreThanZero.Name = "cbInvMoreThanZero"
        Me.cbInvMoreThanZero.Size = New System.Drawing.Size(193, 17)
        Me.cbInvMoreThanZero.TabIndex = 83
        Me.cbInvMoreThanZero.Text = "Show CD for positive inventory qtys"
        Me.cbInvMoreThanZero.UseVisualStyleBackColor = True
        '
        'cbAvailQty
        '
        Me.cbAvailQty.AutoSize = True
        Me.cbAvailQty.Location = New System.Drawing.Point(30, 369)
        Me.cbAvailQty.Name = "cbAvailQty"
        Me.cbAvailQty.Size = New System.Drawing.Size(292, 17)
        Me.cbAvailQty.TabIndex = 83
        Me.cbAvailQty.Text = "Use InventoryAvailableQty instead of total unshipped qty"
        Me.cbAvailQty.UseVisualStyleBackColor = True
        '
        'cbBarcodes
        '
        Me.cbBarcodes.AutoSize = True
        Me.cbBarcodes.Location = New System.Drawing.Point(9, 508)
        Me.cbBarcodes.Name = "cbBarcodes"
        Me.cbBarcodes.Size = New System.Drawing.Size(178, 17)
        Me.cbBarcodes.TabIndex = 82
        Me.cbBarcodes.Text = "Print barcodes on product labels"
        Me.cbBarcodes.UseVisualStyleBackColor = True
        '
        'cbManualQtyRMA
        '
        Me.cbManualQtyRMA.AutoSize = True
        Me.cbManualQtyRMA.Location = New System.Drawing.Point(9, 706)
        Me.cbManualQtyRMA.Name = "cbManualQtyRMA"
        Me.cbManualQtyRMA.Size = New System.Drawing.Size(285, 17)
        Me.cbManualQtyRMA.TabIndex = 80
        Me.cbManualQtyRMA.Text = "RMA: Do not require input scanner (enable grid editing)"
        Me.cbManualQtyRMA.UseVisualStyleBackColor = True
        '
        'cbManualQty
        '
        Me.cbManualQty.AutoSize = True
        Me.cbManualQty.Location = New System.Drawing.Point(9, 680)
        Me.cbManualQty.Name = "cbManualQty"
        Me.cbManualQty.Size = New System.Drawing.Size(276, 17)
        Me.cbManualQty.TabIndex = 80
        Me.cbManualQty.Text = "PO: Do not require input scanner (enable grid editing)"
        Me.cbManualQty.UseVisualStyleBackColor = True
        '
        'cbupc
        '
        Me.cbupc.AutoSize = True
        Me.cbupc.Location = New System.Drawing.Point(9, 592)
        Me.cbupc.Name = "cbupc"
        Me.cbupc.Size = New System.Drawing.Size(244, 17)
        Me.cbupc.TabIndex = 4
        Me.cbupc.Text = "Allow saving unrecognized UPC/Alias to CWA"
        Me.cbupc.UseVisualStyleBackColor = True
        '
        'cbQOH
        '
        Me.cbQOH.AutoSize = True
        Me.cbQOH.Location = New System.Drawing.Point(9, 452)
        Me.cbQOH.Name = "cbQOH"
        Me.cbQOH.Size = New System.Drawing.Size(207, 17)
        Me.cbQOH.TabIndex = 79
        Me.cbQOH.Text = "Show product quantity on hand (QOH)"
        Me.cbQOH.UseVisualStyleBackColor = True
        '
        'cbSingleItems
        '
        Me.cbSingleItems.AutoSize = True
        Me.cbSingleItems.Location = New System.Drawing.Point(30, 344)
        Me.cbSingleItems.Name = "cbSingleItems"
        Me.cbSingleItems.Size = New System.Drawing.Size(167, 17)
        Me.cbSingleItems.TabIndex = 79
        Me.cbSingleItems.Text = "Include only single-item orders"
        Me.cbSingleItems.UseVisualStyleBackColor = True
        '
        'cbCrossDock
        '
        Me.cbCrossDock.AutoSize = True
        Me.cbCrossDock.Location = New System.Drawing.Point(9, 321)
        Me.cbCrossDock.Name = "cbCrossDock"
        Me.cbCrossDock.Size = New System.Drawing.Size(169, 17)
        Me.cbCrossDock.TabIndex = 79
        Me.cbCrossDock.Text = "Display CrossDock information"
        Me.cbCrossDock.UseVisualStyleBackColor = True
        '
        'cbSerials
        '
        Me.cbSerials.AutoSize = True
        Me.cbSerials.Location = New System.Drawing.Point(9, 158)
        Me.cbSerials.Name = "cbSerials"
        Me.cbSerials.Size = New System.Drawing.Size(154, 17)
        Me.cbSerials.TabIndex = 79
        Me.cbSerials.Text = "Require serial number input"
        Me.cbSerials.UseVisualStyleBackColor = True
        '
        'cbRestrictWH
        '
        Me.cbRestrictWH.AutoSize = True
        Me.cbRestrictWH.Location = New System.Drawing.Point(9, 108)
        Me.cbRestrictWH.Name = "cbRestrictWH"
        Me.cbRestrictWH.Size = New System.Drawing.Size(451, 17)
        Me.cbRestrictWH.TabIndex = 79
        Me.cbRestrictWH.Text = "UNUSED Restrict warehouse selection to default warehouse configured in PurchaseOrd" & _
    "er"
        Me.cbRestrictWH.UseVisualStyleBackColor = True
        Me.cbRestrictWH.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(241, 79)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(146, 23)
        Me.Button1.TabIndex = 78
        Me.Button1.Text = "Recognize scanner type"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cbAutoHit
        '
        Me.cbAutoHit.AutoSize = True
        Me.cbAutoHit.Location = New System.Drawing.Point(9, 83)
        Me.cbAutoHit.Name = "cbAutoHit"
        Me.cbAutoHit.Size = New System.Drawing.Size(180, 17)
        Me.cbAutoHit.TabIndex = 77
        Me.cbAutoHit.Text = "Automatically hit Enter after input"
        Me.cbAutoHit.UseVisualStyleBackColor = True
        '
        'lblLocationNo
        '
        Me.lblLocationNo.AutoSize = True
        Me.lblLocationNo.Location = New System.Drawing.Point(234, 24)
        Me.lblLocationNo.Name = "lblLocationNo"
        Me.lblLocationNo.Size = New System.Drawing.Size(249, 13)
        Me.lblLocationNo.TabIndex = 76
        Me.lblLocationNo.Text = "Could not load Location/Station records from CWA!"
        Me.lblLocationNo.Visible = False
        '
        'pnlLocation
        '
        Me.pnlLocation.Controls.Add(Me.tbBinID)
        Me.pnlLocation.Controls.Add(Me.lblBinID)
        Me.pnlLocation.Controls.Add(Me.lblLocation)
        Me.pnlLocation.Controls.Add(Me.lblStation)
        Me.pnlLocation.Controls.Add(Me.tbStation)
        Me.pnlLocation.Controls.Add(Me.tbLocation)
        Me.pnlLocation.Location = New System.Drawing.Point(235, 6)
        Me.pnlLocation.Name = "pnlLocation"
        Me.pnlLocation.Size = New System.Drawing.Size(422, 59)
        Me.pnlLocation.TabIndex = 75
        '
        'tbBinID
        '
        Me.tbBinID.Location = New System.Drawing.Point(268, 2)
        Me.tbBinID.Name = "tbBinID"
        Me.tbBinID.Size = New System.Drawing.Size(115, 20)
        Me.tbBinID.TabIndex = 119
        Me.tbBinID.Visible = False
        '
        'lblBinID
        '
        Me.lblBinID.AutoSize = True
        Me.lblBinID.Location = New System.Drawing.Point(224, 5)
        Me.lblBinID.Name = "lblBinID"
        Me.lblBinID.Size = New System.Drawing.Size(25, 13)
        Me.lblBinID.TabIndex = 118
        Me.lblBinID.Text = "Bin:"
        Me.lblBinID.Visible = False
        '
        'lblLocation
        '
        Me.lblLocation.Location = New System.Drawing.Point(3, 5)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(74, 19)
        Me.lblLocation.TabIndex = 18
        Me.lblLocation.Text = "Location:"
        '
        'lblStation
        '
        Me.lblStation.Location = New System.Drawing.Point(3, 31)
        Me.lblStation.Name = "lblStation"
        Me.lblStation.Size = New System.Drawing.Size(74, 19)
        Me.lblStation.TabIndex = 20
        Me.lblStation.Text = "Station:"
        '
        'tbStation
        '
        Me.tbStation.Location = New System.Drawing.Point(83, 28)
        Me.tbStation.Name = "tbStation"
        Me.tbStation.Size = New System.Drawing.Size(117, 21)
        Me.tbStation.TabIndex = 21
        '
        'tbLocation
        '
        Me.tbLocation.Location = New System.Drawing.Point(83, 2)
        Me.tbLocation.Name = "tbLocation"
        Me.tbLocation.Size = New System.Drawing.Size(117, 21)
        Me.tbLocation.TabIndex = 19
        '
        'btnScale
        '
        Me.btnScale.Location = New System.Drawing.Point(6, 5)
        Me.btnScale.Name = "btnScale"
        Me.btnScale.Size = New System.Drawing.Size(116, 23)
        Me.btnScale.TabIndex = 11
        Me.btnScale.Text = "Test USB Scale"
        Me.btnScale.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbIsLabelPrinterThermal)
        Me.TabPage2.Controls.Add(Me.cb3x1)
        Me.TabPage2.Controls.Add(Me.rbLaser)
        Me.TabPage2.Controls.Add(Me.rbThermal)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.cbZPL)
        Me.TabPage2.Controls.Add(Me.cmbPrinter)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(754, 500)
        Me.TabPage2.TabIndex = 12
        Me.TabPage2.Text = "Labels"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbIsLabelPrinterThermal
        '
        Me.cbIsLabelPrinterThermal.AutoSize = True
        Me.cbIsLabelPrinterThermal.Location = New System.Drawing.Point(101, 103)
        Me.cbIsLabelPrinterThermal.Name = "cbIsLabelPrinterThermal"
        Me.cbIsLabelPrinterThermal.Size = New System.Drawing.Size(96, 17)
        Me.cbIsLabelPrinterThermal.TabIndex = 8
        Me.cbIsLabelPrinterThermal.Text = "Thermal printer"
        Me.cbIsLabelPrinterThermal.UseVisualStyleBackColor = True
        '
        'cb3x1
        '
        Me.cb3x1.AutoSize = True
        Me.cb3x1.Location = New System.Drawing.Point(101, 130)
        Me.cb3x1.Name = "cb3x1"
        Me.cb3x1.Size = New System.Drawing.Size(124, 17)
        Me.cb3x1.TabIndex = 7
        Me.cb3x1.Text = "Use 3x1"" label stock"
        Me.cb3x1.UseVisualStyleBackColor = True
        '
        'rbLaser
        '
        Me.rbLaser.AutoSize = True
        Me.rbLaser.Location = New System.Drawing.Point(101, 36)
        Me.rbLaser.Name = "rbLaser"
        Me.rbLaser.Size = New System.Drawing.Size(79, 17)
        Me.rbLaser.TabIndex = 6
        Me.rbLaser.Text = "Letter-sized"
        Me.rbLaser.UseVisualStyleBackColor = True
        Me.rbLaser.Visible = False
        '
        'rbThermal
        '
        Me.rbThermal.AutoSize = True
        Me.rbThermal.Checked = True
        Me.rbThermal.Location = New System.Drawing.Point(101, 65)
        Me.rbThermal.Name = "rbThermal"
        Me.rbThermal.Size = New System.Drawing.Size(100, 17)
        Me.rbThermal.TabIndex = 5
        Me.rbThermal.TabStop = True
        Me.rbThermal.Text = "Thermal (6x4 in)"
        Me.rbThermal.UseVisualStyleBackColor = True
        Me.rbThermal.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(334, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Test"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cbZPL
        '
        Me.cbZPL.AutoSize = True
        Me.cbZPL.Location = New System.Drawing.Point(101, 36)
        Me.cbZPL.Name = "cbZPL"
        Me.cbZPL.Size = New System.Drawing.Size(149, 17)
        Me.cbZPL.TabIndex = 2
        Me.cbZPL.Text = "Use ZPL II instead of EPL"
        Me.cbZPL.UseVisualStyleBackColor = True
        '
        'cmbPrinter
        '
        Me.cmbPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrinter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.Location = New System.Drawing.Point(101, 6)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.Size = New System.Drawing.Size(211, 21)
        Me.cmbPrinter.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label printer:"
        '
        'tpAdmin
        '
        Me.tpAdmin.Controls.Add(Me.nudPOChunks)
        Me.tpAdmin.Controls.Add(Me.cbPOChunks)
        Me.tpAdmin.Controls.Add(Me.TableLayoutPanel4)
        Me.tpAdmin.Controls.Add(Me.btnCopy)
        Me.tpAdmin.Controls.Add(Me.cbLinkGrid)
        Me.tpAdmin.Controls.Add(Me.lvLogins)
        Me.tpAdmin.Controls.Add(Me.btnLoginUse)
        Me.tpAdmin.Controls.Add(Me.btnLoginRemove)
        Me.tpAdmin.Controls.Add(Me.btnLoginAdd)
        Me.tpAdmin.Controls.Add(Me.Label18)
        Me.tpAdmin.Controls.Add(Me.cbImpersonate)
        Me.tpAdmin.Controls.Add(Me.btnRestore)
        Me.tpAdmin.Location = New System.Drawing.Point(4, 22)
        Me.tpAdmin.Name = "tpAdmin"
        Me.tpAdmin.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAdmin.Size = New System.Drawing.Size(754, 500)
        Me.tpAdmin.TabIndex = 10
        Me.tpAdmin.Text = "Admin"
        Me.tpAdmin.UseVisualStyleBackColor = True
        '
        'nudPOChunks
        '
        Me.nudPOChunks.Location = New System.Drawing.Point(232, 58)
        Me.nudPOChunks.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPOChunks.Name = "nudPOChunks"
        Me.nudPOChunks.Size = New System.Drawing.Size(51, 20)
        Me.nudPOChunks.TabIndex = 129
        Me.nudPOChunks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudPOChunks.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'cbPOChunks
        '
        Me.cbPOChunks.AutoSize = True
        Me.cbPOChunks.Location = New System.Drawing.Point(15, 59)
        Me.cbPOChunks.Name = "cbPOChunks"
        Me.cbPOChunks.Size = New System.Drawing.Size(217, 17)
        Me.cbPOChunks.TabIndex = 128
        Me.cbPOChunks.Text = "Download Purchase Orders in chunks of"
        Me.cbPOChunks.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.tbWebURLAdmin, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblWebURLAdmin, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(15, 86)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(510, 26)
        Me.TableLayoutPanel4.TabIndex = 41
        '
        'tbWebURLAdmin
        '
        Me.tbWebURLAdmin.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbWebURLAdmin.Location = New System.Drawing.Point(103, 3)
        Me.tbWebURLAdmin.Name = "tbWebURLAdmin"
        Me.tbWebURLAdmin.Size = New System.Drawing.Size(404, 20)
        Me.tbWebURLAdmin.TabIndex = 7
        '
        'lblWebURLAdmin
        '
        Me.lblWebURLAdmin.AutoSize = True
        Me.lblWebURLAdmin.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblWebURLAdmin.Location = New System.Drawing.Point(3, 0)
        Me.lblWebURLAdmin.Name = "lblWebURLAdmin"
        Me.lblWebURLAdmin.Size = New System.Drawing.Size(94, 26)
        Me.lblWebURLAdmin.TabIndex = 6
        Me.lblWebURLAdmin.Text = "Web Service URL"
        Me.lblWebURLAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.Enabled = False
        Me.btnCopy.Location = New System.Drawing.Point(550, 471)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(118, 23)
        Me.btnCopy.TabIndex = 38
        Me.btnCopy.Text = "Copy Credentials"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'cbLinkGrid
        '
        Me.cbLinkGrid.AutoSize = True
        Me.cbLinkGrid.Location = New System.Drawing.Point(15, 14)
        Me.cbLinkGrid.Name = "cbLinkGrid"
        Me.cbLinkGrid.Size = New System.Drawing.Size(134, 17)
        Me.cbLinkGrid.TabIndex = 5
        Me.cbLinkGrid.Text = "Link grid to Evnolia"
        Me.cbLinkGrid.UseVisualStyleBackColor = True
        Me.cbLinkGrid.Visible = False
        '
        'lvLogins
        '
        Me.lvLogins.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvLogins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvLogins.FullRowSelect = True
        Me.lvLogins.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvLogins.HideSelection = False
        Me.lvLogins.Location = New System.Drawing.Point(15, 138)
        Me.lvLogins.MultiSelect = False
        Me.lvLogins.Name = "lvLogins"
        Me.lvLogins.Size = New System.Drawing.Size(733, 327)
        Me.lvLogins.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvLogins.TabIndex = 31
        Me.lvLogins.UseCompatibleStateImageBehavior = False
        Me.lvLogins.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Web Service"
        Me.ColumnHeader1.Width = 163
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Username"
        Me.ColumnHeader2.Width = 162
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Company"
        Me.ColumnHeader3.Width = 120
        '
        'btnLoginUse
        '
        Me.btnLoginUse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoginUse.Enabled = False
        Me.btnLoginUse.Location = New System.Drawing.Point(674, 471)
        Me.btnLoginUse.Name = "btnLoginUse"
        Me.btnLoginUse.Size = New System.Drawing.Size(75, 23)
        Me.btnLoginUse.TabIndex = 34
        Me.btnLoginUse.Text = "Use"
        Me.btnLoginUse.UseVisualStyleBackColor = True
        '
        'btnLoginRemove
        '
        Me.btnLoginRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLoginRemove.Enabled = False
        Me.btnLoginRemove.Location = New System.Drawing.Point(96, 471)
        Me.btnLoginRemove.Name = "btnLoginRemove"
        Me.btnLoginRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnLoginRemove.TabIndex = 33
        Me.btnLoginRemove.Text = "Remove"
        Me.btnLoginRemove.UseVisualStyleBackColor = True
        '
        'btnLoginAdd
        '
        Me.btnLoginAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLoginAdd.Location = New System.Drawing.Point(15, 471)
        Me.btnLoginAdd.Name = "btnLoginAdd"
        Me.btnLoginAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnLoginAdd.TabIndex = 32
        Me.btnLoginAdd.Text = "Add"
        Me.btnLoginAdd.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 122)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 13)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "Saved login credentials:"
        '
        'cbImpersonate
        '
        Me.cbImpersonate.AutoSize = True
        Me.cbImpersonate.Enabled = False
        Me.cbImpersonate.Location = New System.Drawing.Point(32, 36)
        Me.cbImpersonate.Name = "cbImpersonate"
        Me.cbImpersonate.Size = New System.Drawing.Size(274, 17)
        Me.cbImpersonate.TabIndex = 6
        Me.cbImpersonate.Text = "Open order and product links without asking to log in"
        Me.cbImpersonate.UseVisualStyleBackColor = True
        Me.cbImpersonate.Visible = False
        '
        'btnRestore
        '
        Me.btnRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestore.ForeColor = System.Drawing.Color.DarkRed
        Me.btnRestore.Location = New System.Drawing.Point(605, 8)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(143, 23)
        Me.btnRestore.TabIndex = 0
        Me.btnRestore.Text = "Restore default settings"
        Me.btnRestore.UseVisualStyleBackColor = True
        '
        'tpEnhancements
        '
        Me.tpEnhancements.Controls.Add(Me.gb4DScale)
        Me.tpEnhancements.Location = New System.Drawing.Point(4, 22)
        Me.tpEnhancements.Name = "tpEnhancements"
        Me.tpEnhancements.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnhancements.Size = New System.Drawing.Size(754, 500)
        Me.tpEnhancements.TabIndex = 13
        Me.tpEnhancements.Text = "Enhancements"
        Me.tpEnhancements.UseVisualStyleBackColor = True
        '
        'gb4DScale
        '
        Me.gb4DScale.AutoSize = True
        Me.gb4DScale.Controls.Add(Me.linkLabel4DScaleLearnMore)
        Me.gb4DScale.Controls.Add(Me.btnGoToAccount4DScale)
        Me.gb4DScale.Controls.Add(Me.btnGetReadings4DScale)
        Me.gb4DScale.Controls.Add(Me.btnTare4DScale)
        Me.gb4DScale.Controls.Add(Me.btnCalibrate4DScale)
        Me.gb4DScale.Controls.Add(Me.lblSelected4DScale)
        Me.gb4DScale.Controls.Add(Me.lbl4DScaleStatus)
        Me.gb4DScale.Controls.Add(Me.btnSelect4DScale)
        Me.gb4DScale.Controls.Add(Me.cbActivate4DScale)
        Me.gb4DScale.Location = New System.Drawing.Point(6, 6)
        Me.gb4DScale.Name = "gb4DScale"
        Me.gb4DScale.Size = New System.Drawing.Size(742, 198)
        Me.gb4DScale.TabIndex = 141
        Me.gb4DScale.TabStop = False
        Me.gb4DScale.Text = "4D Scale"
        '
        'linkLabel4DScaleLearnMore
        '
        Me.linkLabel4DScaleLearnMore.AutoSize = True
        Me.linkLabel4DScaleLearnMore.Location = New System.Drawing.Point(109, 23)
        Me.linkLabel4DScaleLearnMore.Name = "linkLabel4DScaleLearnMore"
        Me.linkLabel4DScaleLearnMore.Size = New System.Drawing.Size(72, 13)
        Me.linkLabel4DScaleLearnMore.TabIndex = 9
        Me.linkLabel4DScaleLearnMore.TabStop = True
        Me.linkLabel4DScaleLearnMore.Text = "Learn more ..."
        '
        'btnGoToAccount4DScale
        '
        Me.btnGoToAccount4DScale.Enabled = False
        Me.btnGoToAccount4DScale.Location = New System.Drawing.Point(10, 151)
        Me.btnGoToAccount4DScale.Name = "btnGoToAccount4DScale"
        Me.btnGoToAccount4DScale.Size = New System.Drawing.Size(98, 23)
        Me.btnGoToAccount4DScale.TabIndex = 8
        Me.btnGoToAccount4DScale.Text = "Go to account"
        Me.btnGoToAccount4DScale.UseVisualStyleBackColor = True
        '
        'btnGetReadings4DScale
        '
        Me.btnGetReadings4DScale.Enabled = False
        Me.btnGetReadings4DScale.Location = New System.Drawing.Point(112, 97)
        Me.btnGetReadings4DScale.Name = "btnGetReadings4DScale"
        Me.btnGetReadings4DScale.Size = New System.Drawing.Size(98, 23)
        Me.btnGetReadings4DScale.TabIndex = 6
        Me.btnGetReadings4DScale.Text = "Get Readings"
        Me.btnGetReadings4DScale.UseVisualStyleBackColor = True
        '
        'btnTare4DScale
        '
        Me.btnTare4DScale.Enabled = False
        Me.btnTare4DScale.Location = New System.Drawing.Point(112, 124)
        Me.btnTare4DScale.Name = "btnTare4DScale"
        Me.btnTare4DScale.Size = New System.Drawing.Size(98, 23)
        Me.btnTare4DScale.TabIndex = 5
        Me.btnTare4DScale.Text = "Tare"
        Me.btnTare4DScale.UseVisualStyleBackColor = True
        '
        'btnCalibrate4DScale
        '
        Me.btnCalibrate4DScale.Enabled = False
        Me.btnCalibrate4DScale.Location = New System.Drawing.Point(10, 124)
        Me.btnCalibrate4DScale.Name = "btnCalibrate4DScale"
        Me.btnCalibrate4DScale.Size = New System.Drawing.Size(98, 23)
        Me.btnCalibrate4DScale.TabIndex = 4
        Me.btnCalibrate4DScale.Text = "Calibrate"
        Me.btnCalibrate4DScale.UseVisualStyleBackColor = True
        '
        'lblSelected4DScale
        '
        Me.lblSelected4DScale.AutoSize = True
        Me.lblSelected4DScale.Location = New System.Drawing.Point(7, 48)
        Me.lblSelected4DScale.Name = "lblSelected4DScale"
        Me.lblSelected4DScale.Size = New System.Drawing.Size(77, 13)
        Me.lblSelected4DScale.TabIndex = 3
        Me.lblSelected4DScale.Text = "Selected scale"
        '
        'lbl4DScaleStatus
        '
        Me.lbl4DScaleStatus.AutoSize = True
        Me.lbl4DScaleStatus.Location = New System.Drawing.Point(7, 67)
        Me.lbl4DScaleStatus.Name = "lbl4DScaleStatus"
        Me.lbl4DScaleStatus.Size = New System.Drawing.Size(37, 13)
        Me.lbl4DScaleStatus.TabIndex = 7
        Me.lbl4DScaleStatus.Text = "Status"
        '
        'btnSelect4DScale
        '
        Me.btnSelect4DScale.Enabled = False
        Me.btnSelect4DScale.Location = New System.Drawing.Point(10, 97)
        Me.btnSelect4DScale.Name = "btnSelect4DScale"
        Me.btnSelect4DScale.Size = New System.Drawing.Size(98, 23)
        Me.btnSelect4DScale.TabIndex = 2
        Me.btnSelect4DScale.Text = "Select Scale"
        Me.btnSelect4DScale.UseVisualStyleBackColor = True
        '
        'cbActivate4DScale
        '
        Me.cbActivate4DScale.AutoSize = True
        Me.cbActivate4DScale.Location = New System.Drawing.Point(10, 23)
        Me.cbActivate4DScale.Name = "cbActivate4DScale"
        Me.cbActivate4DScale.Size = New System.Drawing.Size(65, 17)
        Me.cbActivate4DScale.TabIndex = 0
        Me.cbActivate4DScale.Text = "Activate"
        Me.cbActivate4DScale.UseVisualStyleBackColor = True
        '
        'ofdDazzleLayout
        '
        Me.ofdDazzleLayout.Filter = "DAZzle Layout File (*.lyt)|*.lyt|All Files (*.*)|*.*"
        Me.ofdDazzleLayout.RestoreDirectory = True
        '
        'ofdDazzle
        '
        Me.ofdDazzle.Filter = "DAZzle Application (*.exe)|*.exe|All Files (*.*)|*.*"
        Me.ofdDazzle.RestoreDirectory = True
        '
        'ofdWS
        '
        Me.ofdWS.Filter = "WorldShip Application (WorldShipTD.exe)|*.exe|All Files (*.*)|*.*"
        Me.ofdWS.RestoreDirectory = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(10, 542)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(162, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Run Configuration Wizard"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(780, 573)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tcPages)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.tcPages.ResumeLayout(False)
        Me.tbWeb.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.nudAutoLogOffMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLocation.ResumeLayout(False)
        Me.pnlLocation.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.tpAdmin.ResumeLayout(False)
        Me.tpAdmin.PerformLayout()
        CType(Me.nudPOChunks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.tpEnhancements.ResumeLayout(False)
        Me.tpEnhancements.PerformLayout()
        Me.gb4DScale.ResumeLayout(False)
        Me.gb4DScale.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
