/*
 * Holds one table row's top and height, with Bottom derived as their sum, plus the cells of that
 * row in column order. The table fills the list in Init and sets Top and Height during its
 * vertical layout pass.
 */
using System.Collections.Generic;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class TableRow
    {
        public List<TableCell> Cells
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.cells; }
        }

        public RoundedFloat Height
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.height; }
            [System.Diagnostics.DebuggerStepThrough]
            set { this.height = value; }
        }

        public RoundedFloat Top
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.top; }
            [System.Diagnostics.DebuggerStepThrough]
            set { this.top = value; }
        }

        public RoundedFloat Bottom
        {
            [System.Diagnostics.DebuggerStepThrough]
            get { return this.top + this.height; }
        }

        /// <summary>
        /// Top starts at zero until the table's layout pass sets it.
        /// </summary>
        public TableRow(RoundedFloat height)
        {
            this.height = height;
        }

        List<TableCell> cells = new List<TableCell>();
        RoundedFloat height;
        RoundedFloat top;
    }
}
