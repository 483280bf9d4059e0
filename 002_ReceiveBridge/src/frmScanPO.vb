''' <summary>
''' Receiving a purchase order. The newer layout of frmScanPO.Designer.vb creates these controls,
''' which the declarations of frmScanPO.2.Designer.vb lack.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmScanPO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chUPC As System.Windows.Forms.ColumnHeader
    Friend WithEvents chBackOrderQty As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCrossDockFBA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocalNotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chShipWeight As System.Windows.Forms.ColumnHeader
    Friend WithEvents chProductWeight As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDimensions As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFBAQty As System.Windows.Forms.ColumnHeader
    Friend WithEvents EditProductInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents lblItemDetails As System.Windows.Forms.Label
    Friend WithEvents pbItemImage As System.Windows.Forms.PictureBox
    Friend WithEvents pnlNote As System.Windows.Forms.Panel
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents btnNote As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblNotes As System.Windows.Forms.TextBox
    Friend WithEvents btnAddNote As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents pnlPickList As System.Windows.Forms.Panel
    Friend WithEvents lblNoInvoices As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents tbPicklist As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>The open receiving window, if any; the main grid closes it on log out.</summary>
    Friend Shared instance As frmScanPO
    ''' <summary>Set before a Close that must not ask about unsaved quantities.</summary>
    Friend forceClose As Boolean

    Public Sub New()
        InitializeComponent()
        instance = Me
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            If instance Is Me Then instance = Nothing
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
