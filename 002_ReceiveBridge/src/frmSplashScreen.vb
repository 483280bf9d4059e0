' A splash form whose status text and closing can be driven from any thread. The constructor
' stores the single shared instance, SetStatus and CloseForm marshal onto its UI thread with
' Invoke, and ShowForm starts two timers. timerKickIn makes the form visible once and disables
' itself, after which timer keeps showing it until _closed is set.
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge.Extensibility.ReceiveBridge
Imports Skustack.Scale.Core
Imports Skustack.Scale.Rest
Imports Skustack.Scale.Processors
Imports EvnoLia.Results
Imports System.Threading
Imports System.Windows.Forms
Imports ShipBridge.Extensibility
Imports ShipBridge.Extensibility.Rest
Imports ShipBridge.Common
Imports Skustack.Scale.Enums

Friend Class frmSplashScreen

    Delegate Sub SetStatusDelegate(ByVal status As String)
    Delegate Sub CloseFormDelegate()
    ''' <summary>
    ''' This holds the most recently constructed form; SetStatus does nothing while it is Nothing.
    ''' </summary>
    Private Shared instance As frmSplashScreen

    Sub New()
        instance = Me
        InitializeComponent()

        Me.Font = System.Drawing.SystemFonts.MessageBoxFont

        Me.Icon = My.Resources.core
        AutoScaleMode = Windows.Forms.AutoScaleMode.None

    End Sub

    Public Sub ShowForm()
        timer.Enabled = True
        timer.Start()

        timerKickIn.Enabled = True
        timerKickIn.Start()
        Return
    End Sub

    Private _closed As Boolean = False
    Public Sub CloseForm()
        ' It is set before marshalling, so timer ticks on the UI thread stop reshowing the form.
        _closed = True
        If InvokeRequired Then
            Invoke(New CloseFormDelegate(AddressOf CloseForm))
        Else
            Try
                Me.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' An empty status falls back to the default text, and DoEvents repaints the label even while
    ''' the UI thread is busy; exceptions are swallowed.
    ''' </summary>
    Shared Sub SetStatus(ByVal status As String)
        Try
            If instance IsNot Nothing Then
                If instance.InvokeRequired Then
                    instance.Invoke(New SetStatusDelegate(AddressOf SetStatus), status)
                Else
                    If String.IsNullOrEmpty(status) Then status = "Loading Shipbridge. Please wait..."
                    instance.lblLoading.Text = status
                    Application.DoEvents()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        ' The repeating timer shows the form only after the kick-in timer has disabled itself.
        If Not timerKickIn.Enabled Then
            If Not _closed Then
                Me.Show()
            End If
        End If
    End Sub

    Private Sub timerKickIn_Tick(sender As Object, e As EventArgs) Handles timerKickIn.Tick
        If Not _closed Then
            Me.Visible = True
        End If

        timerKickIn.Enabled = False
        timerKickIn.Stop()
    End Sub

End Class
