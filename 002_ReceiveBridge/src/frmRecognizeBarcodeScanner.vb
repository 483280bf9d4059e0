''' <summary>
''' Checks whether a barcode scanner ends each scan with Enter. Every text change restarts Timer1.
''' If the text ends in CR or LF, the check finishes at once with Enter found. Otherwise the check
''' finishes only when a tick fires after input has paused, with no Enter found. ReturnType shows
''' the result, sets AutoHit to the negation of foundEnter and closes the dialog with OK.
''' </summary>
Public Class frmRecognizeBarcodeScanner

    Public AutoHit As Boolean = False

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Timer1.Stop()
        Timer1.Enabled = False
        If TextBox1.Text.EndsWith(vbCr) OrElse TextBox1.Text.EndsWith(vbLf) Then
            ReturnType(True)
        Else
            If String.IsNullOrEmpty(TextBox1.Text) Then Exit Sub
            Timer1.Start()
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer1.Stop()
        ReturnType(False)

    End Sub
    Private Sub ReturnType(ByVal foundEnter As Boolean)
        AutoHit = Not foundEnter
        If foundEnter Then
            MessageBox.Show("Scanner appears to automatically send a Return character (Enter).", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Scanner does *not* appear to automatically send a Return character (Enter).", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
