Imports ShipBridge.ExtensibilityCSharp

Public Class frmAbout
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Make .NET font objects use the system font (which can be changed via Control Panel) which it doesn't do for some reason
        Me.Font = System.Drawing.SystemFonts.MessageBoxFont
        lblVersion.Text = "Product Version: " & GetType(frmAbout).Assembly.GetName.Version.ToString
    End Sub
    Private Sub lblCopyright_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCopyright.LinkClicked
        Dim url As String = "https://www.fabrikam.example/"
        Try
            ' The wait cursor is restored on leaving Using, even when Process.Start throws.
            Using New ShipBridge.ExtensibilityCSharp.WaitCursor(Me)
                Process.Start(url)
            End Using
        Catch
            ' Any launch failure ends here instead of escaping the click handler.
            MessageBox.Show("The application could not launch '" & url & "'.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub lblPKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
