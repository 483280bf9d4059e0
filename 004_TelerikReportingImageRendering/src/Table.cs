/*
 * Lays out a table as a grid of cell renderers across image pages. Init sorts the cells into
 * row-major order and builds one TableRow and one TableColumn per source row and column, each
 * listing its cells, so CellAt and the layout loops can reach the grid by index; Init must
 * therefore run before layout or rendering. CalculateElement runs CalculateRows for the vertical
 * pass and CalculateColumns for the horizontal pass. Each pass aligns cells into rows or columns,
 * stretches spanning cells, and stores the gap to reserve at the page bottom or right, which
 * NewPage clears. BeginRender moves repeating headers onto a continuation page and EndRender moves
 * them back.
 */
using System;
using System.Collections.Generic;
using Telerik.Reporting.Processing;
using Telerik.Reporting.Processing.Compatibility;

namespace Telerik.Reporting.ImageRendering
{
    internal class Table : ReportItem
    {
        #region Public interface
        /// <summary>
        /// Sum of the column header row heights when the source asks column headers to print on
        /// every page, else zero; body cells reserve this much at their top.
        /// </summary>
        public RoundedFloat RepeatingColumnHeaderHeight
        {
            get
            {
                return this.repeatingColumnHeaderHeight;
            }
        }
        /// <summary>
        /// Sum of the row header column widths when row headers print on every page, else zero;
        /// body cells reserve this much at their left.
        /// </summary>
        public RoundedFloat RepeatingRowHeaderWidth
        {
            get
            {
                return this.repeatingRowHeaderWidth;
            }
        }
        #endregion
        #region Protected overrides
        /// <summary>
        /// Gap left at the page bottom after a row has been pushed to the next page; CalculateRows
        /// sets it and NewPage clears it for the vertical orientation.
        /// </summary>
        protected override float ReservedBottom
        {
            get { return this.reservedBottom; }
        }
        /// <summary>
        /// Gap left at the page right before the first column that does not fit; CalculateColumns
        /// sets it and NewPage clears it for the horizontal orientation.
        /// </summary>
        protected override float ReservedRight
        {
            get { return this.reservedRight; }
        }
        #endregion

        internal List<TableRow> Rows
        {
            get { return this.rows; }
        }
        internal List<TableColumn> Columns
        {
            get { return this.columns; }
        }

