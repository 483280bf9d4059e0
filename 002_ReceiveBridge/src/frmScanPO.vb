Imports ReceiveBridge.POServices
Imports ShipBridge.ExtensibilityCSharp

''' <summary>
''' Receiving a purchase order. The newer layout of frmScanPO.Designer.vb creates these controls,
''' which the declarations of frmScanPO.OlderLayout.Designer.vb lack.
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

    ''' <summary>How long a receive lock lasts; finding or refreshing the purchase order renews it.</summary>
    Private Const LockMinutes As Integer = 30

    ''' <summary>The purchase order shown, with its products; Nothing until one is found.</summary>
    Friend currentPurchase As PurchaseOrderInfo
    Private myUserID As Integer
    ''' <summary>The login the receive lock was taken with: a log out clears the password before this window closes.</summary>
    Private lockUserName, lockPassword As String
    Private LastTextBox As TextBox
    Private notesAcknowledged As Boolean
    Private ReadOnly columnWidths As New Dictionary(Of ColumnHeader, Integer)

    Private Sub frmScanPO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each ch As ColumnHeader In lvItems.Columns
            columnWidths(ch) = ch.Width
        Next
        ShowColumns()
        nudQty.Enabled = Not AppSettingsRB.QtyOneByOne
        btnSetMultipleQty.Visible = Not AppSettingsRB.QtyOneByOne
        btnPopQty.Visible = AppSettingsRB.AllowPopAll
        pnlNote.Visible = False
        t.Start()
    End Sub

    ''' <summary>
    ''' Finds the purchase order by its number, or else by its vendor invoice number, and shows it
    ''' once its receive lock is taken.
    ''' </summary>
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        Timer1.Stop()
        Dim number As String = tbPO.Text.Trim()
        If number = "" OrElse Not ConfirmDiscardUnsaved() Then Return
        Try
            Using cursor As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                Dim id As Integer
                If Not Integer.TryParse(number, id) OrElse service.GetPurchaseOrderInfo(id, Math.Max(frmMainGrid.GetCurrentWarehouseID(), 0)) Is Nothing Then
                    Dim ids = service.FindPurchaseOrders(New PurchaseOrderSearchOptions With {
                        .POStatus = -1, .POStatusNull = -1, .Priority = -1, .PaymentStatus = -1, .ShippingStatus = -1,
                        .Approved = -1, .Received = -1, .POtype = -1, .VendorInvoiceNo = number})
                    If ids.Length <> 1 Then
                        MessageBox.Show(If(ids.Length = 0, "No purchase order has the number or vendor invoice number " & number & ".",
                            "Purchase orders " & String.Join(", ", ids) & " have the vendor invoice number " & number & ". Please enter the purchase order number."),
                            Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    id = ids(0)
                End If
                LoadPurchase(service, id)
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not load the purchase order: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnRefPO_Click(sender As Object, e As EventArgs) Handles btnRefPO.Click
        If currentPurchase Is Nothing OrElse Not ConfirmDiscardUnsaved() Then Return
        ReloadPurchase()
    End Sub

    Private Sub ReloadPurchase()
        Try
            Using cursor As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                LoadPurchase(service, currentPurchase.Purchase.ID)
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not load the purchase order: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Takes (or renews) the receive lock of the purchase order and shows it. A lock that another
    ''' user holds leaves the window as it was.
    ''' </summary>
    Private Sub LoadPurchase(service As POServices.POServices, id As Integer)
        If myUserID = 0 Then myUserID = service.Authenticate()
        Dim lock = service.ReceiveLock_Acquire(id, LockMinutes)
        If lock IsNot Nothing AndAlso lock.LockedBy <> 0 AndAlso lock.LockedBy <> myUserID Then
            MessageBox.Show(String.Format("Purchase order # {0} is being received by {1}. It stays locked for {2} more minutes.", id, lock.UserEmail, lock.RemainingMinutes),
                            Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If currentPurchase IsNot Nothing AndAlso currentPurchase.Purchase.ID <> id Then
            ReleaseLock()
            notesAcknowledged = False
            pnlPickList.Visible = False
        End If
        lockUserName = AppSettings.Username
        lockPassword = AppSettings.Password
        currentPurchase = service.GetPurchaseOrderInfo(id, Math.Max(frmMainGrid.GetCurrentWarehouseID(), 0))
        pendingSerials.Clear()
        warnedOverReceiving.Clear()
        ShowHeader()
        ShowNotes(service)
        ShowItems()
        t.Start()
    End Sub

    Private Sub ShowHeader()
        Dim p = currentPurchase.Purchase
        llPO.Text = "PO"
        llPO.LinkArea = New LinkArea(0, If(AppSettingsRB.LinkPO, 2, 0))
        tbPONum.Text = p.ID.ToString()
        llPO.Visible = True
        tbPONum.Visible = True
        lblPOInfo1.Text = vbCrLf & p.PurchaseTitle & vbCrLf &
            If(AppSettingsRB.ShowVendorID, "Vendor ID: " & p.VendorID, "Vendor: " & currentPurchase.VendorName) & vbCrLf &
            "Vendor invoice #: " & p.VendorInvoiceNumber & vbCrLf & "Type: " & p.POType.ToString()
        lblPOInfo2.Text = "Status: " & p.Status.ToString() & " (" & p.ReceivingStatus.ToString() & ")" & vbCrLf &
            "Ordered: " & p.DateOrdered.ToShortDateString() & vbCrLf &
            String.Format("Units: {0} ordered, {1} received", currentPurchase.TotalQtyOrdered, currentPurchase.TotalQtyReceived) &
            If(AppSettingsRB.HideTotals, "", vbCrLf & "Grand total: " & p.GrandTotal.ToString("N2"))
        Text = "Scan purchase order # " & p.ID
        btnClosePO.Visible = p.Status <> PurchaseStatus.Closed
        btnPrintLabels.Enabled = True
        GroupBox1.Enabled = True
    End Sub

    ''' <summary>
    ''' The notes of the purchase order and of its vendor. Where the user must acknowledge them,
    ''' they also stand under the items with the Acknowledge button.
    ''' </summary>
    Private Sub ShowNotes(service As POServices.POServices)
        Dim lines = service.PurchaseNote_GetAll(currentPurchase.Purchase.ID).Select(Function(n) n.CreatedOn.ToShortDateString() & ": " & n.Note).
            Concat(If(currentPurchase.VendorNotes, {}).Select(Function(n) "Vendor: " & n.Note)).ToList()
        lblNotes.Text = String.Join(vbCrLf, lines)
        tbNote.Text = lblNotes.Text
        pnlNote.Visible = AppSettingsRB.AckNotes AndAlso lines.Count > 0 AndAlso Not notesAcknowledged
    End Sub

    ''' <summary>Shows the columns that the options turn on; the others get no width.</summary>
    Private Sub ShowColumns()
        Dim serials As Boolean = AppSettingsRB.Serials OrElse If(currentPurchase?.ProductRequireSerialNumber?.Values, {}).Contains(True)
        Dim shown As New Dictionary(Of ColumnHeader, Boolean) From {
            {chQOH, AppSettingsRB.QOH}, {chCrossDock, AppSettingsRB.CrossDock},
            {chCrossDockFBA, AppSettingsRB.CrossDock AndAlso AppSettingsRB.EnableFBAAllocation}, {chFBAQty, AppSettingsRB.EnableFBAAllocation},
            {chSerials, serials}, {chShipWeight, AppSettingsRB.PromptDetails}, {chProductWeight, AppSettingsRB.PromptDetails}, {chDimensions, AppSettingsRB.PromptDetails}}
        For Each pair In shown
            pair.Key.Width = If(pair.Value, columnWidths(pair.Key), 0)
        Next
        btnAddMultipleSerials.Visible = serials
    End Sub

    Private Sub ShowItems()
        lvItems.BeginUpdate()
        lvItems.Items.Clear()
        Dim warehouse = WarehouseName(ReceiveWarehouseID())
        For Each item In If(currentPurchase.Items, {})
            Dim cells(lvItems.Columns.Count - 1) As String
            Dim sku As String = item.ProductID
            Dim crossDock = If(currentPurchase.CrossDockInfos, {}).FirstOrDefault(Function(c) String.Equals(c.ProductID, sku, StringComparison.OrdinalIgnoreCase))
            Dim bins = Lookup(currentPurchase.WarehouseBins?.Keys, currentPurchase.WarehouseBins?.Values, sku, Nothing)
            cells(chSKU.Index) = sku
            cells(chUPC.Index) = currentPurchase.ProductUPCs?.GetByKey(sku, True)
            cells(chVendorSKU.Index) = currentPurchase.ProductVendorSKUs?.GetByKey(sku, True)
            cells(chProductName.Index) = item.ProductName
            cells(chQtyOrdered.Index) = item.QtyOrdered.ToString()
            cells(chReceived.Index) = item.QtyReceived.ToString()
            cells(chToBeReceived.Index) = "0"
            cells(chBackOrderQty.Index) = Lookup(currentPurchase.ProductUnshippedBackOrderQtyMapSQL?.Keys, currentPurchase.ProductUnshippedBackOrderQtyMapSQL?.Values, sku, 0).ToString()
            cells(chLOC.Index) = String.Join(", ", If(bins, {}).Select(Function(b) b.BinName))
            cells(chCrossDock.Index) = If(crossDock?.OrderedQty, 0).ToString()
            cells(chCrossDockFBA.Index) = If(crossDock?.FBAQty, 0).ToString()
            cells(chQOH.Index) = Lookup(currentPurchase.ProductQuantityOnHand?.Keys, currentPurchase.ProductQuantityOnHand?.Values, sku, 0).ToString()
            cells(chWarehouse.Index) = warehouse
            cells(chNotes.Index) = item.Notes
            cells(chLocalNotes.Index) = currentPurchase.ProductLocationNotes?.GetByKey(sku, True)
            cells(chFBAQty.Index) = cells(chCrossDockFBA.Index)
            Dim row As New ListViewItem(cells.Select(Function(c) If(c, "")).ToArray()) With {.Tag = item}
            lvItems.Items.Add(row)
            ShowInformation(row)
            If AppSettingsRB.ManualQty OrElse AppSettingsRB.AllowManualEditQtyToBeReceived Then lvItems.AddEditableCell(row.Index, chToBeReceived.Index)
        Next
        lvItems.EndUpdate()
        cbCheckAll.Checked = False
        ShowColumns()
    End Sub

    ''' <summary>The value of a key in one of the service's parallel key and value lists, or def.</summary>
    Friend Shared Function Lookup(Of T)(keys As String(), values As T(), key As String, def As T) As T
        Dim i As Integer = If(keys Is Nothing, -1, Array.FindIndex(keys, Function(k) String.Equals(k, key, StringComparison.OrdinalIgnoreCase)))
        Return If(i < 0 OrElse values Is Nothing OrElse i >= values.Length, def, values(i))
    End Function

    ''' <summary>The warehouse that receives: the current one where the options restrict to it, else the purchase order's.</summary>
    Private Function ReceiveWarehouseID() As Integer
        If AppSettingsRB.RestrictWHToCurrentReally Then Return frmMainGrid.GetCurrentWarehouseID()
        Return currentPurchase.Purchase.DefaultWarehouseID
    End Function

    ''' <summary>The warehouses of the service, loaded once and kept by the main window.</summary>
    Friend Shared Function Warehouses() As List(Of Warehouse)
        If frmMainGrid.CurrentWarehouses.Count = 0 Then
            Using service = WebHelper.GetPurchaseOrderService()
                For Each w In service.ListWarehouses()
                    frmMainGrid.CurrentWarehouses(w.ID) = w
                Next
            End Using
        End If
        Return frmMainGrid.CurrentWarehouses.Values.ToList()
    End Function

    Private Shared Function WarehouseName(id As Integer) As String
        Return If(Warehouses().FirstOrDefault(Function(w) w.ID = id)?.Name, "")
    End Function

    Private Sub llPO_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llPO.LinkClicked
        If currentPurchase Is Nothing OrElse Not AppSettingsRB.LinkPO Then Return
        Dim url As String = Nothing
        Try
            Using New WaitCursor(Me)
                url = WebHelper.GetWebService().GetWebUrl(UrlType.PurchaseOrder, currentPurchase.Purchase.ID.ToString())
                Process.Start(url)
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not generate or open PO link!" & vbCrLf & url, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub tbPONum_Click(sender As Object, e As EventArgs) Handles tbPONum.Click, tbPONum.Enter
        tbPONum.SelectAll()
    End Sub

    ''' <summary>A scanner types fast, then pauses: each change restarts Timer1, which hits Find or Mark when it runs out (AutoHitEnter).</summary>
    Private Sub tbPO_TextChanged(sender As Object, e As EventArgs) Handles tbPO.TextChanged, tbSKU.TextChanged
        Timer1.Stop()
        LastTextBox = CType(sender, TextBox)
        If LastTextBox.Text <> "" Then Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        If Not AppSettingsRB.AutoHitEnter Then Return
        If LastTextBox Is tbPO Then
            btnFind.PerformClick()
        ElseIf LastTextBox Is tbSKU Then
            btnMark.PerformClick()
        End If
    End Sub

    ''' <summary>Puts the cursor where the next scan goes, once the window or the purchase order has loaded.</summary>
    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        t.Stop()
        If GroupBox1.Enabled Then tbSKU.Select() Else tbPO.Select()
    End Sub

    ''' <summary>Enter hits Find in the PO number box and Mark in the scan box, as a scanner's Enter does.</summary>
    Private Sub tbPO_Enter(sender As Object, e As EventArgs) Handles tbPO.Enter
        AcceptButton = btnFind
    End Sub

    ''' <summary>A button of the group gives the cursor to the scan box, but for Mark: Mono moves the focus to the button that Enter clicks.</summary>
    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter
        AcceptButton = btnMark
        If ActiveControl Is Nothing OrElse (TypeOf ActiveControl Is Button AndAlso ActiveControl IsNot btnMark) Then tbSKU.Select()
    End Sub

    Private Function ConfirmDiscardUnsaved() As Boolean
        Return ConfirmDiscard(Me, lvItems.Items.Cast(Of ListViewItem).Any(Function(r) ToBeReceived(r) > 0))
    End Function

    ''' <summary>True when no quantity waits to be saved, or the user lets it go.</summary>
    Friend Shared Function ConfirmDiscard(owner As Form, unsaved As Boolean) As Boolean
        Return Not unsaved OrElse MessageBox.Show("Some quantities are marked as received but not saved. Discard them?", owner.Text,
                                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

    Private Sub ReleaseLock()
        If currentPurchase Is Nothing Then Return
        Try
            Using service = WebHelper.GetPurchaseOrderService(lockUserName, lockPassword)
                service.ReceiveLock_Release(currentPurchase.Purchase.ID)
            End Using
        Catch ex As Exception
            Log.ToMain("ReceiveLock_Release {0}: {1}", currentPurchase.Purchase.ID, ex.Message)
        End Try
    End Sub

    ''' <summary>Asks about unsaved quantities unless forceClose is set, then gives the receive lock back.</summary>
    Private Sub frmScanPO_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not forceClose AndAlso Not ConfirmDiscardUnsaved() Then
            e.Cancel = True
            Return
        End If
        ReleaseLock()
    End Sub

    ''' <summary>The main window while it is open, to show what was received and printed.</summary>
    Friend Shared Function MainGrid() As frmMainGrid
        If frmMainGrid.Instance Is Nothing OrElse frmMainGrid.Instance.IsDisposed Then Return Nothing
        Return frmMainGrid.Instance
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
