Imports System.Reflection

''' <summary>
''' Answers the modal boxes the program opens while a test runs (Mono's WinForms): a message box is
''' recorded by its text and answered OK or Yes, an input box gets Input typed into it, and any
''' other window is handed to OnWindow.
''' </summary>
Public Class ModalAnswers
    Implements IDisposable

    Private WithEvents timer As New Timer With {.Interval = 50}
    Private ReadOnly answered As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public Property Input As String = ""
    Public Property Reply As DialogResult = DialogResult.Yes
    Public Property OnWindow As Action(Of Form)

    Public Sub New()
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
            answered.Add(box)
            If box.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(box, "msgbox_text")))
                Dim buttons = CType(Field(box, "msgbox_buttons"), MessageBoxButtons)
                box.DialogResult = If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, Reply, DialogResult.OK)
            ElseIf box.GetType() Is GetType(Form) Then
                box.Controls.OfType(Of TextBox)().Single().Text = Input
                box.DialogResult = DialogResult.OK
            Else
                OnWindow?.Invoke(box)
            End If
        Next
    End Sub

    Private Shared Function Field(box As Form, name As String) As Object
        Return box.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
