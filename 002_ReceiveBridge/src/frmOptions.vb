Imports ShipBridge
Imports Skustack.Scale.Api.Client.SignalR.Contracts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These Friend WithEvents fields can be reached from any code in the same assembly. Because
    ''' they are WithEvents, any method whose Handles clause names one of them is attached
    ''' automatically, and assigning a different control to a field moves those handlers onto the
    ''' new control.
    ''' </summary>
    Friend WithEvents Label164 As Label
    ''' <summary>
    ''' A NumericUpDown exposes its Value as a Decimal kept between its Minimum and Maximum, so code
    ''' that reads it as a whole count of minutes or items has to convert it.
    ''' </summary>
    Friend WithEvents nudAutoLogOffMin As NumericUpDown
    Friend WithEvents cbAutoLogOffMin As CheckBox
    Friend WithEvents cbRestrictoCurrentWarehouse As CheckBox
    Friend WithEvents cbWareLoad As CheckBox
    Friend WithEvents cbAckNotes As CheckBox
    Friend WithEvents cbFirstCheckSelected As CheckBox
    Friend WithEvents cbQtyOneByOne As CheckBox
    Friend WithEvents cbNoAutoDl As CheckBox
    Friend WithEvents cbEnableFBAAllocation As CheckBox
    Friend WithEvents cbShowSKULink As CheckBox
    Friend WithEvents cbInvCalcSKU As CheckBox
    Friend WithEvents cbHideTotals As CheckBox
    Friend WithEvents cbDoNotAllowNonActive As CheckBox
    Friend WithEvents cbOverreceiveScan As CheckBox
    Friend WithEvents cbHighlight As CheckBox
    Friend WithEvents cbSortByLast As CheckBox
    Friend WithEvents cbSaveAsAliases As CheckBox
    Friend WithEvents cbAllowManualEditQtyToBeReceived As CheckBox
    Friend WithEvents cbWarnWhenOverreceivingFromTheBeginning As CheckBox
    Friend WithEvents cbManualQtyRMA As CheckBox
    Friend WithEvents cbShowItemDetails As CheckBox
    Friend WithEvents cbSerialsShowQty As CheckBox
    Friend WithEvents cbUniqueSerials As CheckBox
    Friend WithEvents tbBinID As TextBox
    Friend WithEvents lblBinID As Label
    Friend WithEvents cbOnlyOrderedPOs As CheckBox
    Friend WithEvents cbVendorID As CheckBox
    Friend WithEvents cbDef1 As CheckBox
    Friend WithEvents cbAllowPrintPicklist As CheckBox
    Friend WithEvents cbIsLabelPrinterThermal As CheckBox
    Friend WithEvents cbRMAQueuedJob As CheckBox
    Friend WithEvents tbSkipSerialNumberPromptForVendor As TextBox
    Friend WithEvents lblSkipSerialNumberPromptForVendor As Label
    Friend WithEvents cbRequireBin As CheckBox
    ''' <summary>
    ''' A TableLayoutPanel places its children by row and column cell, so moving a control inside it
    ''' means changing its cell rather than its Location.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lblConnection As Label
    Friend WithEvents lblCredentials As Label
    Friend WithEvents lblOr As Label
    Friend WithEvents tbTeamName As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents tbPassword As TextBox
    Friend WithEvents lblUsername As Label
    Friend WithEvents tbUsername As TextBox
    Friend WithEvents lblWebURL As Label
    Friend WithEvents lblPassword As Label
    Friend WithEvents tbWebURL As TextBox
    Friend WithEvents cbPOSaveProductChanges As CheckBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents tbWebURLAdmin As TextBox
    Friend WithEvents lblWebURLAdmin As Label
    Friend WithEvents Panel11 As Panel
    Friend WithEvents lblURLSetByAdmin As Label
    Friend WithEvents tpEnhancements As TabPage
    Friend WithEvents gb4DScale As GroupBox
    Friend WithEvents btnGoToAccount4DScale As Button
    Friend WithEvents btnGetReadings4DScale As Button
    Friend WithEvents btnTare4DScale As Button
    Friend WithEvents btnCalibrate4DScale As Button
    Friend WithEvents lblSelected4DScale As Label
    Friend WithEvents lbl4DScaleStatus As Label
    Friend WithEvents btnSelect4DScale As Button
    Friend WithEvents cbActivate4DScale As CheckBox
    ''' <summary>
    ''' A LinkLabel reports a click through its LinkClicked event, not through the Click event that
    ''' the Buttons in this group raise.
    ''' </summary>
    Friend WithEvents linkLabel4DScaleLearnMore As LinkLabel
    ''' <summary>
    ''' The same Decimal Value and Minimum/Maximum bounds apply here as for the other NumericUpDown
    ''' field.
    ''' </summary>
    Friend WithEvents nudPOChunks As NumericUpDown
    Friend WithEvents cbPOChunks As CheckBox
    Friend WithEvents cbSerialDifferentFromSKU As CheckBox
    Friend WithEvents cbUseDeltaLinks As CheckBox

    ''' <summary>
    ''' This field is Public, so code outside the form can replace or clear the hub client. Any use
    ''' of it here should allow for it being Nothing.
    ''' </summary>
    Public currentHub As IReceiverHubClient
    ''' <summary>
    ''' This field is not declared WithEvents, so no Handles clause can attach to the events of the
    ''' form it holds. It stays Nothing until some code assigns it, and any use of it must allow for
    ''' that.
    ''' </summary>
    Private m_frmTest As frmTesting

End Class
