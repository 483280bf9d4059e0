Partial Class frmMainGrid
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cbCheckAllShipped As CheckBox
    Friend WithEvents cbCheckAllReceived As CheckBox
    Friend WithEvents cbCheckAll As CheckBox

    Public Shared isLogOutOnly As Boolean = False
    Private Shared POReceivedDaysBack As Integer = 7
    Friend Shared IsIdle As Boolean = False
    Friend Shared IdleSince As DateTime = DateTime.Now
    Friend Shared ValidatedOK As New List(Of Integer)()
    Friend Shared ValidateFailed As New List(Of Integer)()
    Friend Shared ValidateSkip As New List(Of Integer)()
    Public Shared CurrentWarehouses As New Dictionary(Of Integer, POServices.Warehouse)()
    Public Shared RestrictWH As Boolean = True
    Private Shared isFirstTimeRMA As Boolean = True
    Private Shared isFirstTimePOReceived As Boolean = False
    Private Shared isFirstTimePO As Boolean = False
    Public Shared PrintedSuccessfully As Integer = 0
    Private Shared eventsAdded As New List(Of Object)()
    Public Shared VendorCache As New Dictionary(Of String, Dictionary(Of Integer, String))()
End Class
