Imports Telerik.WinControls.UI

''' <summary>
''' Customize Interface of the main grid: a tick for each column that may be hidden, ticked when it
''' shows. HiddenColumns holds the keys left unticked.
''' </summary>
Public Class frmCustomizeInterface
    Inherits System.Windows.Forms.Form

    Friend WithEvents clbColumns As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}

    Private ReadOnly keys As New List(Of String)

    Public Sub New(grid As RadGridView, hidden As List(Of String))
        Text = "Customize Interface"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(260, 380)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        buttons.Controls.AddRange({btnCancel, btnOK})
        Controls.Add(clbColumns)
        Controls.Add(buttons)
        AcceptButton = btnOK
        CancelButton = btnCancel

        For Each c As GridViewDataColumn In grid.Columns
            If Not c.AllowHide Then Continue For
            keys.Add(c.UniqueName)
            clbColumns.Items.Add(c.HeaderText.Trim(), Not hidden.Contains(c.UniqueName))
        Next
    End Sub

    Public ReadOnly Property HiddenColumns As List(Of String)
        Get
            Return keys.Where(Function(k, i) Not clbColumns.GetItemChecked(i)).ToList()
        End Get
    End Property
End Class
