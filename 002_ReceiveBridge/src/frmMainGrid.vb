' Declares the fields of the main grid form's partial class: menu, status strip, filter panel and
' context menu controls, plus service clients, a real-time connection client, cached order and RMA
' data, loading flags and timers. Control fields are WithEvents, so methods can bind to their
' events through Handles clauses. Fields marked Shared (the hub client, the shipper form and
' Instance) exist once per type and are seen by every instance of the form.
Imports System.Threading
Imports EvnoLia.RealTimeConnect.Client.WinForms
Imports Skustack.Scale.Api.Client.SignalR.Contracts
Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMainGrid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents rebinds Handles-clause handlers whenever one of these fields is assigned a new
    ''' control, so replacing a control keeps its handlers attached.
    ''' </summary>
    Friend WithEvents Button1 As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RecognizeStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnOpenScanReceive As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnRefresh As Button
    Friend WithEvents LoggedInAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsernameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LogOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents CurrentStatusLabel As ToolStripStatusLabel
    Friend WithEvents StatusProgressBar As ToolStripProgressBar
    Friend WithEvents CurrentFilterLabel As ToolStripStatusLabel
    Friend WithEvents PrintedSoFar As ToolStripStatusLabel
    Friend WithEvents TotalNumberOfOrders As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ModeRMA As ToolStripDropDownButton
    Friend WithEvents ModePO As ToolStripDropDownButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ctxMenu As ContextMenuStrip
    Friend WithEvents MarkForShippingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditReceivingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RefreshPOToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel3 As Panel
    Friend WithEvents toolTip As ToolTip
    Friend WithEvents pnlFilterVendor As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbFilterVendor As ComboBox
    Friend WithEvents pnlFilterBuyer As Panel
    Friend WithEvents cmbBuyer As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents pnlFitlerCompany As Panel
    Friend WithEvents cmbFilterCompany As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents pnlFilterSKU As Panel
    Friend WithEvents tbFilterSKU As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents pnlPONum As Panel
    Friend WithEvents tbFilterOrderNo As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents OpenSettingsFolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents ExportSettingsFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenLogFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChangeLogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pnlFilterDate As Panel
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents dtpFrom As DateTimePicker
    Friend WithEvents ProxySettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TurnOnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TurnOffToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Shared, so one hub client serves every frmMainGrid instance; it stays Nothing until
    ''' assigned.
    ''' </summary>
    Private Shared hub4DScale As IReceiverHubClient

    Public ws As WebService
    Public ps As POServices.POServices
    ''' <summary>
    ''' A nullable Boolean has three states: Nothing until a value is assigned, then True or False,
    ''' so it can tell "not yet known" apart from False.
    ''' </summary>
    Private supportsBetterRMAFilters As Boolean?

    ''' <summary>
    ''' Friend lets other types in the same assembly refer to the same column name instead of
    ''' repeating the literal.
    ''' </summary>
    Friend Const SELECT_COL_NAME As String = "Select"

    ''' <summary>
    ''' Class-level Dim makes a Private field; these three flags start as False.
    ''' </summary>
    Dim skipSetRowData As Boolean
    Dim beingLoaded As Boolean
    Dim sortSkip As Boolean
    ''' <summary>
    ''' Shared, so every form instance reads and writes the same frmEntryPoint reference.
    ''' </summary>
    Friend Shared Shipper As frmEntryPoint

    ''' <summary>
    ''' A single shared slot, so assigning it from a second form instance replaces the reference to
    ''' the first.
    ''' </summary>
    Friend Shared Instance As frmMainGrid
    Private _rtcClient As IRealTimeConnectClient


#Region "SmartOrder"

    Private lastException As Exception

    ''' <summary>
    ''' One field holds a single PurchaseOrderInfo and the next holds an array; both arrays stay
    ''' Nothing until assigned, so code reading them must allow for Nothing.
    ''' </summary>
    Private smartOrderData As POServices.PurchaseOrderInfo
    Private smartOrderDatas() As POServices.PurchaseOrderInfo
    Private smartRMADatas() As POServices.RMAData
    ''' <summary>
    ''' Starts as False until set.
    ''' </summary>
    Private isSmartDataCompleted As Boolean

#End Region

#Region "Standalone Orders"

#End Region

    ''' <summary>
    ''' Const without an access modifier is Private within the class.
    ''' </summary>
    Const _TEXT_COLUMN_MAX_LENGTH As Integer = 10000

    ''' <summary>
    '''   Every time before each POST, WE PING THE SERVER TO CHECK IF Username and Password are still the correct, if not, we logout the
    '''   user.
    ''' </summary>
    Private pingTimer, autoDownloadTimer, logoffTimer As Threading.Timer

End Class
