Imports Telerik.WinControls.UI

''' <summary>
''' Customize Interface of the main grid: a tick for each column that may be hidden, ticked when it
''' shows. HiddenColumns holds the keys left unticked.
''' </summary>
Public Class frmCustomizeInterface
    Private ReadOnly keys As New List(Of String)

    Public Sub New(grid As RadGridView, hidden As List(Of String))
        InitializeComponent()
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
