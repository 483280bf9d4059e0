Imports System.IO
Imports System.Reflection
Imports ReceiveBridge
Imports ShipBridge

''' <summary>
''' A receiving test: the SOAP stand-in with the program pointed at it, the receiving windows it
''' opens (closed afterwards) and the program's settings put back.
''' </summary>
Public MustInherit Class ReceivingScope
    Inherits RegistryScope

    Protected service As StandIn
    Private ReadOnly windows As New List(Of Form)
    ''' <summary>Closes a box that no answer of the test takes within seconds, so that the test fails rather than waits.</summary>
    Private ReadOnly guard As New Dialogs(5)

    Protected Sub New()
        service = New StandIn()
        service.UseForProgram()
        AppSettings.LocationID = 0
        frmMainGrid.CurrentWarehouses.Clear()
        AppSettingsRB.AutoHitEnter = True
    End Sub

    Public Overrides Sub Dispose()
        For Each w In windows
            If TypeOf w Is frmScanPO Then CType(w, frmScanPO).forceClose = True
            If TypeOf w Is frmScanRMA Then CType(w, frmScanRMA).forceClose = True
            w.Dispose()
        Next
        service.Dispose()
        Environment.SetEnvironmentVariable("RB_PRINTER_SPOOL", Nothing)
        guard.Dispose()
        MyBase.Dispose()
        Assert.Empty(guard.Texts)
    End Sub

    ''' <summary>The receiving window, showing the purchase order found by the number or vendor invoice number.</summary>
    Protected Function OpenPO(number As String) As frmScanPO
        Dim frm As New frmScanPO()
        windows.Add(frm)
        frm.Show()
        If number IsNot Nothing Then frm.FindPurchaseOrder(number)
        Return frm
    End Function

    Protected Function OpenRMA() As frmScanRMA
        Dim frm As New frmScanRMA()
        windows.Add(frm)
        frm.Show()
        Return frm
    End Function

    Protected Shared Function Row(frm As frmScanPO, sku As String) As ListViewItem
        Return frm.lvItems.Items.Cast(Of ListViewItem).First(Function(r) r.Text = sku)
    End Function

    Protected Shared Function ToBe(frm As frmScanPO, sku As String) As Integer
        Return frm.ToBeReceived(Row(frm, sku))
    End Function

    Protected Shared Function Cell(frm As frmScanPO, sku As String, column As ColumnHeader) As String
        Return Row(frm, sku).SubItems(column.Index).Text
    End Function

    Protected Shared Sub Scan(frm As frmScanPO, code As String)
        frm.tbSKU.Text = code
        frm.btnMark.PerformClick()
    End Sub

    ''' <summary>A label printer of the printer stand-in (a folder), chosen in the options; its folder.</summary>
    Protected Shared Function SpoolPrinter() As String
        Dim spool = Path.Combine(Path.GetTempPath(), "rb-spool-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(spool, "Zebra"))
        Environment.SetEnvironmentVariable("RB_PRINTER_SPOOL", spool)
        AppSettingsRB.PrinterLabels = "Zebra"
        Return Path.Combine(spool, "Zebra")
    End Function

    ''' <summary>The purchase order as the stand-in keeps it.</summary>
    Protected Shared Function Stored(id As Integer) As POServices.PurchaseOrderInfo
        Using ps = WebHelper.GetPurchaseOrderService()
            Return ps.GetPurchaseOrderInfo(id, 0)
        End Using
    End Function

    Protected Shared Function Received(id As Integer, sku As String) As Integer
        Return Stored(id).Items.Where(Function(i) i.ProductID = sku).Sum(Function(i) i.QtyReceived)
    End Function

    ''' <summary>Pumps the windows' messages until done says so, for up to the given seconds.</summary>
    Protected Shared Function PumpUntil(done As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        Dim giveUp = DateTime.Now.AddSeconds(seconds)
        While Not done() AndAlso DateTime.Now < giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function
End Class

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

    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    Private Shared Function Buttons(f As Form) As IEnumerable(Of Button)
        Return Controls(f).OfType(Of Button)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
