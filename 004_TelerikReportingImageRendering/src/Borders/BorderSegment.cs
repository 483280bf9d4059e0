/*
 * Holds the per-edge line styles of a border and the segment types that each draw one edge.
 * BorderStyle turns a report Style into four LineStyle values in millimetres, giving zero width to
 * edges that are not allowed. BorderSegmentFactory takes an edge's own style plus the styles of
 * the two edges it meets, and maps the line type to a segment class. LineSegment and its dashed
 * and dotted variants stroke a single pen line. The double, groove, ridge, inset and outset kinds
 * fill stripes laid out by StripedSegment and Segment2Stripes; the last four here only choose two
 * stripe colors by which side the edge is on.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Processing;
using Telerik.Reporting.ImageRendering.Borders;

namespace Telerik.Reporting.ImageRendering.Borders
{
    /// <summary>
    /// Base for drawing one edge. Border.Draw passes position as the coordinate across the edge (a
    /// y for top and bottom, an x for left and right) and extent1/extent2 as the span along it.
    /// </summary>
    internal abstract class BorderSegment : IDisposable
    {
        #region Members
        protected Border.Edge edge;
        protected LineStyle style;
        /// <summary>
        /// width1 and width2 hold the widths of the edges met at each end: left and right for a
        /// horizontal edge, top and bottom for a vertical one. A neighbour of type None supplies no
        /// width, and any value at or below zero ends as RoundedFloat.Zero.
        /// </summary>
        protected RoundedFloat width1;
        protected RoundedFloat width2; 
        #endregion

        #region Operations
        internal abstract void Draw(
                CanvasBase canvas,
                float position,
                float extent1,
                float extent2,
                RectangleF parentClipBounds); 
        #endregion

        #region Constructor
        protected BorderSegment(
                CanvasBase canvas,
                Border.Edge edge,
                LineStyle style,
                LineStyle line1,
                LineStyle line2)
        {
            this.edge = edge;
            this.style = style;
            // Zero width lines with other line types are possible, e.g. 
            // border from the image render surface;
            // Two line filter also interfere
            if (BorderType.None != line1.Type)
                width1 = line1.Width;
            if (BorderType.None != line2.Type)
                width2 = line2.Width;
            // force it calculates visible lines
            if (width1 <= RoundedFloat.Zero)
                width1 = RoundedFloat.Zero;
            if (width2 <= RoundedFloat.Zero)
                width2 = RoundedFloat.Zero;
        } 
        #endregion
        #region IDisposable members

        ////<summary>IDisposable implementation</summary>
        public void Dispose()
        {
            // Dispose(true) lets subclasses such as LineSegment release their pen; the base
            // overload has nothing to release.
            Dispose(true);
        }

        ////<summary>IDisposable implementation - actual dispose</summary>
        ////<remarks>If disposing is true, release references. </remarks>
        protected virtual void Dispose(bool disposing) { }

        #endregion
    }

    internal static class BorderSegmentFactory
    {
        /// <summary>
        /// Returns null when the edge's line type is None or is not listed in the switch, which
        /// leaves Border with no segment for that edge. For example, a Top edge of type Groove
        /// yields a GrooveSegment built from style.Top, with style.Left and style.Right as its
        /// neighbours.
        /// </summary>
        internal static BorderSegment Create(
            CanvasBase canvas,
            Border.Edge edge,
            BorderStyle style)
        {
            LineStyle line1;
            LineStyle line2;
            LineStyle lineStyle = GetLineStyle(edge, style, out line1, out line2);
            switch (lineStyle.Type)
            {
                case BorderType.None:
                    return null;
                case BorderType.Dotted:
                    return new DottedSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Dashed:
                    return new DashedSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Solid:
                    return new SolidSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Double:
                    return new DoubleLineSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Groove:
                    return new GrooveSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Ridge:
                    return new RidgeSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Inset:
                    return new InsetSegment(canvas, edge, lineStyle, line1, line2);
                case BorderType.Outset:
                    return new OutsetSegment(canvas, edge, lineStyle, line1, line2);
            }

            return null;
        }

        /// <summary>
        /// line1 and line2 are the edges that meet the given edge at its ends: left then right for
        /// top and bottom, top then bottom for left and right. Only the four single-flag edge
        /// values match a case; any other value leaves both outputs null and returns null.
        /// </summary>
        private static LineStyle GetLineStyle(Border.Edge edge, BorderStyle style, out LineStyle line1, out LineStyle line2)
        {
            line1 = null;
            line2 = null;
            switch (edge)
            {
                case Border.Edge.Top:
                    line1 = style.Left;
                    line2 = style.Right;
                    return style.Top;
                case Border.Edge.Bottom:
                    line1 = style.Left;
                    line2 = style.Right;
                    return style.Bottom;
                case Border.Edge.Left:
                    line1 = style.Top;
                    line2 = style.Bottom;
                    return style.Left;
                case Border.Edge.Right:
                    line1 = style.Top;
                    line2 = style.Bottom;
                    return style.Right;
            }
            return null; //invalid edge specified
        }
    }

    /// <summary>
    /// Resolved line style for all four edges, built from the report Style and the set of edges
    /// being drawn.
    /// </summary>
    internal class BorderStyle
    {
        private LineStyle top;
        private LineStyle bottom;
        private LineStyle left;
        private LineStyle right;

        public LineStyle Top { get { return this.top; } }
        public LineStyle Bottom { get { return this.bottom; } }
        public LineStyle Left { get { return this.left; } }
        public LineStyle Right { get { return this.right; } }

        public BorderStyle(Telerik.Reporting.Drawing.Style style, Border.Edge allowed)
        {
            this.top = GetLineStyle(Border.Edge.Top, style, allowed);
            this.bottom = GetLineStyle(Border.Edge.Bottom, style, allowed);
            this.left = GetLineStyle(Border.Edge.Left, style, allowed);
            this.right = GetLineStyle(Border.Edge.Right, style, allowed);
        }

        /// <summary>
        /// An edge outside allowedEdges keeps its type and color but gets width 0. Segments that
        /// read it as a neighbour through width1 or width2 therefore take no width from it. Widths
        /// come from ToMm, matching LineStyle's millimetre width. Any value other than the four
        /// single flags throws ArgumentOutOfRangeException.
        /// </summary>
        private static LineStyle GetLineStyle(Border.Edge edge, Telerik.Reporting.Drawing.Style style, Border.Edge allowedEdges)
        {
            bool allowed = (allowedEdges & edge) != 0;
            switch (edge)
            {
                case Border.Edge.Top:
                    return new LineStyle(allowed ? style.BorderWidth.Top.ToMm() : 0f, style.BorderStyle.Top, style.BorderColor.Top);
                case Border.Edge.Bottom:
                    return new LineStyle(allowed ? style.BorderWidth.Bottom.ToMm() : 0f, style.BorderStyle.Bottom, style.BorderColor.Bottom);
                case Border.Edge.Left:
                    return new LineStyle(allowed ? style.BorderWidth.Left.ToMm() : 0f, style.BorderStyle.Left, style.BorderColor.Left);
                case Border.Edge.Right:
                    return new LineStyle(allowed ? style.BorderWidth.Right.ToMm() : 0f, style.BorderStyle.Right, style.BorderColor.Right);
            }

            throw new ArgumentOutOfRangeException("edge");
        }
    }

    internal class DashedSegment : LineSegment
    {
        internal DashedSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
            // Only the dash pattern differs from a solid LineSegment; position, pen width and
            // color come from the base constructor.
            this.pen.DashStyle = DashStyle.Dash;
        }
    }

    internal class DottedSegment : LineSegment
    {
        internal DottedSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
            this.pen.DashStyle = DashStyle.Dot;
        }
    }

    internal class DoubleLineSegment : StripedSegment
    {
        public DoubleLineSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }

        /// <summary>
        /// Both stripes are filled with the same brush inside the polygon returned by
        /// GetBorderBounds. The two GetStripeBounds calls pass the same two fractions in swapped
        /// order.
        /// </summary>
        internal override void Draw(
                CanvasBase canvas,
                float position,
                float extent1,
                float extent2,
                RectangleF parentClipBounds)
        {
            PointF[] bounds = GetBorderBounds(position, extent1, extent2, parentClipBounds);

            // draw the outer and the inner stripe
            canvas.FillPolygonOnPage(this.brush, GetStripeBounds(bounds, 0f, 0.67f));
            canvas.FillPolygonOnPage(this.brush, GetStripeBounds(bounds, 0.67f, 0f));
        }
    }

    internal class GrooveSegment : Segment2Stripes
    {
        public GrooveSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }
        /// <summary>
        /// Starts both stripes at the base color and darkens exactly one of them with
        /// ControlPaint.Dark at 0.6. The first stripe is darkened on top and left edges, the second
        /// on bottom and right edges.
        /// </summary>
        protected override void GetStripeColors(out Color color1, out Color color2)
        {
            color1 = color2 = this.style.Color;
            Color darkColor = ControlPaint.Dark(this.style.Color, 0.6f);
            // left | top
            if (Border.Edge.Top == this.edge || Border.Edge.Left == this.edge)
            {
                color1 = darkColor;
            }
            else
            {
                color2 = darkColor;
            }
        }
    }

    internal class InsetSegment : Segment2Stripes
    {
        public InsetSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }

        /// <summary>
        /// Top and left edges get two darkened stripes, at 0.6 and then 0.2. Bottom and right edges
        /// keep the base color on the first stripe and use ControlPaint.Dark at 0 on the second.
        /// </summary>
        protected override void GetStripeColors(out Color color1, out Color color2)
        {
            // left | top
            if (Border.Edge.Left == this.edge || Border.Edge.Top == this.edge)
            {
                color1 = ControlPaint.Dark(this.style.Color, 0.6f);
                color2 = ControlPaint.Dark(this.style.Color, 0.2f);
            }
            // right | bottom
            else
            {
                color1 = this.style.Color;
                color2 = ControlPaint.Dark(this.style.Color, 0f);
            }
        }
    }

    internal class LineSegment : BorderSegment
    {
        /// <summary>
        /// Created from the style's color and width in the constructor, owned by this segment and
        /// released in Dispose(true).
        /// </summary>
        protected Pen pen;

        internal LineSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
            this.pen = new Pen(style.Color, style.Width);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                using (this.pen)
                {
                    this.pen = null;
                }
            }

            base.Dispose(disposing);
        }

        /// <summary>
        /// A pen strokes centred on its line, so the line is moved half the pen width inward from
        /// position: down for top, up for bottom, right for left, left for right. Example: a top
        /// edge at position 9 with width 2 is stroked at y = 10 and covers 9 to 11, staying on the
        /// inner side of position. The neighbour widths are not used here.
        /// </summary>
        internal override void Draw(
                CanvasBase canvas,
                float position,
                float extent1,
                float extent2,
                RectangleF parentClipBounds)
        {
            PointF cornerCoordinate1 = new PointF();
            PointF cornerCoordinate2 = new PointF();
            float offset = this.style.Width / 2;
            switch (this.edge)
            {
                case Border.Edge.Top:
                    cornerCoordinate1 = new PointF(extent1, position + offset);
                    cornerCoordinate2 = new PointF(extent2, position + offset);
                    break;
                case Border.Edge.Bottom:
                    cornerCoordinate1 = new PointF(extent1, position - offset);
                    cornerCoordinate2 = new PointF(extent2, position - offset);
                    break;
                case Border.Edge.Left:
                    cornerCoordinate1 = new PointF(position + offset, extent1);
                    cornerCoordinate2 = new PointF(position + offset, extent2);
                    break;
                case Border.Edge.Right:
                    cornerCoordinate1 = new PointF(position - offset, extent1);
                    cornerCoordinate2 = new PointF(position - offset, extent2);
                    break;
            }

            // For an edge value outside the four cases, both points stay at the origin.
            canvas.DrawLineOnPage(this.pen, cornerCoordinate1, cornerCoordinate2);
        }
    }

    /// <summary>
    /// Mutable holder for one edge's width, type and color; BorderStyle fills it with widths in
    /// millimetres.
    /// </summary>
    internal class LineStyle
    {
        #region Members
        private float width;
        private BorderType type;
        private Color color; 
        #endregion

        public LineStyle() { }
        ////<summary>Creates a line style.</summary>
        ////<param name="width">The weight of the line (mm)</param>
        ////<param name="type">The type of the border</param>
        ////<param name="color">The color of the line</param>
        public LineStyle(float width, BorderType type, Color color)
        {
            this.width = width;
            this.type = type;
            this.color = color;
        }
        ////<summary>Gets or sets the weight of the line.</summary>
        public float Width
        {
            get
            {
                return this.width;
            }
            set
            {
                this.width = value;
            }
        }
        ////<summary>Gets or sets the type of the border.</summary>
        public BorderType Type
        {
            get
            {
                return this.type;
            }
            set
            {
                this.type = value;
            }
        }

        ////<summary>Gets or sets the color of the border.</summary>
        public Color Color
        {
            get
            {
                return this.color;
            }
            set
            {
                this.color = value;
            }
        }
    }

    internal class OutsetSegment : Segment2Stripes
    {
        public OutsetSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }

        /// <summary>
        /// Top and left edges use ControlPaint.Dark at 0 for the first stripe and the base color
        /// for the second. Bottom and right edges use Dark at 0.2 and then 0.6.
        /// </summary>
        protected override void GetStripeColors(out Color color1, out Color color2)
        {
            // left || top
            if (Border.Edge.Left == this.edge || Border.Edge.Top == this.edge)
            {
                color1 = ControlPaint.Dark(this.style.Color, 0f);
                color2 = this.style.Color;
            }
            // right | bottom
            else
            {
                color1 = ControlPaint.Dark(this.style.Color, 0.2f);
                color2 = ControlPaint.Dark(this.style.Color, 0.6f);
            }
        }
    }


    internal class RidgeSegment : Segment2Stripes
    {
        public RidgeSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }

        /// <summary>
        /// Bottom and right edges get Dark at 0.2 and then Dark at -0.1. Top and left edges get the
        /// same two colors in the opposite order.
        /// </summary>
        protected override void GetStripeColors(out Color color1, out Color color2)
        {
            Color darkerColor = ControlPaint.Dark(this.style.Color, 0.2f);
            Color darkestColor = ControlPaint.Dark(this.style.Color, -0.1f);
            // bottom | right
            if (Border.Edge.Bottom == this.edge || Border.Edge.Right == this.edge)
            {
                color1 = darkerColor;
                color2 = darkestColor;
            }
            // left | top
            else
            {
                color1 = darkestColor;
                color2 = darkerColor;
            }
        }
    }
}
