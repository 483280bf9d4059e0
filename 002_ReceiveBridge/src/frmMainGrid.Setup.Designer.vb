Partial Class frmMainGrid
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainGrid))
        Me.cbCheckAll = New System.Windows.Forms.CheckBox()
        Me.cbCheckAllReceived = New System.Windows.Forms.CheckBox()
        Me.cbCheckAllShipped = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintLabelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RecognizeStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomizeInterfaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportSetttingsFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSettingsFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSettingsFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangeLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProxySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsernameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoggedInAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourDScaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TareStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalibrateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetReadingsStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemGoToAccount4DScale = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrintLabels = New System.Windows.Forms.Button()
        Me.btnOpenScanReceive = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.CurrentStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.CurrentFilterLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintedSoFar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalNumberOfOrders = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ModeRMA = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ModePO = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ModePOReceived = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlFilterCustomerName = New System.Windows.Forms.Panel()
        Me.tbFilterCustomerName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlFilterPOType = New System.Windows.Forms.Panel()
        Me.cmbFilterPOType = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlFilterOrderID = New System.Windows.Forms.Panel()
        Me.tbFilterOrderID = New System.Windows.Forms.TextBox()
        Me.lblOrderID = New System.Windows.Forms.Label()
        Me.pnlFilterDate = New System.Windows.Forms.Panel()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.cbDateTo = New System.Windows.Forms.CheckBox()
        Me.cbDateFrom = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlFitlerCompany = New System.Windows.Forms.Panel()
        Me.cmbFilterCompany = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlFilterBuyer = New System.Windows.Forms.Panel()
        Me.cmbBuyer = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlVendorNo = New System.Windows.Forms.Panel()
        Me.tbVendorNo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlFilterProductNameKeywords = New System.Windows.Forms.Panel()
        Me.tbFilterKeywords = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.pnlFilterSKU = New System.Windows.Forms.Panel()
        Me.tbFilterSKU = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlFilterVendor = New System.Windows.Forms.Panel()
        Me.cmbFilterVendor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlFilterOrderSourceOrderID = New System.Windows.Forms.Panel()
        Me.tbFilterOrderSourceOrderID = New System.Windows.Forms.TextBox()
        Me.lblSourceOrderNumber = New System.Windows.Forms.Label()
        Me.pnlPONum = New System.Windows.Forms.Panel()
        Me.tbFilterOrderNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grdMain = New Telerik.WinControls.UI.RadGridView()
        Me.ctxMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarkForShippingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshPOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditReceivingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddDocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageDocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grdReceived = New Telerik.WinControls.UI.RadGridView()
        Me.grdRMA = New Telerik.WinControls.UI.RadGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.errProviderSourceOrderID = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errProviderOrderID = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlFilterCustomerName.SuspendLayout()
        Me.pnlFilterPOType.SuspendLayout()
        Me.pnlFilterOrderID.SuspendLayout()
        Me.pnlFilterDate.SuspendLayout()
        Me.pnlFitlerCompany.SuspendLayout()
        Me.pnlFilterBuyer.SuspendLayout()
        Me.pnlVendorNo.SuspendLayout()
        Me.pnlFilterProductNameKeywords.SuspendLayout()
        Me.pnlFilterSKU.SuspendLayout()
        Me.pnlFilterVendor.SuspendLayout()
        Me.pnlFilterOrderSourceOrderID.SuspendLayout()
        Me.pnlPONum.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMain.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdMain.SuspendLayout()
        Me.ctxMenu.SuspendLayout()
        CType(Me.grdReceived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReceived.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdReceived.SuspendLayout()
        CType(Me.grdRMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRMA.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdRMA.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.errProviderSourceOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errProviderOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbCheckAll
        '
        Me.cbCheckAll.Enabled = False
        Me.cbCheckAll.Location = New System.Drawing.Point(42, 28)
        Me.cbCheckAll.Name = "cbCheckAll"
        Me.cbCheckAll.Size = New System.Drawing.Size(15, 16)
        Me.cbCheckAll.TabIndex = 0
        Me.toolTip.SetToolTip(Me.cbCheckAll, "Check All")
        Me.cbCheckAll.UseVisualStyleBackColor = True
        '
        'cbCheckAllReceived
        '
        Me.cbCheckAllReceived.Enabled = False
        Me.cbCheckAllReceived.Location = New System.Drawing.Point(42, 28)
        Me.cbCheckAllReceived.Name = "cbCheckAllReceived"
        Me.cbCheckAllReceived.Size = New System.Drawing.Size(15, 16)
        Me.cbCheckAllReceived.TabIndex = 0
        Me.toolTip.SetToolTip(Me.cbCheckAllReceived, "Check All")
        Me.cbCheckAllReceived.UseVisualStyleBackColor = True
        '
        'cbCheckAllShipped
        '
        Me.cbCheckAllShipped.Enabled = False
        Me.cbCheckAllShipped.Location = New System.Drawing.Point(42, 28)
        Me.cbCheckAllShipped.Name = "cbCheckAllShipped"
        Me.cbCheckAllShipped.Size = New System.Drawing.Size(15, 16)
        Me.cbCheckAllShipped.TabIndex = 0
        Me.toolTip.SetToolTip(Me.cbCheckAllShipped, "Check All")
        Me.cbCheckAllShipped.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(7, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.HelpToolStripMenuItem, Me.UsernameToolStripMenuItem, Me.LoggedInAsToolStripMenuItem, Me.FourDScaleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1004, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintLabelsToolStripMenuItem, Me.ToolStripMenuItem4, Me.RecognizeStripMenuItem, Me.ToolStripMenuItem5, Me.CustomizeInterfaceToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolStripMenuItem3, Me.ImportSetttingsFromFileToolStripMenuItem, Me.ExportSettingsFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(50, 24)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'PrintLabelsToolStripMenuItem
        '
        Me.PrintLabelsToolStripMenuItem.Name = "PrintLabelsToolStripMenuItem"
        Me.PrintLabelsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PrintLabelsToolStripMenuItem.Text = "Print Labels"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(236, 6)
        '
        'RecognizeStripMenuItem
        '
        Me.RecognizeStripMenuItem.Name = "RecognizeStripMenuItem"
        Me.RecognizeStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RecognizeStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.RecognizeStripMenuItem.Text = "Recognize scanner type"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(236, 6)
        '
        'CustomizeInterfaceToolStripMenuItem
        '
        Me.CustomizeInterfaceToolStripMenuItem.Name = "CustomizeInterfaceToolStripMenuItem"
        Me.CustomizeInterfaceToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.CustomizeInterfaceToolStripMenuItem.Text = "Customize Interface"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(236, 6)
        '
        'ImportSetttingsFromFileToolStripMenuItem
        '
        Me.ImportSetttingsFromFileToolStripMenuItem.Name = "ImportSetttingsFromFileToolStripMenuItem"
        Me.ImportSetttingsFromFileToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ImportSetttingsFromFileToolStripMenuItem.Text = "Import Setttings from File"
        '
        'ExportSettingsFileToolStripMenuItem
        '
        Me.ExportSettingsFileToolStripMenuItem.Name = "ExportSettingsFileToolStripMenuItem"
        Me.ExportSettingsFileToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ExportSettingsFileToolStripMenuItem.Text = "Export Settings File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(236, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSettingsFolderToolStripMenuItem, Me.OpenLogFileToolStripMenuItem, Me.ToolStripMenuItem2, Me.ChangeLogToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ProxySettingsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OpenSettingsFolderToolStripMenuItem
        '
        Me.OpenSettingsFolderToolStripMenuItem.Name = "OpenSettingsFolderToolStripMenuItem"
        Me.OpenSettingsFolderToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.OpenSettingsFolderToolStripMenuItem.Text = "Open Settings Folder"
        '
        'OpenLogFileToolStripMenuItem
        '
        Me.OpenLogFileToolStripMenuItem.Name = "OpenLogFileToolStripMenuItem"
        Me.OpenLogFileToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.OpenLogFileToolStripMenuItem.Text = "Open Log File"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(181, 6)
        '
        'ChangeLogToolStripMenuItem
        '
        Me.ChangeLogToolStripMenuItem.Name = "ChangeLogToolStripMenuItem"
        Me.ChangeLogToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ChangeLogToolStripMenuItem.Text = "Change Log"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ProxySettingsToolStripMenuItem
        '
        Me.ProxySettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TurnOnToolStripMenuItem, Me.TurnOffToolStripMenuItem})
        Me.ProxySettingsToolStripMenuItem.Name = "ProxySettingsToolStripMenuItem"
        Me.ProxySettingsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ProxySettingsToolStripMenuItem.Text = "Proxy Settings"
        '
        'TurnOnToolStripMenuItem
        '
        Me.TurnOnToolStripMenuItem.Name = "TurnOnToolStripMenuItem"
        Me.TurnOnToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TurnOnToolStripMenuItem.Text = "Turn on"
        '
        'TurnOffToolStripMenuItem
        '
        Me.TurnOffToolStripMenuItem.Name = "TurnOffToolStripMenuItem"
        Me.TurnOffToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TurnOffToolStripMenuItem.Text = "Turn off"
        '
        'UsernameToolStripMenuItem
        '
        Me.UsernameToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UsernameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogOutToolStripMenuItem})
        Me.UsernameToolStripMenuItem.Name = "UsernameToolStripMenuItem"
        Me.UsernameToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UsernameToolStripMenuItem.Text = "Username"
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.LogOutToolStripMenuItem.Text = "Logout"
        '
        'LoggedInAsToolStripMenuItem
        '
        Me.LoggedInAsToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LoggedInAsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LoggedInAsToolStripMenuItem.Enabled = False
        Me.LoggedInAsToolStripMenuItem.Name = "LoggedInAsToolStripMenuItem"
        Me.LoggedInAsToolStripMenuItem.Size = New System.Drawing.Size(89, 24)
        Me.LoggedInAsToolStripMenuItem.Text = "Logged in as:"
        '
        'FourDScaleToolStripMenuItem
        '
        Me.FourDScaleToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.FourDScaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TareStripMenuItem, Me.CalibrateToolStripMenuItem, Me.GetReadingsStripMenuItem, Me.menuItemGoToAccount4DScale})
        Me.FourDScaleToolStripMenuItem.Name = "FourDScaleToolStripMenuItem"
        Me.FourDScaleToolStripMenuItem.Size = New System.Drawing.Size(66, 24)
        Me.FourDScaleToolStripMenuItem.Text = "4D Scale:"
        Me.FourDScaleToolStripMenuItem.Visible = False
        '
        'TareStripMenuItem
        '
        Me.TareStripMenuItem.Name = "TareStripMenuItem"
        Me.TareStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.TareStripMenuItem.Text = "Tare"
        Me.TareStripMenuItem.Visible = False
        '
        'CalibrateToolStripMenuItem
        '
        Me.CalibrateToolStripMenuItem.Name = "CalibrateToolStripMenuItem"
        Me.CalibrateToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.CalibrateToolStripMenuItem.Text = "Calibrate"
        Me.CalibrateToolStripMenuItem.Visible = False
        '
        'GetReadingsStripMenuItem
        '
        Me.GetReadingsStripMenuItem.Name = "GetReadingsStripMenuItem"
        Me.GetReadingsStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.GetReadingsStripMenuItem.Text = "Get Readings"
        Me.GetReadingsStripMenuItem.Visible = False
        '
        'menuItemGoToAccount4DScale
        '
        Me.menuItemGoToAccount4DScale.Name = "menuItemGoToAccount4DScale"
        Me.menuItemGoToAccount4DScale.Size = New System.Drawing.Size(149, 22)
        Me.menuItemGoToAccount4DScale.Text = "Go to account"
        Me.menuItemGoToAccount4DScale.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.btnPrintLabels)
        Me.Panel1.Controls.Add(Me.btnOpenScanReceive)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Location = New System.Drawing.Point(579, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(423, 29)
        Me.Panel1.TabIndex = 6
        '
        'btnPrintLabels
        '
        Me.btnPrintLabels.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintLabels.Location = New System.Drawing.Point(24, 3)
        Me.btnPrintLabels.Name = "btnPrintLabels"
        Me.btnPrintLabels.Size = New System.Drawing.Size(114, 23)
        Me.btnPrintLabels.TabIndex = 10
        Me.btnPrintLabels.Text = "Print Labels"
        Me.btnPrintLabels.UseVisualStyleBackColor = True
        '
        'btnOpenScanReceive
        '
        Me.btnOpenScanReceive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenScanReceive.Location = New System.Drawing.Point(168, 3)
        Me.btnOpenScanReceive.Name = "btnOpenScanReceive"
        Me.btnOpenScanReceive.Size = New System.Drawing.Size(152, 23)
        Me.btnOpenScanReceive.TabIndex = 6
        Me.btnOpenScanReceive.Text = "Scan Purchase Order"
        Me.btnOpenScanReceive.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(326, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefresh.Location = New System.Drawing.Point(326, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(94, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh List"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentStatusLabel, Me.StatusProgressBar, Me.CurrentFilterLabel, Me.PrintedSoFar, Me.TotalNumberOfOrders, Me.ToolStripStatusLabel1, Me.ModeRMA, Me.ModePO, Me.ModePOReceived})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 170)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(1004, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'CurrentStatusLabel
        '
        Me.CurrentStatusLabel.AutoSize = False
        Me.CurrentStatusLabel.Margin = New System.Windows.Forms.Padding(3, 3, 0, 2)
        Me.CurrentStatusLabel.Name = "CurrentStatusLabel"
        Me.CurrentStatusLabel.Size = New System.Drawing.Size(180, 17)
        Me.CurrentStatusLabel.Text = "Loading"
        Me.CurrentStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusProgressBar
        '
        Me.StatusProgressBar.Name = "StatusProgressBar"
        Me.StatusProgressBar.Size = New System.Drawing.Size(150, 16)
        Me.StatusProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'CurrentFilterLabel
        '
        Me.CurrentFilterLabel.Margin = New System.Windows.Forms.Padding(30, 3, 0, 2)
        Me.CurrentFilterLabel.Name = "CurrentFilterLabel"
        Me.CurrentFilterLabel.Size = New System.Drawing.Size(77, 17)
        Me.CurrentFilterLabel.Text = "{Active Filter}"
        '
        'PrintedSoFar
        '
        Me.PrintedSoFar.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.PrintedSoFar.Margin = New System.Windows.Forms.Padding(30, 3, 0, 2)
        Me.PrintedSoFar.Name = "PrintedSoFar"
        Me.PrintedSoFar.Size = New System.Drawing.Size(88, 17)
        Me.PrintedSoFar.Text = "{Printed So Far}"
        Me.PrintedSoFar.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'TotalNumberOfOrders
        '
        Me.TotalNumberOfOrders.Name = "TotalNumberOfOrders"
        Me.TotalNumberOfOrders.Size = New System.Drawing.Size(96, 17)
        Me.TotalNumberOfOrders.Spring = True
        Me.TotalNumberOfOrders.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1, 17)
        '
        'ModeRMA
        '
        Me.ModeRMA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ModeRMA.Name = "ModeRMA"
        Me.ModeRMA.ShowDropDownArrow = False
        Me.ModeRMA.Size = New System.Drawing.Size(80, 20)
        Me.ModeRMA.Text = "RMA Returns"
        '
        'ModePO
        '
        Me.ModePO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ModePO.Name = "ModePO"
        Me.ModePO.ShowDropDownArrow = False
        Me.ModePO.Size = New System.Drawing.Size(97, 20)
        Me.ModePO.Text = "Purchase Orders"
        '
        'ModePOReceived
        '
        Me.ModePOReceived.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ModePOReceived.Name = "ModePOReceived"
        Me.ModePOReceived.ShowDropDownArrow = False
        Me.ModePOReceived.Size = New System.Drawing.Size(155, 20)
        Me.ModePOReceived.Text = "Purchase Orders (Received)"
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.pnlFilterCustomerName)
        Me.Panel2.Controls.Add(Me.pnlFilterPOType)
        Me.Panel2.Controls.Add(Me.pnlFilterOrderID)
        Me.Panel2.Controls.Add(Me.pnlFilterDate)
        Me.Panel2.Controls.Add(Me.pnlFitlerCompany)
        Me.Panel2.Controls.Add(Me.pnlFilterBuyer)
        Me.Panel2.Controls.Add(Me.pnlVendorNo)
        Me.Panel2.Controls.Add(Me.pnlFilterProductNameKeywords)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.pnlFilterSKU)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.pnlFilterVendor)
        Me.Panel2.Controls.Add(Me.pnlFilterOrderSourceOrderID)
        Me.Panel2.Controls.Add(Me.pnlPONum)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1004, 170)
        Me.Panel2.TabIndex = 4
        '
        'pnlFilterCustomerName
        '
        Me.pnlFilterCustomerName.Controls.Add(Me.tbFilterCustomerName)
        Me.pnlFilterCustomerName.Controls.Add(Me.Label10)
        Me.pnlFilterCustomerName.Location = New System.Drawing.Point(7, 137)
        Me.pnlFilterCustomerName.Name = "pnlFilterCustomerName"
        Me.pnlFilterCustomerName.Size = New System.Drawing.Size(220, 30)
        Me.pnlFilterCustomerName.TabIndex = 9
        Me.pnlFilterCustomerName.Visible = False
        '
        'tbFilterCustomerName
        '
        Me.tbFilterCustomerName.Location = New System.Drawing.Point(71, 4)
        Me.tbFilterCustomerName.Name = "tbFilterCustomerName"
        Me.tbFilterCustomerName.Size = New System.Drawing.Size(146, 20)
        Me.tbFilterCustomerName.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Cust. Name"
        '
        'pnlFilterPOType
        '
        Me.pnlFilterPOType.Controls.Add(Me.cmbFilterPOType)
        Me.pnlFilterPOType.Controls.Add(Me.Label9)
        Me.pnlFilterPOType.Location = New System.Drawing.Point(238, 106)
        Me.pnlFilterPOType.Name = "pnlFilterPOType"
        Me.pnlFilterPOType.Size = New System.Drawing.Size(220, 28)
        Me.pnlFilterPOType.TabIndex = 8
        '
        'cmbFilterPOType
        '
        Me.cmbFilterPOType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFilterPOType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterPOType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbFilterPOType.FormattingEnabled = True
        Me.cmbFilterPOType.Items.AddRange(New Object() {"All"})
        Me.cmbFilterPOType.Location = New System.Drawing.Point(64, 4)
        Me.cmbFilterPOType.Name = "cmbFilterPOType"
        Me.cmbFilterPOType.Size = New System.Drawing.Size(153, 21)
        Me.cmbFilterPOType.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "PO Type"
        '
        'pnlFilterOrderID
        '
        Me.pnlFilterOrderID.Controls.Add(Me.tbFilterOrderID)
        Me.pnlFilterOrderID.Controls.Add(Me.lblOrderID)
        Me.pnlFilterOrderID.Location = New System.Drawing.Point(7, 103)
        Me.pnlFilterOrderID.Name = "pnlFilterOrderID"
        Me.pnlFilterOrderID.Size = New System.Drawing.Size(220, 30)
        Me.pnlFilterOrderID.TabIndex = 7
        Me.pnlFilterOrderID.Visible = False
        '
        'tbFilterOrderID
        '
        Me.tbFilterOrderID.Location = New System.Drawing.Point(71, 4)
        Me.tbFilterOrderID.Name = "tbFilterOrderID"
        Me.tbFilterOrderID.Size = New System.Drawing.Size(146, 20)
        Me.tbFilterOrderID.TabIndex = 5
        '
        'lblOrderID
        '
        Me.lblOrderID.AutoSize = True
        Me.lblOrderID.Location = New System.Drawing.Point(3, 7)
        Me.lblOrderID.Name = "lblOrderID"
        Me.lblOrderID.Size = New System.Drawing.Size(43, 13)
        Me.lblOrderID.TabIndex = 3
        Me.lblOrderID.Text = "Order #"
        '
        'pnlFilterDate
        '
        Me.pnlFilterDate.Controls.Add(Me.dtpTo)
        Me.pnlFilterDate.Controls.Add(Me.dtpFrom)
        Me.pnlFilterDate.Controls.Add(Me.cbDateTo)
        Me.pnlFilterDate.Controls.Add(Me.cbDateFrom)
        Me.pnlFilterDate.Controls.Add(Me.Label6)
        Me.pnlFilterDate.Location = New System.Drawing.Point(464, 38)
        Me.pnlFilterDate.Name = "pnlFilterDate"
        Me.pnlFilterDate.Size = New System.Drawing.Size(409, 28)
        Me.pnlFilterDate.TabIndex = 5
        '
        'dtpTo
        '
        Me.dtpTo.Enabled = False
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(292, 3)
        Me.dtpTo.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(106, 20)
        Me.dtpTo.TabIndex = 29
        '
        'dtpFrom
        '
        Me.dtpFrom.Enabled = False
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(123, 3)
        Me.dtpFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(106, 20)
        Me.dtpFrom.TabIndex = 27
        '
        'cbDateTo
        '
        Me.cbDateTo.AutoSize = True
        Me.cbDateTo.Location = New System.Drawing.Point(243, 4)
        Me.cbDateTo.Margin = New System.Windows.Forms.Padding(4)
        Me.cbDateTo.Name = "cbDateTo"
        Me.cbDateTo.Size = New System.Drawing.Size(39, 17)
        Me.cbDateTo.TabIndex = 28
        Me.cbDateTo.Text = "To"
        Me.cbDateTo.UseVisualStyleBackColor = True
        '
        'cbDateFrom
        '
        Me.cbDateFrom.AutoSize = True
        Me.cbDateFrom.Location = New System.Drawing.Point(64, 4)
        Me.cbDateFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.cbDateFrom.Name = "cbDateFrom"
        Me.cbDateFrom.Size = New System.Drawing.Size(49, 17)
        Me.cbDateFrom.TabIndex = 26
        Me.cbDateFrom.Text = "From"
        Me.cbDateFrom.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 7)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Date"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlFitlerCompany
        '
        Me.pnlFitlerCompany.Controls.Add(Me.cmbFilterCompany)
        Me.pnlFitlerCompany.Controls.Add(Me.Label3)
        Me.pnlFitlerCompany.Location = New System.Drawing.Point(238, 38)
        Me.pnlFitlerCompany.Name = "pnlFitlerCompany"
        Me.pnlFitlerCompany.Size = New System.Drawing.Size(220, 28)
        Me.pnlFitlerCompany.TabIndex = 3
        '
        'cmbFilterCompany
        '
        Me.cmbFilterCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFilterCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterCompany.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbFilterCompany.FormattingEnabled = True
        Me.cmbFilterCompany.Location = New System.Drawing.Point(64, 4)
        Me.cmbFilterCompany.Name = "cmbFilterCompany"
        Me.cmbFilterCompany.Size = New System.Drawing.Size(153, 21)
        Me.cmbFilterCompany.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Company"
        '
        'pnlFilterBuyer
        '
        Me.pnlFilterBuyer.Controls.Add(Me.cmbBuyer)
        Me.pnlFilterBuyer.Controls.Add(Me.Label2)
        Me.pnlFilterBuyer.Location = New System.Drawing.Point(238, 4)
        Me.pnlFilterBuyer.Name = "pnlFilterBuyer"
        Me.pnlFilterBuyer.Size = New System.Drawing.Size(220, 28)
        Me.pnlFilterBuyer.TabIndex = 2
        '
        'cmbBuyer
        '
        Me.cmbBuyer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBuyer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBuyer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbBuyer.FormattingEnabled = True
        Me.cmbBuyer.Location = New System.Drawing.Point(64, 4)
        Me.cmbBuyer.Name = "cmbBuyer"
        Me.cmbBuyer.Size = New System.Drawing.Size(153, 21)
        Me.cmbBuyer.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Buyer"
        '
        'pnlVendorNo
        '
        Me.pnlVendorNo.Controls.Add(Me.tbVendorNo)
        Me.pnlVendorNo.Controls.Add(Me.Label8)
        Me.pnlVendorNo.Location = New System.Drawing.Point(464, 72)
        Me.pnlVendorNo.Name = "pnlVendorNo"
        Me.pnlVendorNo.Size = New System.Drawing.Size(293, 28)
        Me.pnlVendorNo.TabIndex = 1
        '
        'tbVendorNo
        '
        Me.tbVendorNo.Location = New System.Drawing.Point(127, 4)
        Me.tbVendorNo.Name = "tbVendorNo"
        Me.tbVendorNo.Size = New System.Drawing.Size(137, 20)
        Me.tbVendorNo.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Vendor Invoice #"
        '
        'pnlFilterProductNameKeywords
        '
        Me.pnlFilterProductNameKeywords.Controls.Add(Me.tbFilterKeywords)
        Me.pnlFilterProductNameKeywords.Controls.Add(Me.Label7)
        Me.pnlFilterProductNameKeywords.Location = New System.Drawing.Point(7, 38)
        Me.pnlFilterProductNameKeywords.Name = "pnlFilterProductNameKeywords"
        Me.pnlFilterProductNameKeywords.Size = New System.Drawing.Size(220, 28)
        Me.pnlFilterProductNameKeywords.TabIndex = 4
        '
        'tbFilterKeywords
        '
        Me.tbFilterKeywords.Location = New System.Drawing.Point(71, 4)
        Me.tbFilterKeywords.Name = "tbFilterKeywords"
        Me.tbFilterKeywords.Size = New System.Drawing.Size(146, 20)
        Me.tbFilterKeywords.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Keywords"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(7, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Button1"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'pnlFilterSKU
        '
        Me.pnlFilterSKU.Controls.Add(Me.tbFilterSKU)
        Me.pnlFilterSKU.Controls.Add(Me.Label4)
        Me.pnlFilterSKU.Location = New System.Drawing.Point(7, 4)
        Me.pnlFilterSKU.Name = "pnlFilterSKU"
        Me.pnlFilterSKU.Size = New System.Drawing.Size(220, 28)
        Me.pnlFilterSKU.TabIndex = 0
        '
        'tbFilterSKU
        '
        Me.tbFilterSKU.Location = New System.Drawing.Point(71, 4)
        Me.tbFilterSKU.Name = "tbFilterSKU"
        Me.tbFilterSKU.Size = New System.Drawing.Size(146, 20)
        Me.tbFilterSKU.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "SKU/UPC"
        '
        'pnlFilterVendor
        '
        Me.pnlFilterVendor.Controls.Add(Me.cmbFilterVendor)
        Me.pnlFilterVendor.Controls.Add(Me.Label1)
        Me.pnlFilterVendor.Location = New System.Drawing.Point(238, 72)
        Me.pnlFilterVendor.Name = "pnlFilterVendor"
        Me.pnlFilterVendor.Size = New System.Drawing.Size(220, 28)
        Me.pnlFilterVendor.TabIndex = 4
        '
        'cmbFilterVendor
        '
        Me.cmbFilterVendor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbFilterVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterVendor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbFilterVendor.FormattingEnabled = True
        Me.cmbFilterVendor.Location = New System.Drawing.Point(64, 4)
        Me.cmbFilterVendor.Name = "cmbFilterVendor"
        Me.cmbFilterVendor.Size = New System.Drawing.Size(153, 21)
        Me.cmbFilterVendor.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Vendor"
        '
        'pnlFilterOrderSourceOrderID
        '
        Me.pnlFilterOrderSourceOrderID.Controls.Add(Me.tbFilterOrderSourceOrderID)
        Me.pnlFilterOrderSourceOrderID.Controls.Add(Me.lblSourceOrderNumber)
        Me.pnlFilterOrderSourceOrderID.Location = New System.Drawing.Point(7, 69)
        Me.pnlFilterOrderSourceOrderID.Name = "pnlFilterOrderSourceOrderID"
        Me.pnlFilterOrderSourceOrderID.Size = New System.Drawing.Size(220, 30)
        Me.pnlFilterOrderSourceOrderID.TabIndex = 4
        Me.pnlFilterOrderSourceOrderID.Visible = False
        '
        'tbFilterOrderSourceOrderID
        '
        Me.tbFilterOrderSourceOrderID.Location = New System.Drawing.Point(71, 4)
        Me.tbFilterOrderSourceOrderID.Name = "tbFilterOrderSourceOrderID"
        Me.tbFilterOrderSourceOrderID.Size = New System.Drawing.Size(146, 20)
        Me.tbFilterOrderSourceOrderID.TabIndex = 5
        '
        'lblSourceOrderNumber
        '
        Me.lblSourceOrderNumber.AutoSize = True
        Me.lblSourceOrderNumber.Location = New System.Drawing.Point(3, 0)
        Me.lblSourceOrderNumber.Name = "lblSourceOrderNumber"
        Me.lblSourceOrderNumber.Size = New System.Drawing.Size(0, 13)
        Me.lblSourceOrderNumber.TabIndex = 3
        '
        'pnlPONum
        '
        Me.pnlPONum.Controls.Add(Me.tbFilterOrderNo)
        Me.pnlPONum.Controls.Add(Me.Label5)
        Me.pnlPONum.Location = New System.Drawing.Point(7, 69)
        Me.pnlPONum.Name = "pnlPONum"
        Me.pnlPONum.Size = New System.Drawing.Size(220, 28)
        Me.pnlPONum.TabIndex = 1
        '
        'tbFilterOrderNo
        '
        Me.tbFilterOrderNo.Location = New System.Drawing.Point(71, 4)
        Me.tbFilterOrderNo.Name = "tbFilterOrderNo"
        Me.tbFilterOrderNo.Size = New System.Drawing.Size(70, 20)
        Me.tbFilterOrderNo.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "PO #:"
        '
        'grdMain
        '
        Me.grdMain.BeginEditMode = Telerik.WinControls.RadGridViewBeginEditMode.BeginEditProgrammatically
        Me.grdMain.ContextMenuStrip = Me.ctxMenu
        Me.grdMain.Controls.Add(Me.cbCheckAll)
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EnableCustomDrawing = True
        Me.grdMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        '
        '
        '
        Me.grdMain.MasterGridViewTemplate.AllowAddNewRow = False
        Me.grdMain.MasterGridViewTemplate.EnableGrouping = False
        Me.grdMain.MasterGridViewTemplate.ShowRowHeaderColumn = False
        Me.grdMain.MultiSelect = True
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(1004, 272)
        Me.grdMain.TabIndex = 12
        '
        'ctxMenu
        '
        Me.ctxMenu.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ctxMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarkForShippingToolStripMenuItem, Me.RefreshPOToolStripMenuItem, Me.EditReceivingsToolStripMenuItem, Me.AddNotToolStripMenuItem, Me.EditStatusToolStripMenuItem, Me.AddDocumentsToolStripMenuItem, Me.ManageDocumentsToolStripMenuItem})
        Me.ctxMenu.Name = "ctxMenu"
        Me.ctxMenu.Size = New System.Drawing.Size(181, 158)
        '
        'MarkForShippingToolStripMenuItem
        '
        Me.MarkForShippingToolStripMenuItem.Name = "MarkForShippingToolStripMenuItem"
        Me.MarkForShippingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MarkForShippingToolStripMenuItem.Text = "Open in scan dialog"
        '
        'RefreshPOToolStripMenuItem
        '
        Me.RefreshPOToolStripMenuItem.Name = "RefreshPOToolStripMenuItem"
        Me.RefreshPOToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RefreshPOToolStripMenuItem.Text = "Refresh order"
        '
        'EditReceivingsToolStripMenuItem
        '
        Me.EditReceivingsToolStripMenuItem.Name = "EditReceivingsToolStripMenuItem"
        Me.EditReceivingsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EditReceivingsToolStripMenuItem.Text = "Edit receivings"
        '
        'AddNotToolStripMenuItem
        '
        Me.AddNotToolStripMenuItem.Name = "AddNotToolStripMenuItem"
        Me.AddNotToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddNotToolStripMenuItem.Text = "Add note"
        '
        'EditStatusToolStripMenuItem
        '
        Me.EditStatusToolStripMenuItem.Name = "EditStatusToolStripMenuItem"
        Me.EditStatusToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EditStatusToolStripMenuItem.Text = "Edit status"
        '
        'AddDocumentsToolStripMenuItem
        '
        Me.AddDocumentsToolStripMenuItem.Name = "AddDocumentsToolStripMenuItem"
        Me.AddDocumentsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddDocumentsToolStripMenuItem.Text = "Add document"
        Me.AddDocumentsToolStripMenuItem.Visible = False
        '
        'ManageDocumentsToolStripMenuItem
        '
        Me.ManageDocumentsToolStripMenuItem.Name = "ManageDocumentsToolStripMenuItem"
        Me.ManageDocumentsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ManageDocumentsToolStripMenuItem.Text = "Manage documents"
        Me.ManageDocumentsToolStripMenuItem.Visible = False
        '
        'grdReceived
        '
        Me.grdReceived.BeginEditMode = Telerik.WinControls.RadGridViewBeginEditMode.BeginEditProgrammatically
        Me.grdReceived.ContextMenuStrip = Me.ctxMenu
        Me.grdReceived.Controls.Add(Me.cbCheckAllReceived)
        Me.grdReceived.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReceived.EnableCustomDrawing = True
        Me.grdReceived.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.grdReceived.Location = New System.Drawing.Point(0, 0)
        '
        '
        '
        Me.grdReceived.MasterGridViewTemplate.AllowAddNewRow = False
        Me.grdReceived.MasterGridViewTemplate.EnableGrouping = False
        Me.grdReceived.MasterGridViewTemplate.ShowRowHeaderColumn = False
        Me.grdReceived.MultiSelect = True
        Me.grdReceived.Name = "grdReceived"
        Me.grdReceived.Size = New System.Drawing.Size(1004, 272)
        Me.grdReceived.TabIndex = 12
        '
        'grdRMA
        '
        Me.grdRMA.BeginEditMode = Telerik.WinControls.RadGridViewBeginEditMode.BeginEditProgrammatically
        Me.grdRMA.ContextMenuStrip = Me.ctxMenu
        Me.grdRMA.Controls.Add(Me.cbCheckAllShipped)
        Me.grdRMA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRMA.EnableCustomDrawing = True
        Me.grdRMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.grdRMA.Location = New System.Drawing.Point(0, 0)
        '
        '
        '
        Me.grdRMA.MasterGridViewTemplate.AllowAddNewRow = False
        Me.grdRMA.MasterGridViewTemplate.EnableGrouping = False
        Me.grdRMA.MasterGridViewTemplate.ShowRowHeaderColumn = False
        Me.grdRMA.MultiSelect = True
        Me.grdRMA.Name = "grdRMA"
        Me.grdRMA.Size = New System.Drawing.Size(1004, 272)
        Me.grdRMA.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.grdMain)
        Me.Panel3.Controls.Add(Me.grdRMA)
        Me.Panel3.Controls.Add(Me.grdReceived)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 192)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1004, 272)
        Me.Panel3.TabIndex = 6
        '
        'errProviderSourceOrderID
        '
        Me.errProviderSourceOrderID.ContainerControl = Me
        '
        'errProviderOrderID
        '
        Me.errProviderOrderID.ContainerControl = Me
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Panel3)
        Me.pnlMain.Controls.Add(Me.StatusStrip1)
        Me.pnlMain.Controls.Add(Me.Panel2)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 24)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1004, 464)
        Me.pnlMain.TabIndex = 13
        '
        'frmMainGrid
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1004, 488)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMainGrid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evnolia - Receivebridge"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlFilterCustomerName.ResumeLayout(False)
        Me.pnlFilterCustomerName.PerformLayout()
        Me.pnlFilterPOType.ResumeLayout(False)
        Me.pnlFilterPOType.PerformLayout()
        Me.pnlFilterOrderID.ResumeLayout(False)
        Me.pnlFilterOrderID.PerformLayout()
        Me.pnlFilterDate.ResumeLayout(False)
        Me.pnlFilterDate.PerformLayout()
        Me.pnlFitlerCompany.ResumeLayout(False)
        Me.pnlFitlerCompany.PerformLayout()
        Me.pnlFilterBuyer.ResumeLayout(False)
        Me.pnlFilterBuyer.PerformLayout()
        Me.pnlVendorNo.ResumeLayout(False)
        Me.pnlVendorNo.PerformLayout()
        Me.pnlFilterProductNameKeywords.ResumeLayout(False)
        Me.pnlFilterProductNameKeywords.PerformLayout()
        Me.pnlFilterSKU.ResumeLayout(False)
        Me.pnlFilterSKU.PerformLayout()
        Me.pnlFilterVendor.ResumeLayout(False)
        Me.pnlFilterVendor.PerformLayout()
        Me.pnlFilterOrderSourceOrderID.ResumeLayout(False)
        Me.pnlFilterOrderSourceOrderID.PerformLayout()
        Me.pnlPONum.ResumeLayout(False)
        Me.pnlPONum.PerformLayout()
        CType(Me.grdMain.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdMain.ResumeLayout(False)
        Me.ctxMenu.ResumeLayout(False)
        CType(Me.grdReceived.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReceived, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdReceived.ResumeLayout(False)
        CType(Me.grdRMA.MasterGridViewTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRMA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdRMA.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.errProviderSourceOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProviderOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
