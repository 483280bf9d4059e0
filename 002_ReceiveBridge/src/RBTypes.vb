''' <summary>What the main grid lists: open purchase orders, received purchase orders or RMAs.</summary>
Public Enum RBMode
    PO
    POReceived
    RMA
End Enum

''' <summary>The grids of the main window.</summary>
Public Enum GridType
    PO
    POReceived
    RMA
End Enum

Public Class CurrentStateRB
    Public Shared Mode As RBMode = RBMode.PO
End Class

Public Delegate Sub RMA_GetOrderIDsCompletedDelegate(sender As Object, e As POServices.RMA_GetOrderIDsCompletedEventArgs)
Public Delegate Sub RMA_GetIDsCompletedDelegate(sender As Object, e As POServices.RMA_GetIDsCompletedEventArgs)
Public Delegate Sub FindPurchaseOrdersCompletedDelegate(sender As Object, e As POServices.FindPurchaseOrdersCompletedEventArgs)
Public Delegate Sub LogOutDelegate(isExiting As Boolean, clearPassword As Boolean)

''' <summary>An item of the filter lists: an ID and the text shown.</summary>
Partial Public Class ComboBoxItem
    Public ID As Integer
    Public Text As String

    Public Sub New(id As Integer, text As String)
        Me.ID = id
        Me.Text = text
    End Sub
End Class
