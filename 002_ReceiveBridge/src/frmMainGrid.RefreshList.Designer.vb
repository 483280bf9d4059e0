Partial Class frmMainGrid
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbDateTo As CheckBox
    Friend WithEvents cbDateFrom As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CustomizeInterfaceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportSetttingsFromFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pnlFilterProductNameKeywords As Panel
    Friend WithEvents tbFilterKeywords As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents PrintLabelsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As ToolStripSeparator
    Friend WithEvents btnPrintLabels As Button
    Friend WithEvents AddNotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditStatusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ManageDocumentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddDocumentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pnlVendorNo As Panel
    Friend WithEvents tbVendorNo As TextBox
    Friend WithEvents Label8 As Label
    Private WithEvents grdMain As Telerik.WinControls.UI.RadGridView
    Private WithEvents grdReceived As Telerik.WinControls.UI.RadGridView
    Private WithEvents grdRMA As Telerik.WinControls.UI.RadGridView
    Friend WithEvents ModePOReceived As ToolStripDropDownButton
    Friend WithEvents pnlFilterOrderSourceOrderID As Panel
    Friend WithEvents tbFilterOrderSourceOrderID As TextBox
    Friend WithEvents lblSourceOrderNumber As Label
    Friend WithEvents pnlFilterOrderID As Panel
    Friend WithEvents tbFilterOrderID As TextBox
    Friend WithEvents lblOrderID As Label
    Friend WithEvents errProviderSourceOrderID As ErrorProvider
    Friend WithEvents errProviderOrderID As ErrorProvider
    Friend WithEvents FourDScaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TareStripMenuItem As ToolStripMenuItem
    Friend WithEvents CalibrateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GetReadingsStripMenuItem As ToolStripMenuItem
    Friend WithEvents menuItemGoToAccount4DScale As ToolStripMenuItem
    Friend WithEvents pnlFilterPOType As Panel
    Friend WithEvents cmbFilterPOType As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents pnlFilterCustomerName As Panel
    Friend WithEvents tbFilterCustomerName As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents pnlMain As Panel
End Class
