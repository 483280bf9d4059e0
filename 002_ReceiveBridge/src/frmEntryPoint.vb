''' <summary>
''' The program's entry window: the login. A login the service accepts opens the main grid behind
''' the splash; when the main grid closes after Log out the login shows again, otherwise the
''' program ends.
''' </summary>
Public Class frmEntryPoint

    Public Sub New()
        RegistryManager.ProductName = "Receivebridge"
        RegistryManager.Source = SettingsSource.Registry
        RegistryManager.LoadSettings()

        InitializeComponent()

        Me.Icon = My.Resources.core
        Me.Font = SystemFonts.MessageBoxFont
        tbTeamName.Text = AppSettings.TeamName
        tbUsername.Text = AppSettings.Username
        tbPassword.Text = AppSettings.Password
    End Sub

    ''' <summary>Without Options › "Require login at startup", a saved login starts the program at once.</summary>
    Private Sub frmEntryPoint_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not AppSettings.RequireLogin AndAlso tbUsername.Text.Length > 0 AndAlso tbPassword.Text.Length > 0 Then btnLogin.PerformClick()
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        If String.IsNullOrWhiteSpace(tbUsername.Text) OrElse String.IsNullOrEmpty(tbPassword.Text) Then
            MessageBox.Show("Please enter your username and password.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        AppSettings.TeamName = tbTeamName.Text.Trim()
        AppSettings.Username = tbUsername.Text.Trim()
        AppSettings.Password = tbPassword.Text
        WebHelper.Clear()

        Using New ShipBridge.ExtensibilityCSharp.WaitCursor(Me)
            If Not WebHelper.CheckAccountStatus() Then Return
        End Using

        Dim splash As New frmSplashScreen()
        splash.ShowForm()
        frmSplashScreen.SetStatus(Nothing)
        Dim grid As frmMainGrid
        Try
            grid = New frmMainGrid(Me, True)
        Finally
            splash.CloseForm()
        End Try

        AddHandler grid.FormClosed, AddressOf MainGrid_FormClosed
        Hide()
        grid.Show()
    End Sub

    Private Sub MainGrid_FormClosed(sender As Object, e As FormClosedEventArgs)
        If frmMainGrid.isLogOutOnly Then
            tbPassword.Text = AppSettings.Password
            Show()
            tbPassword.Focus()
        Else
            Close()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub
End Class
