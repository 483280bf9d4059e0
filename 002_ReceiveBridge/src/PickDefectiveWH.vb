' Shows the supplied warehouses in a combo box, each wrapped in a ComboBoxItem so the list
' displays the warehouse name, and preselects the first one when there is any. OK copies the
' chosen warehouse into SelectedWH and closes with an OK result. Cancel closes with a Cancel
' result and leaves SelectedWH as Nothing.
Imports ReceiveBridge.POServices

Public Class frmSelectDefectiveWarehouse

    Public SelectedWH As Warehouse = Nothing

    Public Sub New(ByVal whs As List(Of Warehouse))
        ' This call is required by the designer.
        InitializeComponent()
        '
        ' Add any initialization after the InitializeComponent() call.
        For Each w As Warehouse In whs
            Dim cbi As New ComboBoxItem(w)
            cmbWH.Items.Add(cbi)
        Next
        If cmbWH.Items.Count > 0 Then cmbWH.SelectedIndex = 0
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' With no selection (for example, an empty warehouse list), OK does nothing and the dialog
        ' stays open.
        If cmbWH.SelectedItem Is Nothing Then Return
        SelectedWH = DirectCast(cmbWH.SelectedItem, ComboBoxItem).WH

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
Partial Public Class ComboBoxItem

    Public WH As Warehouse
    Public Sub New(ByVal w As Warehouse)
        WH = w
    End Sub

    Public Overrides Function ToString() As String
        ' Falls back to Text when the item wraps no warehouse.
        Return If(WH IsNot Nothing, WH.Name, Text)
    End Function
End Class
