''' <summary>
''' Dialog that lists one purchase item's received serial numbers so the user can edit them in place
''' or remove them, and returns the result through its public lists. Each row's Tag holds the serial
''' record it was built from, and OK copies the edited text back into that record. OK then rejects
''' blank entries and, when AppSettingsRB.POSerialValidate is on, repeated entries and changed
''' numbers the purchase order service reports as already used, except on credit memos. Stored
''' records whose number changed or was removed are sent to the service before the dialog closes
''' with OK; the caller then reads NewSerials, DeletedSerials and DeletedSerialsCount.
''' </summary>
Public Class frmEditSerials
    Public NewSerials As New List(Of ReceiveBridge.POServices.PurchaseItemReceiveSerial)
    Public DeletedSerials As New List(Of ReceiveBridge.POServices.PurchaseItemReceiveSerial)
    Public Item As ReceiveBridge.POServices.PurchaseItem
    Public currentPurchase As ReceiveBridge.POServices.PurchaseOrderInfo
    Public DeletedSerialsCount As Integer = 0

    Public Sub New(purchase As ReceiveBridge.POServices.PurchaseOrderInfo, pi As ReceiveBridge.POServices.PurchaseItem, serials As List(Of ReceiveBridge.POServices.PurchaseItemReceiveSerial))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        currentPurchase = purchase
        Me.ListView1.ContextMenuStrip = ContextMenuStrip1
        ' The designer caption is used as a format string, so its placeholder is filled with the
        ' product ID.
        Me.Text = String.Format(Me.Text, pi.ProductID)

        Item = pi

        For Each serial In serials
            Dim newItem As New ListViewItem()
            newItem.SubItems(0).Text = serial.SerialNumber
            newItem.Tag = serial
            Me.ListView1.Items.Add(newItem)
            ' Uses the index that Add just assigned to the row, so this call must follow Add.
            Me.ListView1.AddEditableCell(newItem.Index, 0)
        Next

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click

        ' Cleared so that a second OK click after a failed check does not add the same records
        ' again.
        NewSerials.Clear()

        For Each LVI As ListViewItem In ListView1.Items
            If String.IsNullOrEmpty(LVI.Text) Then
                ' The box number is 1-based for the user: the row at index 0 is reported as box 1.
                MessageBox.Show("Please enter a serial number in box " & LVI.Index + 1, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        Dim deletedSerialsToDB As New List(Of ReceiveBridge.POServices.PurchaseItemReceiveSerial)
        Dim symbologyChangedSerialList As New List(Of String)
        Dim searchList As New List(Of String)

        For Each LVI As ListViewItem In ListView1.Items
            Dim SerialTag = DirectCast(LVI.Tag, POServices.PurchaseItemReceiveSerial)
            Dim symbologyChanged As Boolean = False
            ' Example: a stored row with PurchaseReceiveID 7 whose number was changed from A1 to
            ' B2 takes this branch. A1 is recorded for deletion, B2 goes to the service update
            ' list and the lookup list. An unsaved row with ID 0 only joins the lookup list.
            If SerialTag.SerialNumber <> LVI.Text Then
                If Not DeletedSerials.Contains(SerialTag) AndAlso SerialTag.PurchaseReceiveID > 0 Then
                    ' Added before SerialNumber is overwritten below, so this entry is taken while
                    ' the record still has its old number.
                    DeletedSerials.Add(ShipBridge.ShipperHelper.Clone(SerialTag))
                End If
                symbologyChanged = True
            End If

            SerialTag.SerialNumber = LVI.Text
            NewSerials.Add(SerialTag)

            'Temp search for duplicate within the same PO :
            If AppSettingsRB.POSerialValidate Then
                ' searchList only holds rows already seen, so the second occurrence of a number is
                ' the one reported.
                If searchList.Contains(SerialTag.SerialNumber) Then
                    MessageBox.Show(SerialTag.SerialNumber & " appears more than once in this list!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If symbologyChanged Then
                If SerialTag.PurchaseReceiveID > 0 Then
                    deletedSerialsToDB.Add(SerialTag)
                End If
                symbologyChangedSerialList.Add(SerialTag.SerialNumber)
            End If
            searchList.Add(SerialTag.SerialNumber)
        Next

        Try
            If symbologyChangedSerialList.Count > 0 Then
                If AppSettingsRB.POSerialValidate Then
                    ' Credit memos skip the service lookup; the check runs only for other purchase
                    ' types or when no purchase was passed in.
                    If currentPurchase IsNot Nothing AndAlso currentPurchase.Purchase.POType = ReceiveBridge.POServices.POTypeType.CreditMemo Then
                    Else
                        Dim service = WebHelper.GetPurchaseOrderService()
                        Dim serialsToValidate As List(Of String)
                        serialsToValidate = New List(Of String)
                        For Each serial In symbologyChangedSerialList
                            serialsToValidate.Add(serial)
                        Next
                        ' Only the changed numbers are looked up. Every entry in the response is
                        ' reported as a conflict, and any conflict keeps the dialog open.
                        Dim response As POServices.LookedUpSerialNumber() = service.PurchaseItem_SerialNumbersNew_LookUp(Item.ProductID, serialsToValidate.ToArray())
                        Dim serialValidationErrors As New List(Of String)
                        For Each serial In response
                            serialValidationErrors.Add("The serial number " & serial.SerialNumber & " is already used in PO # " & serial.PurchaseID & "!")
                        Next
                        If serialValidationErrors.Count > 0 Then
                            MessageBox.Show(String.Join(vbCrLf, serialValidationErrors.ToArray()), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If


                End If
            End If
        Catch ex As Exception
            ' A failed lookup also keeps the dialog open, so nothing is sent to the service
            ' without the check.
            MessageBox.Show("Could not perform serial check: " & ShipBridge.SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Update the symbology changed serials, otherwise will receive duplicate error
        If DeletedSerials.Count > 0 OrElse deletedSerialsToDB.Count > 0 Then
            Try
                WebHelper.GetPurchaseOrderService.PurchaseItem_SerialNumbersNew_UpdateMultiple(DeletedSerials.ToArray(), deletedSerialsToDB.ToArray())
            Catch ex As Exception
                MessageBox.Show("Could not update/delete serials: " & ShipBridge.SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        End If
        ' Reached only after every check and the service update have passed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 1 Then
            MessageBox.Show("Please select one serial number.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim serial As POServices.PurchaseItemReceiveSerial = ListView1.SelectedItems(0).Tag
        ' Rows whose PurchaseReceiveID is 0 or less exist only in this list, so removing them
        ' needs no service call.
        If serial.PurchaseReceiveID > 0 Then
            'It's a real serial in the database
            DeletedSerials.Add(serial)
        End If

        ListView1.Items.Remove(ListView1.SelectedItems(0))
        ' Counts every removal, including unsaved rows that were never added to DeletedSerials.
        DeletedSerialsCount += 1

    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 1 Then
            MessageBox.Show("Please select one serial number.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' BeginEdit only starts an inline edit when LabelEdit is enabled, so it is turned on
        ' first.
        ListView1.LabelEdit = True
        ListView1.SelectedItems(0).BeginEdit()
    End Sub

    Private Sub OnClickEdit(sender As Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
