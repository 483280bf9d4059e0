Option Strict Off
Option Explicit On

Imports System

' The members of the service's schema types that receiving reads and MissingDeclarations.vb leaves out.

Namespace POServices

    ''' <summary>What receiving shows and asks of a product: weights, dimensions (H/L/W), location notes and stock.</summary>
    Partial Public Class POProductInformation
        Public Property ProductID As String
        Public Property ProductName As String
        Public Property Weight As Decimal
        Public Property ShipWeight As Decimal
        Public Property Height As Decimal
        Public Property Length As Decimal
        Public Property Width As Decimal
        Public Property LocationNotes As String
        Public Property QtyOnHand As Integer
    End Class

    Partial Public Class PurchaseItem
        Public Property Notes As String
    End Class
End Namespace
