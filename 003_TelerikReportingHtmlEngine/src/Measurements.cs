/*
 * Holds a layout element's box geometry in graphics units: position, size, padding, borders,
 * margins and text indent. Right and Bottom are derived from the stored position and size, and the
 * client size is the size minus padding. Init fills padding, border widths and text indent from a
 * style, converts them to the page unit at the given DPI and scales them by zoom. Position, size
 * and margins are left for the layout engines to set.
 */
using System;
using System.Drawing;
using System.Diagnostics.CodeAnalysis;

namespace Telerik.Reporting.HtmlEngine
{
    /// <summary>
    /// Represents the measurement details about the layout.
    /// </summary>
    internal class Measurements
    {
        #region Members
        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float Top { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float Left { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float Width { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float Height { get; set; }

        /// <summary>
        /// Right and Bottom are computed on each read, so they follow later changes to Left, Top,
        /// Width or Height; for example, Left 10 and Width 50 give Right 60.
        /// </summary>
        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float Right { get { return this.Left + this.Width; } }
        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float Bottom { get { return this.Top + this.Height; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float PaddingLeft { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float PaddingRight { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float PaddingTop { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float PaddingBottom { get; set; }

        /// <summary>
        /// Border widths start at zero and stay zero unless Init finds a border type other than
        /// None on that side.
        /// </summary>
        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        float borderLeft = 0;
        public float BorderLeft { get { return this.borderLeft; } set { this.borderLeft = value; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        float borderRight = 0;
        public float BorderRight { get { return this.borderRight; } set { this.borderRight = value; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        float borderTop = 0;
        public float BorderTop { get { return this.borderTop; } set { this.borderTop = value; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        float borderBottom = 0;
        public float BorderBottom { get { return this.borderBottom; } set { this.borderBottom = value; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float MarginTop { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float MarginBottom { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float MarginLeft { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float MarginRight { get; set; }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float TextIndent { get; set; }

        /// <summary>
        /// Only padding is subtracted here, not borders: Width 100 with PaddingLeft 5 and
        /// PaddingRight 5 gives a client width of 90.
        /// </summary>
        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float ClientWidth { get { return this.Width - this.PadLeft - this.PadRight; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public float ClientHeight { get { return this.Height - this.PadTop - this.PadBottom; } }

        [SuppressMessage("Microsoft.Usage", "CA2235:MarkAllNonSerializableFields")]
        public SizeF ClientSize { get { return new SizeF(this.ClientWidth, this.ClientHeight); } }
        #endregion

        /// <summary>
        /// The Pad* properties are read-only views of the matching Padding* values, and the client
        /// width and height calculations read them.
        /// </summary>
        public float PadBottom
        {
            get { return this.PaddingBottom;} 
        }

        public float PadTop
        {
            get { return this.PaddingTop;}
        }

        public float PadRight
        {
            get { return this.PaddingRight; } 
        }

        public float PadLeft
        {
            get {return this.PaddingLeft;}
        }

        #region Public methods
        /// <summary>
        /// Converts the style's padding, border widths and text indent through
        /// GraphicalUtility.UnitToGraphicalUnit, using the given page unit and DPI. A null style
        /// leaves every value as it was. Margins are not touched here; ParagraphLayoutEngine sets
        /// them afterwards for P elements.
        /// </summary>
        public void Init(Drawing.Style style, GraphicsUnit graphicsUnit, float dotsPerInch, float zoom)
        {
            if (style != null)
            {
                Drawing.Padding padding = style.Padding;
                this.PaddingLeft = GraphicalUtility.UnitToGraphicalUnit(padding.Left, graphicsUnit, dotsPerInch);
                this.PaddingRight = GraphicalUtility.UnitToGraphicalUnit(padding.Right, graphicsUnit, dotsPerInch);
                this.PaddingTop = GraphicalUtility.UnitToGraphicalUnit(padding.Top, graphicsUnit, dotsPerInch);
                this.PaddingBottom = GraphicalUtility.UnitToGraphicalUnit(padding.Bottom, graphicsUnit, dotsPerInch);

                Drawing.BorderStyle borderStyle = style.BorderStyle;
                Drawing.BorderWidth borderWidth = style.BorderWidth;
                // A side whose border type is None keeps its previous width, which is zero on a
                // new instance, even if the style gives that side a width.
                if (borderStyle.Left != Drawing.BorderType.None)
                {
                    this.BorderLeft = GraphicalUtility.UnitToGraphicalUnit(borderWidth.Left, graphicsUnit, dotsPerInch);
                }
                if (borderStyle.Right != Drawing.BorderType.None)
                {
                    this.BorderRight = GraphicalUtility.UnitToGraphicalUnit(borderWidth.Right, graphicsUnit, dotsPerInch);
                }
                if (borderStyle.Top != Drawing.BorderType.None)
                {
                    this.BorderTop = GraphicalUtility.UnitToGraphicalUnit(borderWidth.Top, graphicsUnit, dotsPerInch);
                }
                if (borderStyle.Bottom != Drawing.BorderType.None)
                {
                    this.BorderBottom = GraphicalUtility.UnitToGraphicalUnit(borderWidth.Bottom, graphicsUnit, dotsPerInch);
                }

                this.TextIndent = GraphicalUtility.UnitToGraphicalUnit(style.TextIndent, graphicsUnit, dotsPerInch);

                // Zoom is applied only when it differs from 1 by at least 0.01. At zoom 1.005 the
                // converted values are kept as they are, while zoom 1.5 turns a padding of 4 into
                // 6.
                if (Math.Abs(zoom - 1) >= 0.01)
                {
                    this.PaddingLeft *= zoom;
                    this.PaddingRight *= zoom;
                    this.PaddingTop *= zoom;
                    this.PaddingBottom *= zoom;

                    this.BorderLeft *= zoom;
                    this.BorderRight *= zoom;
                    this.BorderTop *= zoom;
                    this.BorderBottom *= zoom;

                    this.TextIndent *= zoom;
                }
            }
        }

        /// <summary>
        /// Reports only position and size, not padding, borders or margins.
        /// </summary>
        public override string ToString()
        {
            return String.Format("X={0} Y={1} Width={2} Height={3}", this.Left, this.Top, this.Width, this.Height);
        }
        #endregion
    }
}
