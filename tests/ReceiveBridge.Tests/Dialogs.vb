Imports System.Reflection
Imports ReceiveBridge

''' <summary>
''' Answers the modal boxes that a job opens, in order: the box on top is handed to the next
''' answer, again when it comes back on top. Texts keeps each box's message (a message box's text,
''' else the window's title); a box with no answer left is closed and noted as unexpected.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private WithEvents timer As New Timer With {.Interval = 50}
    Private ReadOnly answers As Queue(Of Action(Of Form))
    Private answered As Form
    Private ReadOnly waitSeconds As Integer
    Private topSince As DateTime
    Private top As Form
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(ParamArray answers As Action(Of Form)())
        Me.answers = New Queue(Of Action(Of Form))(answers)
        timer.Start()
    End Sub

    ''' <summary>A guard with no answers: it closes a box only once it has been on top for the seconds given.</summary>
    Public Sub New(waitSeconds As Integer)
        Me.New()
        Me.waitSeconds = waitSeconds
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Dim current = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If current IsNot top Then topSince = DateTime.Now
        top = current
        If top Is Nothing OrElse top Is answered OrElse (DateTime.Now - topSince).TotalSeconds < waitSeconds Then Return
        answered = top
        Dim field = top.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Texts.Add(If(field IsNot Nothing, CStr(field.GetValue(top)), top.Text))
        If answers.Count > 0 Then
            Dim answer = answers.Dequeue(), box = top
            box.BeginInvoke(Sub() answer(box))
        Else
            Texts(Texts.Count - 1) = "unexpected: " & Texts.Last()
            top.Close()
        End If
    End Sub

    ''' <summary>Clicks the box's button of that text.</summary>
    Public Shared Function Click(text As String) As Action(Of Form)
        Return Sub(f) Buttons(f).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    ''' <summary>Types the texts into the box's text boxes, top down, and clicks OK.</summary>
    Public Shared Function Fill(ParamArray texts As String()) As Action(Of Form)
        Return Sub(f)
                   Dim boxes = Controls(f).OfType(Of TextBox).Where(Function(t) t.Visible AndAlso Not t.ReadOnly).OrderBy(Function(t) t.Top).ToList()
                   For i As Integer = 0 To texts.Length - 1
                       boxes(i).Text = texts(i)
                   Next
                   Click("OK")(f)
               End Sub
    End Function

    ''' <summary>Enters a serial number; the dialog takes it by itself once typing pauses (AutoHitEnter).</summary>
    Public Shared Function Serial(text As String) As Action(Of Form)
        Return Sub(f) CType(f, frmEnterSerialNumber).tbSerialNumber.Text = text
    End Function

    ''' <summary>The controls in the control, at every depth, each before its own.</summary>
    Public Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    Private Shared Function Buttons(f As Form) As IEnumerable(Of Button)
        Return Controls(f).OfType(Of Button)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

''' <summary>
''' Pumps the windows' messages (the boxes are answered on a timer) until the condition holds, or
''' fails, naming the open windows, once the seconds have passed.
''' </summary>
Public Module Pumping
    Public Sub WaitFor(condition As Func(Of Boolean), failure As String, Optional seconds As Integer = 60)
        Dim giveUp = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until condition() OrElse DateTime.Now > giveUp
        Assert.True(condition(), failure & " Open windows: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & ":" & f.Modal & ":" & f.Visible)))
    End Sub
End Module
