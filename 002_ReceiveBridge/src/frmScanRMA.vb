''' <summary>Receiving an RMA. The main grid closes the open one on log out.</summary>
Public Class frmScanRMA
    Inherits System.Windows.Forms.Form

    Friend Shared instance As frmScanRMA
    Friend forceClose As Boolean
End Class
