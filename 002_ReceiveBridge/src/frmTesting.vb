''' <summary>The USB scale test window of the options.</summary>
Public Class frmTesting
    Inherits System.Windows.Forms.Form
End Class
