using System.Drawing;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering.Borders
{
    /// <summary>
    /// A border edge drawn as filled areas: the band between the outer line at position and the
    /// inner line one border width further in, with bevelled ends so neighbouring edges meet
    /// diagonally.
    /// </summary>
    internal abstract class StripedSegment : BorderSegment
    {
        protected Brush brush = null;

        protected StripedSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
            this.brush = new SolidBrush(style.Color);
        }

        internal override void Draw(CanvasBase canvas, float position, float extent1, float extent2, RectangleF parentClipBounds)
        {
            canvas.FillPolygonOnPage(this.brush, GetBorderBounds(position, extent1, extent2, parentClipBounds));
        }

        /// <summary>
        /// The band as four points: the outer line from extent1 to extent2, then the inner line
        /// back, shortened at each end by the width of the neighbouring edge.
        /// </summary>
        protected PointF[] GetBorderBounds(float position, float extent1, float extent2, RectangleF parentClipBounds)
        {
            float width = this.style.Width;
            float inner1 = extent1 + (float)this.width1;
            float inner2 = extent2 - (float)this.width2;
            switch (this.edge)
            {
                case Border.Edge.Top:
                    return new[] { new PointF(extent1, position), new PointF(extent2, position), new PointF(inner2, position + width), new PointF(inner1, position + width) };
                case Border.Edge.Bottom:
                    return new[] { new PointF(extent1, position), new PointF(extent2, position), new PointF(inner2, position - width), new PointF(inner1, position - width) };
                case Border.Edge.Left:
                    return new[] { new PointF(position, extent1), new PointF(position, extent2), new PointF(position + width, inner2), new PointF(position + width, inner1) };
                default:
                    return new[] { new PointF(position, extent1), new PointF(position, extent2), new PointF(position - width, inner2), new PointF(position - width, inner1) };
            }
        }

        /// <summary>
        /// The part of the band that starts fromOuter of the width in from the outer line and ends
        /// fromInner of the width before the inner line.
        /// </summary>
        protected PointF[] GetStripeBounds(PointF[] bounds, float fromOuter, float fromInner)
        {
            float outer = fromOuter;
            float inner = 1 - fromInner;
            return new[]
            {
                Between(bounds[0], bounds[3], outer),
                Between(bounds[1], bounds[2], outer),
                Between(bounds[1], bounds[2], inner),
                Between(bounds[0], bounds[3], inner)
            };
        }

        private static PointF Between(PointF a, PointF b, float fraction)
        {
            return new PointF(a.X + (b.X - a.X) * fraction, a.Y + (b.Y - a.Y) * fraction);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                using (this.brush)
                {
                    this.brush = null;
                }
            }

            base.Dispose(disposing);
        }
    }

    /// <summary>
    /// A band in two halves of their own colours: the outer half and the inner half.
    /// </summary>
    internal abstract class Segment2Stripes : StripedSegment
    {
        protected Segment2Stripes(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }

        protected abstract void GetStripeColors(out Color color1, out Color color2);

        internal override void Draw(CanvasBase canvas, float position, float extent1, float extent2, RectangleF parentClipBounds)
        {
            Color color1;
            Color color2;
            GetStripeColors(out color1, out color2);
            PointF[] bounds = GetBorderBounds(position, extent1, extent2, parentClipBounds);
            using (Brush outer = new SolidBrush(color1))
            using (Brush inner = new SolidBrush(color2))
            {
                canvas.FillPolygonOnPage(outer, GetStripeBounds(bounds, 0f, 0.5f));
                canvas.FillPolygonOnPage(inner, GetStripeBounds(bounds, 0.5f, 0f));
            }
        }
    }

    /// <summary>
    /// A solid edge: the whole band in the border colour.
    /// </summary>
    internal class SolidSegment : StripedSegment
    {
        public SolidSegment(CanvasBase canvas, Border.Edge edge, LineStyle style, LineStyle line1, LineStyle line2)
            : base(canvas, edge, style, line1, line2)
        {
        }
    }
}
