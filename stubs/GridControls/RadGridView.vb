' Stand-in for the WinForms grid control suite (RadGridView and its column, row and cell types), which no
' registry serves. A small working grid over the WinForms DataGridView, with only the members that
' ReceiveBridge calls.
Imports System.Collections
Imports System.ComponentModel

Namespace Telerik.WinControls

    Public Enum RadGridViewBeginEditMode
        BeginEditOnKeystrokeOrF2
        BeginEditProgrammatically
    End Enum

End Namespace

Namespace Telerik.WinControls.UI

    Public Enum RadSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Class GridViewCellEventArgs
        Inherits EventArgs

        Public Sub New(rowIndex As Integer, columnIndex As Integer)
            Me.RowIndex = rowIndex
            Me.ColumnIndex = columnIndex
        End Sub

        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
    End Class

    Public Delegate Sub GridViewCellEventHandler(sender As Object, e As GridViewCellEventArgs)

    ''' <summary>The grid: a DataGridView that fills the control, with the template, column and row API on top.</summary>
    Public Class RadGridView
        Inherits UserControl
        Implements ISupportInitialize

        Friend ReadOnly View As New DataGridView()

        Public Event CellClick As GridViewCellEventHandler
        Public Event CellEndEdit As GridViewCellEventHandler

        Public Sub New()
            MasterGridViewTemplate = New GridViewTemplate(Me)
            Rows = New GridViewRowCollection(Me)
            View.Dock = DockStyle.Fill
            View.AllowUserToAddRows = False
            View.AllowUserToDeleteRows = False
            View.RowHeadersVisible = False
            ' The main grid puts its check-all box at (18, 28): the header is tall enough to hold it above the first row.
            View.ColumnHeadersHeight = 48
            View.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            View.BackgroundColor = SystemColors.Window
            Controls.Add(View)
            AddHandler View.CellClick, Sub(s, e) RaiseEvent CellClick(Me, New GridViewCellEventArgs(e.RowIndex, e.ColumnIndex))
            AddHandler View.CellEndEdit, Sub(s, e) RaiseEvent CellEndEdit(Me, New GridViewCellEventArgs(e.RowIndex, e.ColumnIndex))
            AddHandler View.CellContentClick, AddressOf View_CellContentClick
            AddHandler View.CellMouseDown, AddressOf View_CellMouseDown
        End Sub

        ''' <summary>A right click makes the row under the mouse the current row, before the row menu opens.</summary>
        Private Sub View_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then CurrentRow = Rows(e.RowIndex)
        End Sub

        ''' <summary>The grid's menu opens over its rows too.</summary>
        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            View.ContextMenuStrip = ContextMenuStrip
        End Sub

        ''' <summary>The row of the current cell, or Nothing.</summary>
        Public Property CurrentRow As GridViewRowInfo
            Get
                Dim row = View.CurrentRow
                Return If(row Is Nothing OrElse row.IsNewRow, Nothing, New GridViewRowInfo(Me, row))
            End Get
            Set(value As GridViewRowInfo)
                View.CurrentCell = If(value Is Nothing, Nothing, value.Row.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible))
            End Set
        End Property

        ''' <summary>Controls placed on the grid (the check-all box) stay in front of it.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot View Then e.Control.BringToFront()
        End Sub

        ''' <summary>A tick box cell toggles on a click, and the change ends as an edit.</summary>
        Private Sub View_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim column = TryCast(View.Columns(e.ColumnIndex).Tag, GridViewCheckBoxColumn)
            If column Is Nothing OrElse column.ReadOnly Then Return
            Dim cell = View.Rows(e.RowIndex).Cells(e.ColumnIndex)
            cell.Value = Not (TypeOf cell.Value Is Boolean AndAlso CBool(cell.Value))
            RaiseEvent CellEndEdit(Me, New GridViewCellEventArgs(e.RowIndex, e.ColumnIndex))
        End Sub

        Public Property BeginEditMode As RadGridViewBeginEditMode
            Get
                Return If(View.EditMode = DataGridViewEditMode.EditProgrammatically, RadGridViewBeginEditMode.BeginEditProgrammatically, RadGridViewBeginEditMode.BeginEditOnKeystrokeOrF2)
            End Get
            Set(value As RadGridViewBeginEditMode)
                View.EditMode = If(value = RadGridViewBeginEditMode.BeginEditProgrammatically, DataGridViewEditMode.EditProgrammatically, DataGridViewEditMode.EditOnKeystrokeOrF2)
            End Set
        End Property

        ''' <summary>
        ''' Only stored here; Telerik's grid needs this set to True before it raises its custom
        ''' paint events, which this stub does not have.
        ''' </summary>
        Public Property EnableCustomDrawing As Boolean

        Public Property MultiSelect As Boolean
            Get
                Return View.MultiSelect
            End Get
            Set(value As Boolean)
                View.MultiSelect = value
            End Set
        End Property

        Public ReadOnly Property MasterGridViewTemplate As GridViewTemplate

        Public ReadOnly Property Columns As GridViewColumnCollection
            Get
                Return MasterGridViewTemplate.Columns
            End Get
        End Property

        Public ReadOnly Property Rows As GridViewRowCollection

        Public Overrides Sub Refresh()
            MyBase.Refresh()
            View.Refresh()
        End Sub

        ''' <summary>
        ''' Empty here; Telerik's grid holds back layout updates between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GridViewTemplate
        Implements ISupportInitialize

        Friend ReadOnly Owner As RadGridView

        Friend Sub New(owner As RadGridView)
            Me.Owner = owner
            Columns = New GridViewColumnCollection(Me)
        End Sub

        Public Property AllowAddNewRow As Boolean
            Get
                Return Owner.View.AllowUserToAddRows
            End Get
            Set(value As Boolean)
                Owner.View.AllowUserToAddRows = value
            End Set
        End Property

        ''' <summary>
        ''' Only stored here, and rows are never grouped; in Telerik's grid it lets the user group
        ''' rows by dragging a column header to the group panel.
        ''' </summary>
        Public Property EnableGrouping As Boolean

        Public Property ShowRowHeaderColumn As Boolean
            Get
                Return Owner.View.RowHeadersVisible
            End Get
            Set(value As Boolean)
                Owner.View.RowHeadersVisible = value
            End Set
        End Property

        Public ReadOnly Property Columns As GridViewColumnCollection

        ''' <summary>
        ''' The list is never shown here; in Telerik's grid, child templates add hierarchy rows
        ''' under each row.
        ''' </summary>
        Public ReadOnly Property ChildGridViewTemplates As New List(Of GridViewTemplate)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A column: its settings live on the DataGridView column it wraps.</summary>
    Public Class GridViewDataColumn
        Friend ReadOnly Column As DataGridViewColumn
        Friend Template As GridViewTemplate
        Private _sortOrder As RadSortOrder
        Private _textAlignment As ContentAlignment = ContentAlignment.MiddleLeft

        Public Sub New(uniqueName As String)
            Me.New(uniqueName, New DataGridViewTextBoxColumn())
        End Sub

        Protected Sub New(uniqueName As String, column As DataGridViewColumn)
            Me.Column = column
            column.Name = uniqueName
            column.Tag = Me
        End Sub

        Public ReadOnly Property UniqueName As String
            Get
                Return Column.Name
            End Get
        End Property

        Public Property HeaderText As String
            Get
                Return Column.HeaderText
            End Get
            Set(value As String)
                Column.HeaderText = value
            End Set
        End Property

        ''' <summary>The type of the values, which picks how they sort.</summary>
        Public Property DataType As Type
            Get
                Return Column.ValueType
            End Get
            Set(value As Type)
                Column.ValueType = value
            End Set
        End Property

        Public Property FormatString As String
            Get
                Return Column.DefaultCellStyle.Format
            End Get
            Set(value As String)
                Column.DefaultCellStyle.Format = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return Column.Width
            End Get
            Set(value As Integer)
                Column.Width = value
            End Set
        End Property

        Public Property IsVisible As Boolean
            Get
                Return Column.Visible
            End Get
            Set(value As Boolean)
                Column.Visible = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Column.ReadOnly
            End Get
            Set(value As Boolean)
                Column.ReadOnly = value
            End Set
        End Property

        Public Property AllowHide As Boolean = True

        Public Property AllowResize As Boolean
            Get
                Return Column.Resizable <> DataGridViewTriState.False
            End Get
            Set(value As Boolean)
                Column.Resizable = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property

        Public Property AllowSort As Boolean
            Get
                Return Column.SortMode <> DataGridViewColumnSortMode.NotSortable
            End Get
            Set(value As Boolean)
                Column.SortMode = If(value, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            End Set
        End Property

        Public Property IsPinned As Boolean
            Get
                Return Column.Frozen
            End Get
            Set(value As Boolean)
                Column.Frozen = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As ContentAlignment)
                _textAlignment = value
                Column.DefaultCellStyle.Alignment = CType([Enum].Parse(GetType(DataGridViewContentAlignment), value.ToString()), DataGridViewContentAlignment)
            End Set
        End Property

        ''' <summary>Setting an order other than None sorts the rows by this column; a sort by a click on a header shows here too.</summary>
        Public Property SortOrder As RadSortOrder
            Get
                Dim view = Column.DataGridView
                If view Is Nothing OrElse view.SortedColumn Is Nothing Then Return _sortOrder
                If view.SortedColumn IsNot Column Then Return RadSortOrder.None
                Return If(view.SortOrder = Windows.Forms.SortOrder.Descending, RadSortOrder.Descending, RadSortOrder.Ascending)
            End Get
            Set(value As RadSortOrder)
                _sortOrder = value
                Dim view = Column.DataGridView
                If value = RadSortOrder.None OrElse view Is Nothing Then Return
                If AllowSort Then
                    view.Sort(Column, If(value = RadSortOrder.Ascending, ListSortDirection.Ascending, ListSortDirection.Descending))
                End If
            End Set
        End Property

        ''' <summary>The place among the columns; setting it moves the column there.</summary>
        Public Property Index As Integer
            Get
                Return Column.Index
            End Get
            Set(value As Integer)
                Dim view = Column.DataGridView
                If view Is Nothing OrElse value = Column.Index Then Return
                view.Columns.Remove(Column)
                view.Columns.Insert(value, Column)
            End Set
        End Property
    End Class

    Public Class GridViewCheckBoxColumn
        Inherits GridViewDataColumn

        Public Sub New(uniqueName As String)
            MyBase.New(uniqueName, New DataGridViewCheckBoxColumn())
            DataType = GetType(Boolean)
        End Sub
    End Class

    Public Class GridViewColumnCollection
        Implements IEnumerable(Of GridViewDataColumn)

        Private ReadOnly template As GridViewTemplate

        Friend Sub New(template As GridViewTemplate)
            Me.template = template
        End Sub

        Private ReadOnly Property View As DataGridView
            Get
                Return template.Owner.View
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return View.Columns.Count
            End Get
        End Property

        ''' <summary>The column of that name, or Nothing.</summary>
        Default Public ReadOnly Property Item(name As String) As GridViewDataColumn
            Get
                Return If(View.Columns.Contains(name), CType(View.Columns(name).Tag, GridViewDataColumn), Nothing)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridViewDataColumn
            Get
                Return CType(View.Columns(index).Tag, GridViewDataColumn)
            End Get
        End Property

        Public Function Contains(name As String) As Boolean
            Return View.Columns.Contains(name)
        End Function

        Public Function IndexOf(column As GridViewDataColumn) As Integer
            Return If(column Is Nothing, -1, View.Columns.IndexOf(column.Column))
        End Function

        Public Sub Add(column As GridViewDataColumn)
            column.Template = template
            View.Columns.Add(column.Column)
        End Sub

        Public Sub Clear()
            View.Rows.Clear()
            View.Columns.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of GridViewDataColumn) Implements IEnumerable(Of GridViewDataColumn).GetEnumerator
            Return View.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) CType(c.Tag, GridViewDataColumn)).ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class GridViewRowCollection
        Implements IEnumerable(Of GridViewRowInfo)

        Private ReadOnly grid As RadGridView

        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return grid.View.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridViewRowInfo
            Get
                ' Each call wraps the row in a new GridViewRowInfo, so two reads of the same row
                ' are not the same object under Is, unlike Telerik, whose row objects persist in
                ' the collection.
                Return New GridViewRowInfo(grid, grid.View.Rows(index))
            End Get
        End Property

        ''' <summary>Adds a row with one value per column, in column order; a sorted grid stays sorted.</summary>
        Public Function Add(ParamArray values() As Object) As GridViewRowInfo
            Dim row = grid.View.Rows(grid.View.Rows.Add(values))
            Dim sorted = grid.View.SortedColumn
            If sorted IsNot Nothing Then grid.View.Sort(sorted, If(grid.View.SortOrder = SortOrder.Descending, ListSortDirection.Descending, ListSortDirection.Ascending))
            Return New GridViewRowInfo(grid, row)
        End Function

        Public Sub Clear()
            grid.View.Rows.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of GridViewRowInfo) Implements IEnumerable(Of GridViewRowInfo).GetEnumerator
            Return grid.View.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) New GridViewRowInfo(grid, r)).ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class GridViewRowInfo
        Private ReadOnly grid As RadGridView
        Friend ReadOnly Row As DataGridViewRow

        Friend Sub New(grid As RadGridView, row As DataGridViewRow)
            Me.grid = grid
            Me.Row = row
        End Sub

        Public ReadOnly Property Cells(name As String) As GridViewCellInfo
            Get
                Return New GridViewCellInfo(grid, Me, Row.Cells(name))
            End Get
        End Property

        Public ReadOnly Property Cells(index As Integer) As GridViewCellInfo
            Get
                Return New GridViewCellInfo(grid, Me, Row.Cells(index))
            End Get
        End Property

        Public Property IsVisible As Boolean
            Get
                Return Row.Visible
            End Get
            Set(value As Boolean)
                Row.Visible = value
            End Set
        End Property
    End Class

    Public Class GridViewCellInfo
        Private ReadOnly grid As RadGridView
        Private ReadOnly rowInfo As GridViewRowInfo
        Private ReadOnly cell As DataGridViewCell

        Friend Sub New(grid As RadGridView, rowInfo As GridViewRowInfo, cell As DataGridViewCell)
            Me.grid = grid
            Me.rowInfo = rowInfo
            Me.cell = cell
        End Sub

        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(value As Object)
                cell.Value = value
            End Set
        End Property

        Public ReadOnly Property CellElement As GridDataCellElement
            Get
                Return New GridDataCellElement(grid.MasterGridViewTemplate, rowInfo, CType(cell.OwningColumn.Tag, GridViewDataColumn), Me)
            End Get
        End Property
    End Class

    ''' <summary>What a cell shows: its template, row, column and value.</summary>
    Public Class GridDataCellElement
        Private ReadOnly info As GridViewCellInfo

        Friend Sub New(template As GridViewTemplate, row As GridViewRowInfo, column As GridViewDataColumn, info As GridViewCellInfo)
            ViewTemplate = template
            RowInfo = row
            ColumnInfo = column
            Me.info = info
        End Sub

        Public ReadOnly Property ViewTemplate As GridViewTemplate
        Public ReadOnly Property RowInfo As GridViewRowInfo
        Public ReadOnly Property ColumnInfo As GridViewDataColumn

        Public Property Value As Object
            Get
                Return info.Value
            End Get
            Set(value As Object)
                info.Value = value
            End Set
        End Property
    End Class

End Namespace
