''' <summary>
''' Edit receivings of a purchase order: its receive records, whose quantity can be changed (Save)
''' or which can be deleted. The dialog ends with OK when the service took a change.
''' </summary>
Public Class frmEditReceivings
    Private ReadOnly purchaseID As Integer
    ''' <summary>
    ''' Kept in the grid's row order: Save pairs grid row i with receivings(i), so the grid is
    ''' filled only from this array.
    ''' </summary>
    Private receivings As POServices.PurchaseItemReceive()
    ''' <summary>
    ''' Stays True across reloads once the service has taken any update or delete, so closing gives
    ''' OK even after a later failure.
    ''' </summary>
    Private changed As Boolean

    Public Sub New(purchaseID As Integer)
        InitializeComponent()
        Me.purchaseID = purchaseID
        Text = "Edit receivings of PO #" & purchaseID
        LoadReceivings()
    End Sub

    Private Sub LoadReceivings()
        dgvReceivings.Rows.Clear()
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                ' A Nothing answer becomes an empty array, so the grid shows no rows and Save
                ' sends nothing.
                receivings = If(service.PurchaseItemReceive_ListAllByPurchaseID(purchaseID), {})
            End Using
        Catch ex As Exception
            receivings = {}
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        For Each r In receivings
            dgvReceivings.Rows.Add(r.Id, r.ProductID, r.ReceivedOn, r.LocationBinName, r.QtyReceived)
        Next
    End Sub

    ''' <summary>Sends each receiving whose quantity was changed; a quantity must be a whole number, 0 or more.</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Commits a cell still being edited, so its typed quantity is the one read below.
        dgvReceivings.EndEdit()
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                For i = 0 To receivings.Length - 1
                    Dim qty As Integer
                    ' For example, "2.5" or "-1" stops the save at that row, while earlier rows
                    ' already sent stay saved.
                    If Not Integer.TryParse(CStr(dgvReceivings.Rows(i).Cells("QtyReceived").Value), qty) OrElse qty < 0 Then
                        MessageBox.Show(String.Format("The quantity of receive #{0} must be a whole number, 0 or more.", receivings(i).Id), Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                    ' Only changed quantities are sent: a row still at 3 with 3 received makes no
                    ' call.
                    If qty <> receivings(i).QtyReceived Then
                        ' The local record is changed before the call, so after a failure the
                        ' reload below brings back the service's values.
                        receivings(i).QtyReceived = qty
                        service.PurchaseItemReceive_Update(receivings(i))
                        changed = True
                    End If
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LoadReceivings()
            Return
        End Try
        ' Save closes the dialog even when nothing was changed, giving Cancel then.
        DialogResult = If(changed, DialogResult.OK, DialogResult.Cancel)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim rows = dgvReceivings.SelectedRows.Cast(Of DataGridViewRow)().ToList()
        If rows.Count = 0 Then Return
        If MessageBox.Show(String.Format("Delete {0} receiving(s)?", rows.Count), Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        Try
            Using service = WebHelper.GetPurchaseOrderService()
                For Each row In rows
                    ' Deleting stops at the first failing row, and earlier deletes stay done.
                    service.PurchaseItemReceive_Delete(CInt(row.Cells("Id").Value))
                    changed = True
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(ex), Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' Reloads after success or failure, so the grid shows only what the service still holds.
        LoadReceivings()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        DialogResult = If(changed, DialogResult.OK, DialogResult.Cancel)
    End Sub
End Class
