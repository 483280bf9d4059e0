Imports ReceiveBridge.POServices
Imports ShipBridge.ExtensibilityCSharp

''' <summary>
''' Receiving an RMA: find it by number, scan its returned products (SKU, UPC or alias) and save
''' the units received through the service. The main grid closes the open one on log out.
''' </summary>
Public Class frmScanRMA
    ''' <summary>
    ''' The most recently constructed window: New sets it, and the Disposed handler clears it only
    ''' while it still points to this window, so disposing an older window cannot clear a newer one.
    ''' </summary>
    Friend Shared instance As frmScanRMA
    ''' <summary>
    ''' When True, FormClosing lets the window close without asking about marked units that are not
    ''' saved.
    ''' </summary>
    Friend forceClose As Boolean

    ''' <summary>The RMA shown and its items, as the service gives them for receiving.</summary>
    Friend rmaID As Integer
    ''' <summary>
    ''' Starts empty so the scans, sums and discard check work before any RMA is found; rmaID stays
    ''' 0 until a successful Find.
    ''' </summary>
    Friend items As RMAItemSummary() = {}

    Public Sub New()
        InitializeComponent()
        instance = Me
    End Sub

    Private Sub frmScanRMA_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If instance Is Me Then instance = Nothing
    End Sub

    ''' <summary>Enter hits Find in the RMA number box and Mark in the product box, as a scanner's Enter does.</summary>
    Private Sub tbRMA_Enter(sender As Object, e As EventArgs) Handles tbRMA.Enter, tbSKU.Enter
        AcceptButton = If(sender Is tbRMA, btnFind, btnMark)
    End Sub

    ''' <summary>
    ''' The count waiting to be saved is kept only as text in the seventh column (index 6); Val
    ''' reads its leading number, so a typed "3x" counts as 3 and text with no number counts as 0.
    ''' </summary>
    Private Function ToBeReceived(row As ListViewItem) As Integer
        Return CInt(Val(row.SubItems(6).Text))
    End Function

    ''' <summary>Shows the items of the RMA whose number is in the box.</summary>
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        Dim id As Integer
        ' The number is checked before the discard prompt, so a bad entry keeps the current list
        ' and its marked units without asking.
        If Not Integer.TryParse(tbRMA.Text.Trim(), id) Then
            MessageBox.Show("Please enter an RMA number.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not ConfirmDiscardUnsaved() Then Return
        Try
            Using cursor As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                ' Math.Max turns a negative current warehouse ID into 0 before it reaches the
                ' service.
                Dim details = service.RMAGetDetails(id, Math.Max(frmMainGrid.GetCurrentWarehouseID(), 0))
                ' An RMA with no items is reported like a missing one, and the Return comes before
                ' rmaID and items change, so the previous RMA stays shown with its marked units.
                If details Is Nothing OrElse If(details.Items, {}).Length = 0 Then
                    MessageBox.Show("RMA # " & id & " was not found.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                rmaID = id
                items = details.Items
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not load the RMA: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try
        ' Rows are rebuilt only after a successful load; each row's Tag holds its RMAItemSummary,
        ' which Mark and Save read back, and its count starts at "0".
        lvItems.Items.Clear()
        For Each item In items
            Dim row = lvItems.Items.Add(New ListViewItem({item.ProductID, item.UPC, item.ProductName, item.ReturnReason, item.TotalQty.ToString(), item.QtyReceived.ToString(), "0"}) With {.Tag = item})
            If AppSettingsRB.ManualQtyRMA Then lvItems.AddEditableCell(row.Index, 6)
        Next
        ' Counts are for the whole RMA: three items with 10 units returned and 4 received read "3
        ' items, 4 of 10 units received".
        lblInfo.Text = String.Format("RMA # {0}: {1} items, {2} of {3} units received", rmaID, items.Length, items.Sum(Function(i) i.QtyReceived), items.Sum(Function(i) i.TotalQty))
        tbSKU.Select()
    End Sub

    ''' <summary>Marks one unit of the scanned product received, on the first of its items with units left.</summary>
    Private Sub btnMark_Click(sender As Object, e As EventArgs) Handles btnMark.Click
        Dim code As String = tbSKU.Text.Trim()
        ' The box is cleared only after this check, so a scan made before any RMA is loaded stays
        ' in the box.
        If rmaID = 0 OrElse code = "" Then Return
        tbSKU.Clear()
        tbSKU.Select()
        ' A scan matches an item by product ID, UPC or any alias, ignoring case; several rows can
        ' match when one product is on more than one item.
        Dim rows = lvItems.Items.Cast(Of ListViewItem).Where(Function(r)
                                                                   Dim i = CType(r.Tag, RMAItemSummary)
                                                                   Return {i.ProductID, i.UPC}.Concat(If(i.Aliases, {})).Any(Function(c) String.Equals(c, code, StringComparison.OrdinalIgnoreCase))
                                                               End Function).ToList()
        If rows.Count = 0 Then
            MessageBox.Show(code & " is not on RMA # " & rmaID & ".", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' Units left are TotalQty − QtyReceived − marked: with 3 returned, 1 received and 2
        ' marked, that row has none left and the next matching row is tried.
        Dim row = rows.FirstOrDefault(Function(r) CType(r.Tag, RMAItemSummary).TotalQty - CType(r.Tag, RMAItemSummary).QtyReceived - ToBeReceived(r) > 0)
        If row Is Nothing Then
            MessageBox.Show("Every returned unit of " & code & " is received.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        row.SubItems(6).Text = (ToBeReceived(row) + 1).ToString()
        lblStatus.Text = "1 x " & CType(row.Tag, RMAItemSummary).ProductID & " marked as received."
    End Sub

    ''' <summary>Receives the marked units of each item through the service, then shows the RMA again and refreshes the main grid.</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim rows = lvItems.Items.Cast(Of ListViewItem).Where(Function(r) ToBeReceived(r) > 0).ToList()
        If rows.Count = 0 Then
            MessageBox.Show("No item has a quantity to be received.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim warehouseID = Math.Max(frmMainGrid.GetCurrentWarehouseID(), 0)
        Try
            Using cursor As New WaitCursor(Me), service = WebHelper.GetPurchaseOrderService()
                For Each row In rows
                    Dim item = CType(row.Tag, RMAItemSummary)
                    ' One call per row; if a call throws, the loop stops, and rows already sent
                    ' keep their reset count of 0 while later rows stay marked.
                    service.RMA_ReceiveItem_New2(rmaID, item.RMAItemID, item.ProductID, ToBeReceived(row), "", warehouseID, "", 0, Nothing, "")
                    row.SubItems(6).Text = "0"
                Next
                ' Each product is queued once, however many of its rows were saved.
                If AppSettingsRB.RMAQueuedJob Then service.QueueJobForInventoryCalculationSKUs(rows.Select(Function(r) CType(r.Tag, RMAItemSummary).ProductID).Distinct().ToArray())
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not save the receive data: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try
        ' Find reads the number in the box again, which gives fresh received counts; since every
        ' saved count is now 0, it reloads without the discard prompt.
        btnFind.PerformClick()
        ' The count is of item rows saved, not of units.
        lblStatus.Text = String.Format("Saved {0} items.", rows.Count)
        ' MainGrid gives Nothing once the main window is closed, and then no refresh happens.
        frmScanPO.MainGrid()?.RefreshList()
    End Sub

    Private Function ConfirmDiscardUnsaved() As Boolean
        Return frmScanPO.ConfirmDiscard(Me, lvItems.Items.Cast(Of ListViewItem).Any(Function(r) ToBeReceived(r) > 0))
    End Function

    Private Sub frmScanRMA_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unlike the purchase order window, there is no lock to give back; answering No keeps the
        ' window open.
        If Not forceClose AndAlso Not ConfirmDiscardUnsaved() Then e.Cancel = True
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
