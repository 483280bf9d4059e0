Imports ReceiveBridge.POServices

''' <summary>Receiving a purchase order: scanning products, the quantities to be received and the serial numbers.</summary>
Partial Public Class frmScanPO

    ''' <summary>The serial numbers entered and not saved yet, by purchase item ID.</summary>
    Private ReadOnly pendingSerials As New Dictionary(Of Integer, List(Of PurchaseItemReceiveSerial))
    ''' <summary>The items whose over-receiving the user has already allowed once (WarnWhenOverr).</summary>
    Private ReadOnly warnedOverReceiving As New HashSet(Of Integer)
    ''' <summary>The last scanned code that no product of the purchase order has, for Assign UPC.</summary>
    Friend unknownCode As String

    Friend Function ToBeReceived(row As ListViewItem) As Integer
        Return CInt(Val(row.SubItems(chToBeReceived.Index).Text))
    End Function

    Private Sub SetToBeReceived(row As ListViewItem, qty As Integer)
        row.SubItems(chToBeReceived.Index).Text = qty.ToString()
    End Sub

    Private Shared Function ItemOf(row As ListViewItem) As PurchaseItem
        Return CType(row.Tag, PurchaseItem)
    End Function

    Private Function SelectedRow() As ListViewItem
        Return lvItems.SelectedItems.Cast(Of ListViewItem).FirstOrDefault()
    End Function

    Private Function SerialsOf(item As PurchaseItem) As List(Of PurchaseItemReceiveSerial)
        If Not pendingSerials.ContainsKey(item.ID) Then pendingSerials(item.ID) = New List(Of PurchaseItemReceiveSerial)
        Return pendingSerials(item.ID)
    End Function

    ''' <summary>The saved serial numbers of the purchase order's product.</summary>
    Private Function SavedSerials(item As PurchaseItem) As List(Of PurchaseItemReceiveSerial)
        Return If(currentPurchase.SerialsNew, {}).Where(Function(s) String.Equals(s.ProductID, item.ProductID, StringComparison.OrdinalIgnoreCase)).ToList()
    End Function

    Private Sub ShowSerials(row As ListViewItem)
        row.SubItems(chSerials.Index).Text = String.Join(", ", SerialsOf(ItemOf(row)).Select(Function(s) s.SerialNumber))
    End Sub

    ''' <summary>
    ''' The SKU of the purchase order's product that a scanned code names: its SKU, UPC, EAN, alias,
    ''' vendor SKU or the SKU it is a shadow of; Nothing when no product has it.
    ''' </summary>
    Friend Function FindSKU(code As String) As String
        Dim skus = If(currentPurchase.Items, {}).Select(Function(i) i.ProductID).ToList()
        Dim sku = skus.FirstOrDefault(Function(s) String.Equals(s, code, StringComparison.OrdinalIgnoreCase))
        If sku IsNot Nothing Then Return sku
        For Each map In {currentPurchase.ProductUPCs, currentPurchase.ProductEANs, currentPurchase.ProductAliases, currentPurchase.ProductVendorSKUs, currentPurchase.ProductShadowOfs}
            Dim key = map?.GetFirstKeyByValue(code, True)
            sku = skus.FirstOrDefault(Function(s) String.Equals(s, key, StringComparison.OrdinalIgnoreCase))
            If sku IsNot Nothing Then Return sku
        Next
        Return Nothing
    End Function

    ''' <summary>Serial numbers are asked for products that require them, or for all (Serials), unless the vendor is the one to skip.</summary>
    Private Function NeedsSerials(sku As String) As Boolean
        Dim skipVendor = AppSettingsRB.VendorNameToSkipSerialNumberPrompt.Trim()
        If skipVendor <> "" AndAlso String.Equals(skipVendor, currentPurchase.VendorName, StringComparison.OrdinalIgnoreCase) Then Return False
        Return AppSettingsRB.Serials OrElse Lookup(currentPurchase.ProductRequireSerialNumber?.Keys, currentPurchase.ProductRequireSerialNumber?.Values, sku, False)
    End Function

    ''' <summary>The length a product's serial numbers must have; 0 for any length.</summary>
    Private Function SerialLength(sku As String) As Integer
        If Lookup(currentPurchase.UseDefaultSerialNumberLength?.Keys, currentPurchase.UseDefaultSerialNumberLength?.Values, sku, True) Then Return 0
        Return Lookup(currentPurchase.ProductSerialNumberLength?.Keys, currentPurchase.ProductSerialNumberLength?.Values, sku, 0)
    End Function

    ''' <summary>
    ''' The row that receives a scan of the SKU: a selected one first (FirstCheckSelected), else the
    ''' first with units left to receive, else the last.
    ''' </summary>
    Private Function PickRow(sku As String) As ListViewItem
        Dim rows = lvItems.Items.Cast(Of ListViewItem).Where(Function(r) String.Equals(ItemOf(r).ProductID, sku, StringComparison.OrdinalIgnoreCase)).ToList()
        If AppSettingsRB.FirstCheckSelected AndAlso rows.Any(Function(r) r.Selected) Then Return rows.First(Function(r) r.Selected)
        Return If(rows.FirstOrDefault(Function(r) ItemOf(r).QtyOrdered - ItemOf(r).QtyReceived - ToBeReceived(r) > 0), rows.LastOrDefault())
    End Function

    ''' <summary>
    ''' Whether the row may take newQty to be received. Past the ordered quantity it refuses unless
    ''' over-receiving is allowed (OverreceiveScan), and then asks every time
    ''' (WarnWhenOverreceivingFromTheBeginning) or once per item (WarnWhenOverr).
    ''' </summary>
    Private Function AllowQty(row As ListViewItem, newQty As Integer) As Boolean
        Dim item = ItemOf(row)
        If item.QtyReceived + newQty <= item.QtyOrdered Then Return True
        If Not AppSettingsRB.OverreceiveScan Then
            MessageBox.Show(String.Format("Cannot receive more than ordered: {0} of {1} ordered, {2} received, {3} to be received.", item.QtyOrdered, item.ProductID, item.QtyReceived, ToBeReceived(row)),
                            Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If AppSettingsRB.WarnWhenOverreceivingFromTheBeginning OrElse (AppSettingsRB.WarnWhenOverr AndAlso Not warnedOverReceiving.Contains(item.ID)) Then
            If MessageBox.Show(String.Format("{0} of {1} ordered units of {2} would be received. Receive more than ordered?", item.QtyReceived + newQty, item.QtyOrdered, item.ProductID),
                               Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            warnedOverReceiving.Add(item.ID)
        End If
        Return True
    End Function

    Private Sub btnMark_Click(sender As Object, e As EventArgs) Handles btnMark.Click
        Timer1.Stop()
        Dim code As String = tbSKU.Text.Trim()
        If currentPurchase Is Nothing OrElse code = "" Then Return
        MarkReceived(code, If(AppSettingsRB.QtyOneByOne, 1, CInt(nudQty.Value)))
        tbSKU.Clear()
        tbSKU.Select()
    End Sub

    ''' <summary>
    ''' Marks qty units of the scanned product as received, with the rules of the options: inactive
    ''' products, over-receiving and a serial number for each unit.
    ''' </summary>
    Friend Function MarkReceived(code As String, qty As Integer) As Boolean
        Dim sku = FindSKU(code)
        btnAssignUPC.Visible = False
        If sku Is Nothing Then
            unknownCode = code
            lblStatus.Text = code & " is not on this purchase order."
            btnAssignUPC.Visible = AppSettings.OptionFlag("SaveUnrecognizedUPC")
            MessageBox.Show("No product of purchase order # " & currentPurchase.Purchase.ID & " has the SKU, UPC, EAN or alias " & code & ".", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If AppSettingsRB.DoNotAllowNonActive AndAlso Lookup(currentPurchase.ProductActive?.Keys, currentPurchase.ProductActive?.Values, sku, ProductStatus.Active) <> ProductStatus.Active Then
            MessageBox.Show("Product " & sku & " is not active and cannot be received.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Dim row = PickRow(sku)
        If Not AllowQty(row, ToBeReceived(row) + qty) Then Return False
        If NeedsSerials(sku) Then
            For n As Integer = 1 To qty
                If Not AskSerial(row) Then
                    qty = n - 1
                    Exit For
                End If
            Next
            If qty = 0 Then Return False
        End If
        SetToBeReceived(row, ToBeReceived(row) + qty)
        ShowScanned(row)
        lblStatus.Text = String.Format("{0} x {1} marked as received.", qty, sku)
        Return True
    End Function

    ''' <summary>The last scanned row stands out (HighlightLastScanned), comes first (SortByLastScanned) and shows its details (ShowItemDetails).</summary>
    Private Sub ShowScanned(row As ListViewItem)
        If AppSettingsRB.HighlightLastScanned Then
            For Each r As ListViewItem In lvItems.Items
                r.BackColor = If(r Is row, Color.Yellow, lvItems.BackColor)
            Next
        End If
        If AppSettingsRB.SortByLastScanned AndAlso row.Index > 0 Then
            lvItems.Items.Remove(row)
            lvItems.Items.Insert(0, row)
        End If
        If AppSettingsRB.ShowItemDetails Then
            lvItems.SelectedItems.Clear()
            row.Selected = True
        End If
        row.EnsureVisible()
    End Sub

    ''' <summary>Asks the serial number of one unit of the row's product; False when the user cancels.</summary>
    Private Function AskSerial(row As ListViewItem) As Boolean
        Dim item = ItemOf(row)
        Do
            Using dlg As New frmEnterSerialNumber(currentPurchase, item.ProductID, True, True, SerialsOf(item).Count, SerialLength(item.ProductID))
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return False
                Dim serial As String = dlg.tbSerialNumber.Text.Trim()
                If AppSettingsRB.UniqueSerials AndAlso pendingSerials.Values.Any(Function(l) l.Any(Function(s) s.SerialNumber = serial)) Then
                    MessageBox.Show("The serial number " & serial & " was already scanned.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue Do
                End If
                SerialsOf(item).Add(New PurchaseItemReceiveSerial With {.ProductID = item.ProductID, .PurchaseID = currentPurchase.Purchase.ID, .SerialNumber = serial})
                ShowSerials(row)
                Return True
            End Using
        Loop
    End Function

    Private Sub btnSetMultipleQty_Click(sender As Object, e As EventArgs) Handles btnSetMultipleQty.Click
        If lvItems.CheckedItems.Count = 0 Then
            MessageBox.Show("Please tick the items first.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        For Each row As ListViewItem In lvItems.CheckedItems
            If AllowQty(row, CInt(nudQty.Value)) Then SetToBeReceived(row, CInt(nudQty.Value))
        Next
    End Sub

    ''' <summary>Every item gets what is left of it to receive (AllowPopAll).</summary>
    Private Sub btnPopQty_Click(sender As Object, e As EventArgs) Handles btnPopQty.Click
        For Each row As ListViewItem In lvItems.Items
            SetToBeReceived(row, Math.Max(0, ItemOf(row).QtyOrdered - ItemOf(row).QtyReceived))
        Next
    End Sub

    Private Sub cbCheckAll_CheckedChanged(sender As Object, e As EventArgs) Handles cbCheckAll.CheckedChanged
        For Each row As ListViewItem In lvItems.Items
            row.Checked = cbCheckAll.Checked
        Next
    End Sub

    ''' <summary>The selected product's information (ShowItemDetails), and whether its serial numbers can be added.</summary>
    Private Sub lvItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvItems.SelectedIndexChanged
        Dim row = SelectedRow()
        btnAddMultipleSerials.Enabled = row IsNot Nothing AndAlso NeedsSerials(ItemOf(row).ProductID)
        pnlDetails.Visible = row IsNot Nothing AndAlso AppSettingsRB.ShowItemDetails
        If Not pnlDetails.Visible Then Return
        Dim info = InformationOf(ItemOf(row).ProductID)
        lblItemDetails.Text = String.Join(vbCrLf, {ItemOf(row).ProductID, ItemOf(row).ProductName,
            "Weight: " & info.Weight & " (ship " & info.ShipWeight & ")", String.Format("H/L/W: {0}/{1}/{2}", info.Height, info.Length, info.Width),
            "Location notes: " & info.LocationNotes, "On hand: " & row.SubItems(chQOH.Index).Text})
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim row = SelectedRow()
        If row Is Nothing Then
            e.Cancel = True
            Return
        End If
        Dim serials = NeedsSerials(ItemOf(row).ProductID)
        For Each mi As ToolStripItem In {ToolStripMenuItem3, AddSerialNumberToolStripMenuItem, AddMultipleSerialNumbers, EditSerialNumbersToolStripMenuItem,
                                         ToolStripMenuItem2, ListSerialNumbersToolStripMenuItem, ToolStripMenuItem1, DeleteSerialsToolStripMenuItem}
            mi.Visible = serials
        Next
        CreatePicklistToolStripMenuItem.Visible = AppSettingsRB.AllowPrintPicklist
        EditProductInformationToolStripMenuItem.Visible = AppSettingsRB.PromptDetails
    End Sub

    ''' <summary>Whether another serial number fits the units to be received (or MoreSerials allows more).</summary>
    Private Function RoomForSerial(row As ListViewItem) As Boolean
        If AppSettingsRB.MoreSerials OrElse SerialsOf(ItemOf(row)).Count < ToBeReceived(row) Then Return True
        MessageBox.Show(String.Format("Each of the {0} units of {1} to be received has a serial number. Mark more units first.", ToBeReceived(row), ItemOf(row).ProductID),
                        Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

    Private Sub AddSerialNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddSerialNumberToolStripMenuItem.Click
        Dim row = SelectedRow()
        If row IsNot Nothing AndAlso RoomForSerial(row) Then AskSerial(row)
    End Sub

    ''' <summary>Asks serial numbers one after another until the units to be received have them all, or the user cancels.</summary>
    Private Sub AddMultipleSerialNumbers_Click(sender As Object, e As EventArgs) Handles AddMultipleSerialNumbers.Click, btnAddMultipleSerials.Click
        Dim row = SelectedRow()
        If row Is Nothing OrElse Not RoomForSerial(row) Then Return
        Do While AskSerial(row) AndAlso (AppSettingsRB.MoreSerials OrElse SerialsOf(ItemOf(row)).Count < ToBeReceived(row))
        Loop
    End Sub

    ''' <summary>
    ''' Edits the product's saved and new serial numbers. Saved ones change on the service in the
    ''' dialog; deleted ones lower the quantity to be received where the options ask (ResetReceiveSerials).
    ''' </summary>
    Private Sub EditSerialNumbersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditSerialNumbersToolStripMenuItem.Click
        Dim row = SelectedRow()
        If row Is Nothing Then Return
        Dim item = ItemOf(row)
        Dim serials = SavedSerials(item).Concat(SerialsOf(item)).ToList()
        If serials.Count = 0 Then
            MessageBox.Show("Product " & item.ProductID & " has no serial numbers on this purchase order.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using dlg As New frmEditSerials(currentPurchase, item, serials)
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            pendingSerials(item.ID) = dlg.NewSerials.Where(Function(s) s.PurchaseReceiveID = 0).ToList()
            If AppSettingsRB.ResetReceiveSerials Then SetToBeReceived(row, Math.Max(0, ToBeReceived(row) - dlg.DeletedSerialsCount))
            If dlg.NewSerials.Concat(dlg.DeletedSerials).Any(Function(s) s.PurchaseReceiveID > 0) Then RefreshSavedSerials()
        End Using
        ShowSerials(row)
    End Sub

    Private Sub RefreshSavedSerials()
        Using service = WebHelper.GetPurchaseOrderService()
            currentPurchase.SerialsNew = service.GetPurchaseOrderInfo(currentPurchase.Purchase.ID, Math.Max(frmMainGrid.GetCurrentWarehouseID(), 0)).SerialsNew
        End Using
    End Sub

    ''' <summary>Lists the product's serial numbers: those received, from the service, and those not saved yet.</summary>
    Private Sub ListSerialNumbersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListSerialNumbersToolStripMenuItem.Click
        Dim row = SelectedRow()
        If row Is Nothing Then Return
        Dim item = ItemOf(row)
        Dim lines As New List(Of String)
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                For Each receiveID In If(currentPurchase.Receives, {}).Where(Function(r) r.PurchaseItemID = item.ID).Select(Function(r) r.Id).Distinct()
                    lines.AddRange(service.PurchaseItem_SerialNumbersNew_Get(receiveID, item.ProductID).Select(Function(s) s.SerialNumber & " (received)"))
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not list the serial numbers: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try
        lines.AddRange(SerialsOf(item).Select(Function(s) s.SerialNumber & " (not saved)"))
        MessageBox.Show(If(lines.Count = 0, "No serial numbers.", String.Join(vbCrLf, lines)), "Serial numbers of " & item.ProductID, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>Deletes the product's serial numbers on this purchase order, saved and new.</summary>
    Private Sub DeleteSerialsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSerialsToolStripMenuItem.Click
        Dim row = SelectedRow()
        If row Is Nothing Then Return
        Dim item = ItemOf(row)
        Dim saved = SavedSerials(item)
        Dim count = saved.Count + SerialsOf(item).Count
        If count = 0 OrElse MessageBox.Show(String.Format("Delete the {0} serial numbers of {1}?", count, item.ProductID), Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        Try
            If saved.Count > 0 Then
                Using service = WebHelper.GetPurchaseOrderService()
                    service.PurchaseItem_SerialNumbersNew_DeleteMultiple(saved.ToArray())
                End Using
                RefreshSavedSerials()
            End If
        Catch ex As Exception
            MessageBox.Show("Could not delete the serial numbers: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End Try
        If AppSettingsRB.ResetReceiveSerials Then SetToBeReceived(row, Math.Max(0, ToBeReceived(row) - SerialsOf(item).Count))
        SerialsOf(item).Clear()
        ShowSerials(row)
    End Sub
End Class
