''' <summary>A ListView whose chosen cells can be edited in place: a click on one opens a text box over it.</summary>
Public Class ListViewEx
    Inherits ListView

    ''' <summary>
    ''' Cells are keyed as Point(column, row), so X is the index in SubItems and Y is the item's
    ''' Index; the keys do not shift when rows are inserted or removed.
    ''' </summary>
    Private ReadOnly editableCells As New HashSet(Of Point)
    ''' <summary>
    ''' One hidden text box, added to the list's own Controls, is moved over whichever cell is being
    ''' edited.
    ''' </summary>
    Private WithEvents editor As New TextBox With {.Visible = False, .BorderStyle = BorderStyle.FixedSingle}
    Private editedItem As ListViewItem
    Private editedColumn As Integer

    Public Sub New()
        FullRowSelect = True
        Controls.Add(editor)
    End Sub

    Public Sub AddEditableCell(row As Integer, col As Integer)
        editableCells.Add(New Point(col, row))
    End Sub

    ''' <summary>
    ''' A click at column 2 of item 5 opens the editor only if AddEditableCell(5, 2) was called; any
    ''' other click just does the base handling.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dim hit = HitTest(e.Location)
        If hit.Item Is Nothing OrElse hit.SubItem Is Nothing Then Return
        Dim col = hit.Item.SubItems.IndexOf(hit.SubItem)
        If Not editableCells.Contains(New Point(col, hit.Item.Index)) Then Return
        editedItem = hit.Item
        editedColumn = col
        Dim bounds = hit.SubItem.Bounds
        ' Sub-item 0 reports the bounds of the whole row, so the editor's width is cut back to the
        ' first column.
        If col = 0 AndAlso Columns.Count > 0 Then bounds.Width = Columns(0).Width
        editor.Bounds = bounds
        editor.Text = hit.SubItem.Text
        editor.Visible = True
        editor.Focus()
        editor.SelectAll()
    End Sub

    Private Sub EndEdit(commit As Boolean)
        If editedItem Is Nothing Then Return
        If commit Then editedItem.SubItems(editedColumn).Text = editor.Text
        ' editedItem is cleared before the editor is hidden: hiding it can raise Leave, and the
        ' EndEdit(True) that Leave calls then returns early instead of committing again, which
        ' would otherwise undo an Escape.
        editedItem = Nothing
        editor.Visible = False
    End Sub

    Private Sub editor_KeyDown(sender As Object, e As KeyEventArgs) Handles editor.KeyDown
        If e.KeyCode = Keys.Enter Then
            EndEdit(True)
            ' Suppressing the key press keeps the Enter or Escape from reaching the now-hidden
            ' text box.
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.Escape Then
            EndEdit(False)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub editor_Leave(sender As Object, e As EventArgs) Handles editor.Leave
        EndEdit(True)
    End Sub
End Class
