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
    Private printers As SpoolPrinters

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
        printers?.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>The receiving window, showing the purchase order found by the number or vendor invoice number.</summary>
    Protected Function OpenPO(number As String) As frmScanPO
        Dim frm As New frmScanPO()
        windows.Add(frm)
        frm.Show()
        If number IsNot Nothing Then
            frm.tbPO.Text = number
            frm.btnFind.PerformClick()
        End If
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
    Protected Function SpoolPrinter() As String
        printers = New SpoolPrinters("Zebra")
        AppSettingsRB.PrinterLabels = "Zebra"
        Return printers.Folder("Zebra")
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
End Class