        #region Constructor
        public Table(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        { }
        #endregion
        #region Internal utilities
        /// <summary>
        /// Looks up a cell renderer in the row-major list built by Init, so every grid slot, merged
        /// ones included, must have its own renderer. Example: with 4 columns, row 2 column 1 is
        /// entry 2 * 4 + 1 = 9.
        /// </summary>
        internal TableCell CellAt(int rowIndex, int columnIndex)
        {
            Processing.Table source = (Processing.Table)this.Source;
            return (TableCell)this.cells[rowIndex * source.Columns.Count + columnIndex];
        }

        /// <summary>
        /// Keeps the headers with the first body row (vertical) or first body column (horizontal).
        /// The room needed is the header sizes plus the largest first-body cell outside the
        /// headers, and the table moves to the next page when less room is left; it returns null
        /// when it fits. Example: header rows of 20 and 15 plus a 30-high body cell need 65, so
        /// with 50 left the table moves.
        /// </summary>
        internal Adjustment KeepWithFirstBodyCell(Orientation orientation)
        {
            Processing.Table source = (Processing.Table)this.Source;
            if (orientation == Orientation.Vertical)
            {
                RoundedFloat headerHeight = RoundedFloat.Zero; ;
                for (int i = 0; i < source.ColumnHeaderRowCount; i++)
                {
                    headerHeight += this.rows[i].Height;
                }
                if (this.rows.Count > source.ColumnHeaderRowCount)
                {
                    TableRow firstBodyRow = this.rows[source.ColumnHeaderRowCount];
                    RoundedFloat height = RoundedFloat.Zero;
                    // Cell heights are used rather than the row height, so a cell spanning several
                    // rows counts with its full height.
                    for (int col = source.RowHeaderColumnCount; col < this.columns.Count; col++)
                    {
                        RoundedFloat cellHeight = firstBodyRow.Cells[col].Height;
                        if (cellHeight > height)
                        {
                            height = cellHeight;
                        }
                    }
                    headerHeight += height;
                }
                RoundedFloat remainedHeight = this.CurrentPageBottom - this.AbsoluteTop;
                if (remainedHeight < headerHeight)
                {
                    return this.MoveToTopOfNextPage();
                }
            }
            else
            {
                RoundedFloat headerWidth = RoundedFloat.Zero;
                for (int i = 0; i < source.RowHeaderColumnCount; i++)
                {
                    headerWidth += this.columns[i].Width;
                }
                if (this.columns.Count > source.RowHeaderColumnCount)
                {
                    TableColumn firstBodyColumn = this.columns[source.RowHeaderColumnCount];
                    RoundedFloat width = RoundedFloat.Zero;
                    // Horizontal mirror: the row header column widths plus the widest cell in the
                    // first body column below the column header rows.
                    for (int rowIndex = source.ColumnHeaderRowCount; rowIndex < this.rows.Count; rowIndex++)
                    {
                        RoundedFloat cellWidth = firstBodyColumn.Cells[rowIndex].Width;
                        if (cellWidth > width)
                        {
                            width = cellWidth;
                        }
                    }
                    headerWidth += width;
                }
                RoundedFloat remainedWidth = this.CurrentPageRight - this.AbsoluteLeft;
                if (remainedWidth < headerWidth)
                {
                    return this.MoveToLeftOfNextPage();
                }
            }
            return null;
        }

        /// <summary>
        /// Positions here are relative to the table's top. It finds the first row after row 0 whose
        /// bottom passes the page bottom. If that row begins at or below the page bottom, as it
        /// does once pushed to the next page, and the row above ends inside the page, the gap
        /// between that row's bottom and the page bottom is returned. A row straddling the page
        /// bottom yields zero. Example: page bottom at 100, row 2 ending at 80, row 3 starting at
        /// 105 gives 20.
        /// </summary>
        internal RoundedFloat CalculateReservedBottom()
        {
            float absolutTop = (float)AbsoluteTop;
            RoundedFloat currentTop = this.CurrentPageTop - absolutTop;
            RoundedFloat currentBottom = this.CurrentPageBottom - absolutTop;
            for (int i = 1; i < this.rows.Count; i++)
            {
                TableRow currentRow = this.rows[i];
                if (currentRow.Bottom > currentBottom)
                {
                    if (currentRow.Top >= currentBottom)
                    {
                        RoundedFloat previousBottom = this.rows[i - 1].Bottom;
                        if (currentTop < previousBottom && previousBottom < currentBottom)
                        {
                            return (currentBottom - previousBottom);
                        }
                    }
                    break;
                }
            }
            return RoundedFloat.Zero;
        }
        #endregion
        #region Overrides
        /// <summary>
        /// Clears the reservation for the orientation being paged before the base starts the new
        /// page, so a gap computed for the previous page is not carried over.
        /// </summary>
        protected override void NewPage(Orientation orientation, RoundedFloat parentOffset, RoundedFloat parentReservedBefore, RoundedFloat parentReservedAfter)
        {
            if (Orientation.Vertical == orientation)
            {
                this.reservedBottom = 0.0f;
            }
            else
            {
                this.reservedRight = 0.0f;
            }
            base.NewPage(orientation, parentOffset, parentReservedBefore, parentReservedAfter);
        }

        /// <summary>
        /// The base keep-together logic applies only when the source table has KeepTogether set;
        /// when it is off or does not move the table, the headers are still kept with the first
        /// body row or column.
        /// </summary>
        protected override Adjustment KeepTogether(Orientation orientation)
        {
            Adjustment result = null;
            if (this.ShouldKeepTogether)
            {
                result = base.KeepTogether(orientation);
            }
            if (result == null)
            {
                result = this.KeepWithFirstBodyCell(orientation);
            }
            return result;
        }

        public override void Init()
        {
            base.Init();

            Processing.Table source = (Processing.Table)this.Source;
            // Items is copied into a separate list, so the sort below does not reorder Items
            // itself.
            RenderingElement[] items = new RenderingElement[this.Items.Count];
            this.Items.CopyTo(items, 0);
            this.cells = new List<RenderingElement>(items);
            // Sorting by row, then by column, makes entry row * columnCount + column hold the cell
            // at that position, which CellAt and the loop below depend on.
            this.cells.Sort(delegate(RenderingElement element1, RenderingElement element2)
            {
                TableCell cell1 = (TableCell)element1;
                TableCell cell2 = (TableCell)element2;
                if (cell1.RowIndex > cell2.RowIndex)
                    return +1;
                else if (cell1.RowIndex < cell2.RowIndex)
                    return -1;
                else if (cell1.ColIndex > cell2.ColIndex)
                    return +1;
                else if (cell1.ColIndex < cell2.ColIndex)
                    return -1;
                else
                    return 0;
            });

            int N1 = source.Columns.Count;
            for (int i = 0; i < N1; i++)
            {
                RoundedFloat width = source.Columns[i].Width;
                this.columns.Add(new TableColumn(width));
                // Only the leading row header columns count, and only when they repeat on every
                // page.
                if (source.RowHeadersPrintOnEveryPage && i < source.RowHeaderColumnCount)
                    this.repeatingRowHeaderWidth += width;
            }

            int N2 = source.Rows.Count;
            for (int row = 0; row < N2; row++)
            {
                RoundedFloat height = source.Rows[row].Height;
                TableRow rowRendering = new TableRow(height);
                this.rows.Add(rowRendering);

                if (source.ColumnHeadersPrintOnEveryPage && row < source.ColumnHeaderRowCount)
                    this.repeatingColumnHeaderHeight += height;

                for (int col = 0; col < N1; col++)
                {
                    // A slot whose entry is missing or is not a TableCell is written to trace
                    // output and skipped, so that row's and column's Cells lists hold one entry
                    // fewer.
                    try
                    {
                        TableCell cellRenderer = (TableCell)this.cells[row * N1 + col];
                        rowRendering.Cells.Add(cellRenderer);
                        this.columns[col].Cells.Add(cellRenderer);
                    }
                    catch (Exception ex)
                    {
                        System.Diagnostics.Trace.WriteLine(string.Format("Error creating cell({0}, {1})", row, col));
                        System.Diagnostics.Trace.WriteLine(ex);
                    }
                }
            }
        }

        #region Layout routines

        /// <summary>
        /// Vertical layout pass. Each row starts at the previous row's bottom, or lower if one of
        /// its cells has been pushed down, and takes the height of its tallest single-row cell;
        /// cells covered by a merge are ignored throughout. Cells are then moved down to the row
        /// top, and single-row cells are stretched to the row height. Row-spanning cells are
        /// handled only after all rows are placed, since their bottom depends on later rows.
        /// Example: cells of 20 and 35 plus a two-row cell of 60 give a row height of 35.
        /// </summary>
        private void CalculateRows()
        {
            List<TableCell> rowspannedCells = new List<TableCell>();
            RoundedFloat previousBottom = 0;
            for (int i = 0; i < this.rows.Count; i++)
            {
                TableRow row = this.rows[i];
                RoundedFloat top = previousBottom;
                RoundedFloat height = 0;
                VerticalState verticalState = VerticalState.Normal;
                // Starts at the minimum so the first non-normal cell's offset is taken; the state
                // itself comes from the last non-normal cell in the row.
                RoundedFloat verticalStateOffset = RoundedFloat.MinValue;

                for (int j = 0; j < row.Cells.Count; j++)
                {
                    TableCell cell = row.Cells[j];
                    if (!cell.IsMerged)
                    {
                        if (cell.Top > top)
                            top = cell.Top;
                        if (cell.RowSpan < 2 && cell.Height > height)
                            height = cell.Height;
                        if (cell.VerticalState != VerticalState.Normal)
                        {
                            verticalState = cell.VerticalState;
                            if (cell.VerticalStateOffset > verticalStateOffset)
                                verticalStateOffset = cell.VerticalStateOffset;
                        }
                    }
                }

                row.Top = top;
                row.Height = height;

                previousBottom = row.Bottom;
                for (int j = 0; j < row.Cells.Count; j++)
                {
                    TableCell cell = row.Cells[j];
                    if (!cell.IsMerged && cell.Visible)
                    {
                        if (top > cell.Top)
                        {
                            cell.Offset(0, top - cell.Top);
                        }

                        // Every visible cell of the row gets the same vertical state and offset.
                        if (verticalState != VerticalState.Normal)
                        {
                            cell.VerticalState = verticalState;
                            cell.VerticalStateOffset = verticalStateOffset;
                        }

                        if (cell.RowSpan > 1)
                            rowspannedCells.Add(cell);
                        else
                        {
                            cell.Expand(0, height - cell.Height);
                            // The cell's first child is kept as high as the stretched cell.
                            if (cell.Items.Count > 0)
                                cell.Items[0].Height = cell.Height;
                        }
                    }
                }
            }

            for (int i = 0; i < rowspannedCells.Count; i++)
            {
                TableCell cell = rowspannedCells[i];
                // Example: a cell in row 3 spanning 2 rows ends with row 3 + 2 - 1 = 4.
                int bottomRowIndex = cell.RowIndex + cell.RowSpan - 1;
                RoundedFloat oldHeight = cell.Height;
                cell.Expand(0, this.rows[bottomRowIndex].Bottom - cell.Bottom);

                if (cell.Items.Count > 0 && cell.Height > oldHeight)
                {
                    RenderingElement firstChild = cell.Items[0];
                    // The amount the spanning cell grew is stored as its first child's vertical
                    // state offset.
                    firstChild.VerticalStateOffset = cell.Height - oldHeight;
                }
            }

            // This must come after all row tops are final, since it compares row edges with the
            // page bottom.
            this.reservedBottom = (float)CalculateReservedBottom();
        }

        /// <summary>
        /// Horizontal layout pass that mirrors CalculateRows with columns, lefts and widths.
        /// Afterwards it computes the right-edge reservation and places the content of the first
        /// column visible on a continuation page.
        /// </summary>
        private void CalculateColumns()
        {
            List<TableCell> colspannedCells = new List<TableCell>();
            RoundedFloat previousRight = 0;
            for (int i = 0; i < this.columns.Count; i++)
            {
                TableColumn column = this.columns[i];
                RoundedFloat left = previousRight;
                RoundedFloat width = 0;
                HorizontalState horizontalState = HorizontalState.Normal;
                RoundedFloat horizontalStateOffset = RoundedFloat.MinValue;

                for (int j = 0; j < column.Cells.Count; j++)
                {
                    TableCell cell = column.Cells[j];
                    if (!cell.IsMerged)
                    {
                        if (cell.Left > left)
                            left = cell.Left;
                        if (cell.ColSpan < 2 && cell.Width > width)
                            width = cell.Width;
                        if (cell.HorizontalState != HorizontalState.Normal)
                        {
                            horizontalState = cell.HorizontalState;
                            if (cell.HorizontalStateOffset > horizontalStateOffset)
                                horizontalStateOffset = cell.HorizontalStateOffset;
                        }
                    }
                }

                column.Left = left;
                column.Width = width;

                previousRight = column.Right;
                for (int j = 0; j < column.Cells.Count; j++)
                {
                    TableCell cell = column.Cells[j];
                    if (!cell.IsMerged && cell.Visible)
                    {
                        if (left > cell.Left)
                        {
                            cell.Offset(left - cell.Left, 0);
                        }

                        if (horizontalState != HorizontalState.Normal)
                        {
                            cell.HorizontalState = horizontalState;
                            cell.HorizontalStateOffset = horizontalStateOffset;
                        }

                        if (cell.ColSpan > 1)
                            colspannedCells.Add(cell);
                        else
                        {
                            cell.Expand(width - cell.Width, 0);
                            if (cell.Items.Count > 0)
                                cell.Items[0].Width = cell.Width;
                        }
                    }
                }
            }

            for (int i = 0; i < colspannedCells.Count; i++)
            {
                TableCell cell = colspannedCells[i];
                int rightColIndex = cell.ColIndex + cell.ColSpan - 1;
                RoundedFloat oldWidth = cell.Width;
                cell.Expand(this.columns[rightColIndex].Right - cell.Right, 0);

                if (cell.Items.Count > 0 && cell.Width > oldWidth)
                {
                    RenderingElement firstChild = cell.Items[0];
                    firstChild.HorizontalStateOffset = cell.Width - oldWidth;
                }
            }

            this.reservedRight = 0.0f;

            // Walks absolute column right edges, remembering the right edge of the last column
            // that ends inside the page. At the first column that passes the page right after at
            // least one such column, the remaining gap is reserved; if no column has ended inside
            // the page yet, nothing is reserved. Example: page from 0 to 500, table at 0, columns
            // ending at 200, 450 and 600 reserve 50.
            RoundedFloat calculatedRight = RoundedFloat.Zero;
            RoundedFloat currentLeft = this.CurrentPageLeft;
            RoundedFloat currentRight = this.CurrentPageRight;
            RoundedFloat tableLeft = this.AbsoluteLeft;

            for (int i = 0; i < this.columns.Count; i++)
            {
                TableColumn currentColumn = this.columns[i];
                RoundedFloat columnRight = tableLeft + currentColumn.Right;
                if (columnRight > currentRight && calculatedRight > 0)
                {
                    this.reservedRight = (float)(currentRight - (tableLeft + calculatedRight));
                    break;
                }
                else if (currentLeft <= columnRight && columnRight <= currentRight)
                {
                    calculatedRight = currentColumn.Right;
                }
            }
            // On a continuation page the visible area starts after the repeated row headers;
            // otherwise it starts at the table's own left.
            RoundedFloat currentLeftWithHeader = this.AbsoluteLeft;
            if (this.AbsoluteLeft < this.CurrentPageLeft)
            {
                currentLeftWithHeader = this.CurrentPageLeft + this.repeatingRowHeaderWidth;
            }
            // Only the first column starting at or after that point is handled, then the method
            // returns.
            for (int i = 0; i < this.columns.Count; i++)
            {
                TableColumn currentColumn = this.columns[i];
                if (currentLeftWithHeader <= tableLeft + currentColumn.Left)
                {
                    foreach (TableCell cell in currentColumn.Cells)
                    {
                        // A covered cell's content lives in its merge target, so the target's
                        // first child is placed instead.
                        TableCell nonMergedCell = cell.IsMerged ? cell.MergeTarget : cell;

                        if (nonMergedCell.Items.Count > 0)
                        {
                            // The offset is measured from the merge target's column, less the
                            // widths of the columns between it and column i. Example: visible
                            // start 300, columns 100 wide from 0; a cell merged into column 1 and
                            // met in column 3 gives 300 - 100 - 100 - 100 = 0.
                            RoundedFloat delta = (currentLeftWithHeader - (tableLeft + this.columns[nonMergedCell.ColIndex].Left));
                            for (int j = nonMergedCell.ColIndex; j < i; j++)
                                delta -= this.columns[j].Width;
                            RenderingElement content = nonMergedCell.Items[0];
                            content.Left = delta;
                            content.HorizontalStateOffset = RoundedFloat.Zero;
                            content.HorizontalState = HorizontalState.Normal;
                        }
                    }
                    return;
                }
            }

        }

        /// <summary>
        /// The base calculation runs first, so cell sizes are known before rows or columns are
        /// aligned.
        /// </summary>
        protected override void CalculateElement(Orientation orientation, RoundedFloat maxDistance)
        {
            base.CalculateElement(orientation, maxDistance);
            if (orientation == Orientation.Vertical)
            {
                this.CalculateRows();
            }
            else
            {
                this.CalculateColumns();
            }
        }
        #endregion
        #region Rendering

        /// <summary>
        /// When the table began above the current page, repeating column header cells are moved
        /// down to the page top, expressed relative to the table, so they print there; row headers
        /// are moved to the page left the same way.
        /// </summary>
        protected override void BeginRender()
        {
            base.BeginRender();
            if (this.RepeatingColumnHeaderHeight > RoundedFloat.Zero && this.AbsoluteTop < this.CurrentPageTop)
            {
                this.MoveColumnHeader(this.CurrentPageTop - this.AbsoluteTop);
            }
            if (this.RepeatingRowHeaderWidth > RoundedFloat.Zero && this.AbsoluteLeft < this.CurrentPageLeft)
            {
                this.MoveRowHeader(this.CurrentPageLeft - this.AbsoluteLeft);
            }
        }

        /// <summary>
        /// Header cells go back to offset zero before the base ends rendering, undoing the move
        /// made in BeginRender.
        /// </summary>
        protected override void EndRender()
        {
            if (this.repeatingColumnHeaderHeight > RoundedFloat.Zero && this.AbsoluteTop < this.CurrentPageTop)
            {
                this.MoveColumnHeader(RoundedFloat.Zero);
            }
            if (this.RepeatingRowHeaderWidth > RoundedFloat.Zero && this.AbsoluteLeft < this.CurrentPageLeft)
            {
                this.MoveRowHeader(RoundedFloat.Zero);
            }
            base.EndRender();
        }

        /// <summary>
        /// Places header rows one below another starting at y; cells covered by a merge keep their
        /// position. Example: y of 400 with header rows of 20 and 15 puts row 0 at 400 and row 1 at
        /// 420.
        /// </summary>
        private void MoveColumnHeader(RoundedFloat y)
        {
            Processing.Table source = (Processing.Table)this.Source;

            for (int row = 0; row < source.ColumnHeaderRowCount; row++)
            {
                TableRow rowRenderer = this.rows[row];
                for (int col = 0; col < source.Columns.Count; col++)
                {
                    TableCell cellRenderer = this.CellAt(row, col);
                    if (!cellRenderer.IsMerged)
                    {
                        cellRenderer.Top = y;
                    }
                }
                y += rowRenderer.Height;
            }
        }

        /// <summary>
        /// Row header counterpart: places header columns side by side from x, across every row of
        /// the table.
        /// </summary>
        private void MoveRowHeader(RoundedFloat x)
        {
            Processing.Table source = (Processing.Table)this.Source;

            for (int col = 0; col < source.RowHeaderColumnCount; col++)
            {
                TableColumn columnRenderer = this.columns[col];
                for (int row = 0; row < source.Rows.Count; row++)
                {
                    TableCell cellRenderer = this.CellAt(row, col);
                    if (!cellRenderer.IsMerged)
                    {
                        cellRenderer.Left = x;
                    }
                }
                x += columnRenderer.Width;
            }
        }

        #endregion

        #endregion

        /// <summary>
        /// Cell renderers in row-major order, filled by Init.
        /// </summary>
        private List<RenderingElement> cells;
        private List<TableRow> rows = new List<TableRow>();
        private List<TableColumn> columns = new List<TableColumn>();
        /// <summary>
        /// Float values returned by ReservedBottom and ReservedRight.
        /// </summary>
        private float reservedBottom = 0.0f;
        private float reservedRight = 0.0f;
        private RoundedFloat repeatingColumnHeaderHeight;
        private RoundedFloat repeatingRowHeaderWidth;

        private bool ShouldKeepTogether
        {
            get { return ((Processing.Table)this.Source).KeepTogether; }
        }
    }
}
