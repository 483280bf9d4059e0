/*
 * Holds one table column's left edge and width, with Right derived as their sum, plus the cells of
 * that column in row order. The table fills the list in Init and sets Left and Width during its
 * horizontal layout pass.
 */
using System.Collections.Generic;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class TableColumn
    {
        public RoundedFloat Left
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.left; }
            [System.Diagnostics.DebuggerStepThrough]
            set { this.left = value; }
        }
        public RoundedFloat Width
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.width; }
            [System.Diagnostics.DebuggerStepThrough]
            set { this.width = value; }
        }

        public RoundedFloat Right
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.left + this.width; }
        }

        public List<TableCell> Cells
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.cells; }
        }

        /// <summary>
        /// Left starts at zero until the table's layout pass sets it.
        /// </summary>
        public TableColumn(RoundedFloat width)
        {
            this.width = width;
        }

        public override string ToString()
        {
            return string.Format("Table Column {0} - {1} ({2})", this.Left, this.Right, this.width);
        }

        RoundedFloat left;
        RoundedFloat width;
        List<TableCell> cells = new List<TableCell>();
    }
}
