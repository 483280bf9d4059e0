''' <summary>
''' Asks for a bin name, kept in txtBinName and read or written through BinName. OK with empty or
''' whitespace-only text shows a message and sets the result to Cancel instead of OK. Skip sets the
''' result to No.
''' </summary>
Public Class frmRequestBinName

    Public Property BinName As String
        Get
            Return txtBinName.Text
        End Get
        Set(ByVal value As String)
            txtBinName.Text = value
        End Set
    End Property

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If String.IsNullOrWhiteSpace(BinName) Then
            MessageBox.Show("Bin name cannot be empty")
            DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnSkip_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSkip.Click
        DialogResult = Windows.Forms.DialogResult.No
    End Sub
End Class
