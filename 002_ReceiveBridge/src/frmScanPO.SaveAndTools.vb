Imports ReceiveBridge.POServices
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge.ExtensibilityCSharp

''' <summary>
''' Receiving a purchase order: saving the receive data, product codes and information, closing
''' the order, notes, picklists and labels.
''' </summary>
Partial Public Class frmScanPO

    ''' <summary>
    ''' Saves the quantities to be received, with their serial numbers, once the notes are
    ''' acknowledged (AckNotes), every serial number is entered, product information is complete
    ''' (PromptDetails), a credit memo has its defective-goods warehouse and each product its bin
    ''' (RequireProductSpecificBin). Then a receive session and the inventory job.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If currentPurchase Is Nothing Then Return
        ' Only rows with a positive quantity to be received are checked and saved. Every check
        ' below runs before any service call, and the first failing row stops the whole save.
        Dim rows = lvItems.Items.Cast(Of ListViewItem).Where(Function(r) ToBeReceived(r) > 0).ToList()
        If rows.Count = 0 Then
            MessageBox.Show("No item has a quantity to be received.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' The note panel stays visible until btnNote_Click hides it, so unacknowledged notes block
        ' saving.
        If pnlNote.Visible Then
            MessageBox.Show("Please acknowledge the purchase order and vendor notes before saving.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        For Each row In rows
            Dim item = ItemOf(row)
            Dim serials = SerialsOf(item).Count
            ' Too few serials blocks only products that need them. For example, 5 to receive with
            ' 3 entered shows "3 of 5 entered".
            If NeedsSerials(item.ProductID) AndAlso serials < ToBeReceived(row) Then
                MessageBox.Show(String.Format("Please enter the serial numbers of {0}: {1} of {2} entered.", item.ProductID, serials, ToBeReceived(row)), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' This check applies to every product: extra serials pass only with MoreSerials. For
            ' example, 2 units with 3 serials stops the save unless that option is on.
            If serials > ToBeReceived(row) AndAlso Not AppSettingsRB.MoreSerials Then
                MessageBox.Show(String.Format("{0} has {1} serial numbers for {2} units to be received.", item.ProductID, serials, ToBeReceived(row)), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' The editor opens only when PromptDetails is on and a required value is missing.
            ' Cancelling it returns without saving.
            If AppSettingsRB.PromptDetails AndAlso MissingInformation(item.ProductID) AndAlso Not EditProductInformation(row) Then Return
        Next
        Try
            Dim warehouseID = ReceiveWarehouseID()
            ' A credit memo asks for a defective-goods warehouse unless RestrictWHToCurrentReally
            ' is set. Cancelling, or choosing none, ends the save. Otherwise the chosen ID
            ' replaces the receive warehouse for every row.
            If currentPurchase.Purchase.POType = POTypeType.CreditMemo AndAlso Not AppSettingsRB.RestrictWHToCurrentReally Then
                Using dlg As New frmSelectDefectiveWarehouse(Warehouses())
                    If dlg.ShowDialog(Me) <> DialogResult.OK OrElse dlg.SelectedWH Is Nothing Then Return
                    warehouseID = dlg.SelectedWH.ID
                End Using
            End If
            ' Bins are asked for all rows before anything is saved, so cancelling on any row
            ' leaves nothing saved. "" means no specific bin.
            Dim bins As New Dictionary(Of ListViewItem, String)
            For Each row In rows
                bins(row) = If(AppSettingsRB.RequireProductSpecificBin, AskBin(row, warehouseID), "")
                If bins(row) Is Nothing Then Return
            Next
            SaveReceiving(rows, warehouseID, bins)
        Catch ex As Exception
            ' Failures from the warehouse lookups, the bin check and SaveReceiving all land here.
            ' Rows already sent before a failure stay sent.
            MessageBox.Show("Could not save the receive data: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The bin that receives the row's product, checked with the service; "" when skipped, Nothing
    ''' when the user cancels (an empty name cancels too, after frmRequestBinName says so).
    ''' </summary>
    Private Function AskBin(row As ListViewItem, warehouseID As Integer) As String
        ' The first entry of the row's location column is proposed. For example, "A1, B2" proposes
        ' "A1", and an empty column proposes "".
        Dim name As String = row.SubItems(chLOC.Index).Text.Split(","c)(0).Trim()
        ' The loop repeats until the bin exists, the user skips with No, or the user cancels. Each
        ' round opens a fresh dialog holding the last name typed.
        Do
            Using dlg As New frmRequestBinName()
                dlg.Text &= ": " & ItemOf(row).ProductID
                dlg.BinName = name
                Select Case dlg.ShowDialog(Me)
                    Case DialogResult.No
                        Return ""
                    Case DialogResult.OK
                        name = dlg.BinName.Trim()
                        Using service = WebHelper.GetPurchaseOrderService()
                            Dim bin = service.WarehouseBin_GetByName(name, warehouseID)
                            ' The bin name returned by the service is used, not the text typed.
                            If bin IsNot Nothing Then Return bin.BinName
                        End Using
                        MessageBox.Show("Bin " & name & " does not exist in " & WarehouseName(warehouseID) & ".", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Case Else
                        ' Cancel, or any result other than OK and No, returns Nothing, which makes
                        ' btnSave_Click stop.
                        Return Nothing
                End Select
            End Using
        Loop
    End Function

    Private Sub SaveReceiving(rows As List(Of ListViewItem), warehouseID As Integer, bins As Dictionary(Of ListViewItem, String))
        Dim id = currentPurchase.Purchase.ID
        ' The total units are computed before the loop clears the quantities, so the status
        ' message can report them.
        Dim units = rows.Sum(Function(r) ToBeReceived(r))
        ' Save stays disabled during the work. The Finally block re-enables it and hides the
        ' progress panel even when a call throws.
        btnSave.Enabled = False
        pnlProgress.Visible = True
        ProgressBar1.Maximum = rows.Count
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                For i As Integer = 0 To rows.Count - 1
                    Dim row = rows(i)
                    Dim item = ItemOf(row)
                    Dim qty = ToBeReceived(row)
                    lblProgress.Text = String.Format("Saving item {0} of {1}", i + 1, rows.Count)
                    ProgressBar1.Value = i + 1
                    ' The loop runs on the UI thread without yielding, so Refresh is needed to
                    ' repaint the progress.
                    pnlProgress.Refresh()
                    ' One request is sent per row, each carrying a single product. The first
                    ' receive returned supplies the Id that links the row's serial numbers.
                    Dim receives = service.PurchaseItemReceive_AddNew2(New PurchaseItemReceiveRequest With {.PurchaseID = id, .Products = {
                        New PurchaseItemReceiveRequestProduct With {.PurchaseID = id, .PurchaseItemID = item.ID, .QtyReceived = qty, .WarehouseID = warehouseID, .BinName = bins(row)}}})
                    ' The local item and row are updated as soon as the row is saved. If a later
                    ' row fails, earlier rows already show as received with their quantity
                    ' cleared.
                    item.QtyReceived += qty
                    row.SubItems(chReceived.Index).Text = item.QtyReceived.ToString()
                    SetToBeReceived(row, 0)
                    Dim serials = SerialsOf(item)
                    ' Each serial is stamped with the receive Id, warehouse and bin before all of
                    ' them are saved in one call.
                    If serials.Count > 0 Then
                        For Each serial In serials
                            serial.PurchaseReceiveID = receives(0).Id
                            serial.WarehouseID = warehouseID
                            serial.BinName = bins(row)
                        Next
                        service.PurchaseItem_SerialNumbersNew_SaveMultiple(serials.ToArray())
                    End If
                    ' The pending serials are dropped even for rows that had none.
                    pendingSerials.Remove(item.ID)
                Next
                ' One receive session is added per save, after all rows, carrying the vendor
                ' invoice number.
                service.ReceiveSession_AddNew(New PurchaseItemReceiveSession With {.PurchaseID = id, .ReceivedOn = DateTime.Now, .ReceiveInvoiceNumber = currentPurchase.Purchase.VendorInvoiceNumber})
                ' With InvCalcSKU, a job is queued for the distinct SKUs saved; otherwise for the
                ' whole order. For example, three rows of two SKUs queue two SKUs.
                If AppSettingsRB.InvCalcSKU Then
                    service.QueueJobForInventoryCalculationSKUs(rows.Select(Function(r) ItemOf(r).ProductID).Distinct().ToArray())
                Else
                    service.QueueJobForInventoryCalcuation(id)
                End If
            End Using
        Finally
            pnlProgress.Visible = False
            btnSave.Enabled = True
        End Try
        ' Reloading and refreshing happen only when every call succeeded, because an exception
        ' leaves through the Finally block to the caller.
        ReloadPurchase()
        lblStatus.Text = String.Format("Saved {0} units of {1} items.", units, rows.Count)
        MainGrid()?.RefreshList()
    End Sub

    ''' <summary>Gives the last unknown scanned code to the selected product, as an alias (SaveAsAliases) or a UPC.</summary>
    Private Sub btnAssignUPC_Click(sender As Object, e As EventArgs) Handles btnAssignUPC.Click
        Dim row = SelectedRow()
        ' Nothing happens without a pending unknown code.
        If String.IsNullOrEmpty(unknownCode) Then Return
        If row Is Nothing Then
            MessageBox.Show("Please select the product to give " & unknownCode & " to.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim sku = ItemOf(row).ProductID
        If MessageBox.Show(String.Format("Save {0} as {1} of {2}?", unknownCode, If(AppSettingsRB.SaveAsAliases, "an alias", "a UPC"), sku), Text,
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        Try
            ' One Using holds the wait cursor and both services, and all are disposed even on
            ' failure.
            Using cursor As New WaitCursor(Me), ws = WebHelper.GetWebService(), service = WebHelper.GetPurchaseOrderService()
                ws.AssignProductCode(sku, unknownCode, AppSettingsRB.SaveAsAliases)
                ' The order information is read again so the UPC and alias maps include the new
                ' code. A negative current warehouse ID is sent as 0; for example, -1 becomes 0.
                Dim fresh = service.GetPurchaseOrderInfo(currentPurchase.Purchase.ID, Math.Max(frmMainGrid.GetCurrentWarehouseID(), 0))
                currentPurchase.ProductUPCs = fresh.ProductUPCs
                currentPurchase.ProductAliases = fresh.ProductAliases
            End Using
            ' With no UPC map, ?. yields Nothing for the column.
            row.SubItems(chUPC.Index).Text = currentPurchase.ProductUPCs?.GetByKey(sku, True)
            lblStatus.Text = unknownCode & " now belongs to " & sku & "."
            ' The code is consumed, so the button stays hidden until a new unknown code is set.
            unknownCode = Nothing
            btnAssignUPC.Visible = False
        Catch ex As Exception
            MessageBox.Show("Could not save the code: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Closes the purchase order by hand: what is not received stays unreceived.</summary>
    Private Sub btnClosePO_Click(sender As Object, e As EventArgs) Handles btnClosePO.Click
        ' With no order loaded, OrElse skips the question entirely.
        If currentPurchase Is Nothing OrElse MessageBox.Show("Close purchase order # " & currentPurchase.Purchase.ID & "? What is not received yet will not be received on it.",
                                                             Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                ' The order is read fresh, and only the three close fields change before it is
                ' written back.
                Dim po = service.GetPurchaseOrder(currentPurchase.Purchase.ID)
                po.IsPOManuallyClosed = True
                po.POManuallyClosedOn = DateTime.Now
                po.Status = PurchaseStatus.Closed
                service.UpdatePurchaseOrder(po)
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not close the purchase order: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Returning here keeps the view from reloading after a failed close.
            Return
        End Try
        ReloadPurchase()
        MainGrid()?.RefreshList()
    End Sub

    Private Sub CopySKUToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopySKUToolStripMenuItem.Click
        Dim row = SelectedRow()
        If row IsNot Nothing Then Clipboard.SetText(ItemOf(row).ProductID)
    End Sub

    Private Sub btnNote_Click(sender As Object, e As EventArgs) Handles btnNote.Click
        notesAcknowledged = True
        ' Hiding the panel is what lets btnSave_Click proceed.
        pnlNote.Visible = False
    End Sub

    Private Sub btnAddNote_Click(sender As Object, e As EventArgs) Handles btnAddNote.Click
        If currentPurchase Is Nothing Then Return
        Dim values = PromptFields("Add note to PO # " & currentPurchase.Purchase.ID, {"Note:"}, {""})
        ' Cancel or a blank note adds nothing.
        If values Is Nothing OrElse values(0).Trim() = "" Then Return
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                service.PurchaseNote_Add(currentPurchase.Purchase.ID, values(0).Trim())
                ' A note added while the panel is hidden is treated as acknowledged. If the panel
                ' is showing, the existing notes still need acknowledging.
                If Not pnlNote.Visible Then notesAcknowledged = True
                ShowNotes(service)
            End Using
        Catch ex As Exception
            MessageBox.Show("Could not add the note: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>The product's weights, dimensions and location notes, as the purchase order gives them.</summary>
    Private Function InformationOf(sku As String) As POProductInformation
        ' Products are matched case-insensitively. A product with no entry gets a blank one
        ' appended to the array, so later lookups return the same object. EditProductInformation
        ' depends on that when it replaces entries by reference.
        Dim info = If(currentPurchase.ProductInformation, {}).FirstOrDefault(Function(i) String.Equals(i.ProductID, sku, StringComparison.OrdinalIgnoreCase))
        If info Is Nothing Then
            info = New POProductInformation With {.ProductID = sku}
            currentPurchase.ProductInformation = If(currentPurchase.ProductInformation, {}).Concat({info}).ToArray()
        End If
        Return info
    End Function

    Private Sub ShowInformation(row As ListViewItem)
        Dim info = InformationOf(ItemOf(row).ProductID)
        row.SubItems(chShipWeight.Index).Text = info.ShipWeight.ToString()
        row.SubItems(chProductWeight.Index).Text = info.Weight.ToString()
        ' Dimensions are shown as height/length/width, for example "2/10/5".
        row.SubItems(chDimensions.Index).Text = String.Format("{0}/{1}/{2}", info.Height, info.Length, info.Width)
        row.SubItems(chLocalNotes.Index).Text = info.LocationNotes
    End Sub

    ''' <summary>Whether the product lacks what the options require: a weight (Require_W), dimensions (Require_DIM), location notes (Require_LocNotes).</summary>
    Private Function MissingInformation(sku As String) As Boolean
        Dim info = InformationOf(sku)
        ' Each requirement counts only when its option is on, and zero or negative counts as
        ' missing. For example, with Require_DIM, a height of 4, length of 0 and width of 3 is
        ' missing.
        Return (AppSettingsRB.Require_W AndAlso info.Weight <= 0) OrElse
            (AppSettingsRB.Require_DIM AndAlso (info.Height <= 0 OrElse info.Length <= 0 OrElse info.Width <= 0)) OrElse
            (AppSettingsRB.Require_LocNotes AndAlso String.IsNullOrWhiteSpace(info.LocationNotes))
    End Function

    Private Sub EditProductInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditProductInformationToolStripMenuItem.Click
        Dim row = SelectedRow()
        ' The result is ignored here; only btnSave_Click acts on a cancel.
        If row IsNot Nothing Then EditProductInformation(row)
    End Sub

    ''' <summary>Asks the product's information until it has what the options require, and saves it; False when the user cancels.</summary>
    Private Function EditProductInformation(row As ListViewItem) As Boolean
        Dim sku = ItemOf(row).ProductID
        Dim info = InformationOf(sku)
        Dim values = {info.Weight.ToString(), info.ShipWeight.ToString(), info.Height.ToString(), info.Length.ToString(), info.Width.ToString(), info.LocationNotes}
        Do
            ' The last entries are passed back in, so a rejected entry reappears for correction.
            values = PromptFields("Product information of " & sku, {"Weight:", "Ship weight:", "Height:", "Length:", "Width:", "Location notes:"}, values)
            If values Is Nothing Then Return False
            ' Val reads only the leading number and ignores the rest, so "2.5 lb" gives 2.5 and
            ' "abc" gives 0.
            Dim edited As New POProductInformation With {.ProductID = sku, .Weight = CDec(Val(values(0))), .ShipWeight = CDec(Val(values(1))),
                .Height = CDec(Val(values(2))), .Length = CDec(Val(values(3))), .Width = CDec(Val(values(4))), .LocationNotes = values(5).Trim()}
            ' The entry is replaced by reference, which works because InformationOf returns the
            ' array's own element. The edit is kept locally before the check below, so cancelling
            ' on a later round leaves these values in the array, unsaved to the service.
            currentPurchase.ProductInformation = currentPurchase.ProductInformation.Select(Function(i) If(i Is info, edited, i)).ToArray()
            ' info now points at the edited copy, so the next round replaces that copy.
            info = edited
            If MissingInformation(sku) Then
                MessageBox.Show("Please enter what the options require of " & sku & ":" & If(AppSettingsRB.Require_W, " weight", "") &
                                If(AppSettingsRB.Require_DIM, " dimensions", "") & If(AppSettingsRB.Require_LocNotes, " location notes", "") & ".",
                                Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Continue Do
            End If
            Try
                Using ws = WebHelper.GetWebService()
                    ws.UpdateProductInformation(sku, info.Weight, info.ShipWeight, info.Height, info.Length, info.Width, info.LocationNotes)
                End Using
            Catch ex As Exception
                MessageBox.Show("Could not save the product information: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' On a save failure, False stops btnSave_Click; the local array keeps the edit.
                Return False
            End Try
            ' Every row with the same SKU is refreshed, compared case-insensitively.
            For Each r As ListViewItem In lvItems.Items
                If String.Equals(ItemOf(r).ProductID, sku, StringComparison.OrdinalIgnoreCase) Then ShowInformation(r)
            Next
            Return True
        Loop
    End Function

    ''' <summary>A small dialog of labelled text boxes; the texts entered, or Nothing when cancelled.</summary>
    Private Shared Function PromptFields(title As String, labels As String(), values As String()) As String()
        ' The height grows by 28 pixels per field, plus 40 for the buttons. For example, six
        ' fields give a client area of 360 by 208.
        Using dlg As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False,
                                    .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(360, 40 + 28 * labels.Length), .ShowInTaskbar = False}
            Dim boxes As New List(Of TextBox)
            For i As Integer = 0 To labels.Length - 1
                dlg.Controls.Add(New Label With {.Text = labels(i), .Location = New Point(10, 13 + 28 * i), .AutoSize = True})
                ' The label sits 3 pixels lower than its box to line up with the text. values
                ' needs at least as many entries as labels; a Nothing entry shows "".
                boxes.Add(New TextBox With {.Text = If(values(i), ""), .Location = New Point(110, 10 + 28 * i), .Width = 240})
            Next
            dlg.Controls.AddRange(boxes.ToArray())
            ' The buttons sit on the row below the last field.
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(194, 10 + 28 * labels.Length)}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(275, 10 + 28 * labels.Length)}
            dlg.Controls.AddRange({ok, cancel})
            ' Enter acts as OK and Esc as Cancel.
            dlg.AcceptButton = ok
            dlg.CancelButton = cancel
            If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
            ' The texts are read before Using disposes the dialog and its boxes.
            Return boxes.Select(Function(b) b.Text).ToArray()
        End Using
    End Function

    ''' <summary>The ticked rows, or else the selected ones.</summary>
    Private Function ChosenRows() As List(Of ListViewItem)
        Dim rows = lvItems.CheckedItems.Cast(Of ListViewItem).ToList()
        ' Ticked rows take precedence, and selected rows are used only when none are ticked.
        Return If(rows.Count > 0, rows, lvItems.SelectedItems.Cast(Of ListViewItem).ToList())
    End Function

    ''' <summary>A picklist of the orders waiting for the chosen products (AllowPrintPicklist); its ID shows beside Print.</summary>
    Private Sub CreatePicklistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreatePicklistToolStripMenuItem.Click
        ' Each SKU is sent once, even when several chosen rows share it.
        Dim skus = ChosenRows().Select(Function(r) ItemOf(r).ProductID).Distinct().ToArray()
        If skus.Length = 0 Then Return
        Try
            Using cursor As New WaitCursor(Me), ws = WebHelper.GetWebService()
                Dim id = ws.CreateBackorderPicklist(skus)
                ' An ID of 0 or less leaves the box blank and shows the no-invoices label. The
                ' panel is shown either way.
                tbPicklist.Text = If(id > 0, id.ToString(), "")
                lblNoInvoices.Visible = id <= 0
            End Using
            pnlPickList.Visible = True
        Catch ex As Exception
            MessageBox.Show("Could not create the picklist: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Prints the orders of the picklist whose ID is in the box.</summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim id As Integer
        ' A failed parse leaves id at 0, which skips the service call. orders is then Nothing, so
        ' the label shows and nothing prints.
        Integer.TryParse(tbPicklist.Text.Trim(), id)
        Try
            Dim orders As PicklistOrder()
            Using cursor As New WaitCursor(Me), ws = WebHelper.GetWebService()
                orders = If(id > 0, ws.GetPicklistOrders(id), Nothing)
            End Using
            lblNoInvoices.Visible = If(orders, {}).Length = 0
            If lblNoInvoices.Visible Then Return
            ' Each order becomes one line, for example "Order 12: 3 x ABC".
            Dim lines = orders.Select(Function(o) String.Format("Order {0}: {1} x {2}", o.OrderID, o.Qty, o.ProductID))
            Dim printed = LabelPrinter.PrintPicklist("Picklist " & id, String.Join(vbCrLf, lines))
            MainGrid()?.UpdatePrintedSuccessfully(printed)
            ' The panel covers Close PO Window: once its picklist is printed it goes.
            pnlPickList.Visible = Not printed
        Catch ex As Exception
            MessageBox.Show("Could not print the picklist: " & SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Labels of the ticked items (the button) or the chosen ones (the menu): as many as are to be received, or one (DefaultTo1).</summary>
    Private Sub btnPrintLabels_Click(sender As Object, e As EventArgs) Handles btnPrintLabels.Click, PrintLabelsToolStripMenuItem.Click
        ' The button uses only ticked rows. The menu falls back to selected rows.
        Dim rows = If(sender Is btnPrintLabels, lvItems.CheckedItems.Cast(Of ListViewItem).ToList(), ChosenRows())
        If rows.Count = 0 Then
            MessageBox.Show("Please tick the items to print labels for.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Each label takes the first location entry and the FBA SKU, which may be Nothing. Copies
        ' are 1 with DefaultTo1; otherwise the quantity to be received with a minimum of 1, so 0
        ' gives 1 and 4 gives 4.
        Dim labels = rows.Select(Function(r) New ProductLabel(ItemOf(r).ProductID, ItemOf(r).ProductName, r.SubItems(chLOC.Index).Text.Split(","c)(0).Trim(),
                                                              currentPurchase.FBASKUs?.GetByKey(ItemOf(r).ProductID, True),
                                                              If(AppSettingsRB.DefaultTo1, 1, Math.Max(1, ToBeReceived(r))))).ToList()
        Dim printed = LabelPrinter.PrintLabels(labels)
        MainGrid()?.UpdatePrintedSuccessfully(printed)
        ' The status reports the total number of copies, not the number of rows.
        If printed Then lblStatus.Text = String.Format("Printed {0} labels.", labels.Sum(Function(l) l.Copies))
    End Sub
End Class
