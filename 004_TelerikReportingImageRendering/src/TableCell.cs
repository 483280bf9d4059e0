/*
 * Renders one table cell. Its row and column index are read from the source at construction, while
 * span and merge details are read from the source on each access. The cell that a covered cell
 * merges into is found through the parent table's CellAt and cached. Body cells reserve space at
 * their top and left for the table's repeating headers, KeepTogether decides when the cell moves
 * to the next page, and the horizontal pass snaps the first child back to the cell's left edge.
 */
using System;
using System.Linq;
using Telerik.Reporting.Processing;
using Telerik.Reporting.Processing.Compatibility;

namespace Telerik.Reporting.ImageRendering
{
    internal class TableCell : RenderingElement
    {
        public int RowIndex
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.rowIndex; }
        }
        public int ColIndex
        {
            get { return this.colIndex; }
        }
        /// <summary>
        /// A cell counts as covered by a merge when its source names a merge target.
        /// </summary>
        public bool IsMerged
        {
            get
            {
                return ((Processing.TableCell)Source).MergeTarget != null;
            }
        }
        public int RowSpan
        {
            get
            {
                return ((Processing.TableCell)Source).RowSpan;
            }
        }
        public int ColSpan
        {
            get
            {
                return ((Processing.TableCell)Source).ColumnSpan;
            }
        }
        /// <summary>
        /// Resolved on first use through the parent table and cached; null when the cell is not
        /// merged or the parent is not a Table.
        /// </summary>
        public TableCell MergeTarget
        {
            get
            {
                if (this.mergeTarget == null && IsMerged)
                {
                    Processing.TableCell source = (Processing.TableCell)this.Source;
                    Processing.TableCell target = source.MergeTarget;
                    Table parentCell = this.Parent as Table;
                    if (parentCell != null)
                    {
                        this.mergeTarget = parentCell.CellAt(target.Row.Index, target.Column.Index);
                    }
                }

                return this.mergeTarget;
            }
        }

        /// <summary>
        /// Cells below the column header rows reserve the table's repeating header height, so their
        /// content is not placed under headers repeated on a continuation page. Example: with 2
        /// header rows and a repeating height of 35, a row 2 cell reserves 35 and a row 1 cell
        /// reserves 0.
        /// </summary>
        protected override float ReservedTop
        {
            get
            {
                Processing.Table sourceTable = (Processing.Table)this.Source.Parent;
                if (rowIndex >= sourceTable.ColumnHeaderRowCount)
                {
                    Table table = (Table)this.Parent;
                    return (float)table.RepeatingColumnHeaderHeight;
                }
                return 0.0f;
            }
        }
        /// <summary>
        /// Cells right of the row header columns reserve the table's repeating row header width in
        /// the same way.
        /// </summary>
        protected override float ReservedLeft
        {
            get
            {
                Processing.Table sourceTable = (Processing.Table)this.Source.Parent;
                if (colIndex >= sourceTable.RowHeaderColumnCount)
                {
                    Table table = (Table)this.Parent;
                    return (float)table.RepeatingRowHeaderWidth;
                }
                return 0.0f;
            }
        }

        public TableCell(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
            Processing.TableCell tableCell = (Processing.TableCell)this.Source;
            this.rowIndex = tableCell.Row.Index;
            this.colIndex = tableCell.Column.Index;
        }

        /// <summary>
        /// Decides whether the cell moves to the next page, returning null when it stays.
        /// </summary>
        protected override Adjustment KeepTogether(Orientation orientation)
        {
            Processing.TableCell sourceCell = (Processing.TableCell)this.Source;
            if (orientation == Orientation.Vertical)
            {
                // Keeping the cell with its first child takes priority over the rules below.
                Adjustment keepWithFirstChild = KeepTogetherWithFirstChild(orientation);
                if (keepWithFirstChild != null)
                {
                    return keepWithFirstChild;
                }
                else
                {
                    RoundedFloat pageTop = this.CurrentPageTop;
                    RoundedFloat pageBottom = this.CurrentPageBottom;

                    // A row-spanning cell moves only when its source asks to be kept together
                    // vertically. A single-row cell moves whenever it fits within one page height,
                    // otherwise null is returned. Example: on a 700-high page an 80-high cell
                    // moves and a 900-high cell does not.
                    if (this.RowSpan > 1)
                    {
                        if ((sourceCell.KeepTogether & KeepTogetherType.Vertically) != 0)
                        {
                            return this.MoveToTopOfNextPage();
                        }
                        return null;
                    }
                    else
                    {
                        RoundedFloat pageHeight = pageBottom - pageTop;
                        if (this.Height <= pageHeight)
                        {
                            return this.MoveToTopOfNextPage();
                        }
                        return null;
                    }
                }
            }
            else
            {
                Table parent = (Table)this.Parent;
                // The horizontal rules mirror the vertical ones, but a cell whose Left does not
                // exceed the repeating row header width is never moved.
                if (this.ColSpan > 1)
                {
                    if ((sourceCell.KeepTogether & KeepTogetherType.Horizontally) != 0)
                    {
                        if (this.Left > parent.RepeatingRowHeaderWidth)
                        {
                            return this.MoveToLeftOfNextPage();
                        }
                    }
                    return null;
                }
                else
                {
                    RoundedFloat currentLeft = this.CurrentPageLeft;
                    RoundedFloat currentRight = this.CurrentPageRight;
                    RoundedFloat pageWidth = currentRight - currentLeft;
                    if (this.Width <= pageWidth && this.Left > parent.RepeatingRowHeaderWidth)
                    {
                        return this.MoveToLeftOfNextPage();
                    }
                    return null;
                }
            }
        }

        /// <summary>
        /// In the horizontal pass a positive Left of the first child is shifted back to zero before
        /// the base calculation; a negative Left, such as one set by the table's column pass, is
        /// kept.
        /// </summary>
        protected override void CalculateElement(Orientation orientation, RoundedFloat maxDistance)
        {
            if (orientation == Orientation.Horizontal)
            {
                if (this.Items.Count > 0)
                {
                    RenderingElement firstChild = this.Items[0];
                    if (firstChild.Left > 0)
                    {
                        firstChild.Offset(-firstChild.Left, 0);
                    }
                }
            }
            base.CalculateElement(orientation, maxDistance);
        }

        /// <summary>
        /// Prefixes "[row, col] " and appends " MERGED" for covered cells.
        /// </summary>
        public override string ToString()
        {
            string result = base.ToString();
            result = string.Format("[{0}, {1}] ", this.rowIndex, this.colIndex) + result;
            if (this.IsMerged)
                return result + " MERGED";
            return result;
        }

        private int rowIndex;
        private int colIndex;
        private TableCell mergeTarget;
    }
}
