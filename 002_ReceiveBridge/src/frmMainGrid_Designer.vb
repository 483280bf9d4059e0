Partial Class frmMainGrid
    Inherits System.Windows.Forms.Form

End Class
