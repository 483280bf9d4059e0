/*
 * Builds a GDI+ GraphicsPath from a shape's line, Bézier and ellipse segments and draws it with a
 * pen and brush taken from a report style. The static Render overloads create and dispose the pen
 * and brush around a single draw. They can target a report canvas, a Graphics, or a bitmap drawn
 * in millimetre units at high quality. A renderer instance only uses the pen and brush it is given
 * and does not dispose them.
 */
using System.Drawing;
using System.Drawing.Drawing2D;

using Telerik.Reporting.Drawing.Shapes;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Services;
namespace Telerik.Reporting.ImageRendering
{
    class ShapeRenderer
    {
        private Pen pen;
        private Brush brush;

        public static void Render(CanvasBase canvas, ShapeBase shape, Style style)
        {
            // Lines keep a centred stroke. Closed shapes use an inset pen so the stroke stays
            // inside their bounds.
            using (Pen pen = CreatePen(style, !(shape is LineShape)))
            {
                using (Brush brush = CreateBrush(style))
                {
                    ShapeRenderer renderer = new ShapeRenderer(pen, brush);
                    renderer.Draw(canvas, shape);
                }
            }
        }

        public static void Render(Graphics g, ShapeBase shape, Style style)
        {
            using (Pen pen = CreatePen(style, !(shape is LineShape)))
            {
                using (Brush brush = CreateBrush(style))
                {
                    ShapeRenderer renderer = new ShapeRenderer(pen, brush);
                    renderer.Draw(g, shape);
                }
            }
        }

        public static void Render(Bitmap bitmap, ShapeBase shape, Style style)
        {
            using (Graphics g = Graphics.FromImage(bitmap))
            {
                // Millimetre units match the pen width, which CreatePen gives in millimetres.
                g.PageUnit = GraphicsUnit.Millimeter;
                g.SmoothingMode = SmoothingMode.HighQuality;
                g.CompositingQuality = CompositingQuality.HighQuality;

                Render(g, shape, style);
            }
        }

        public ShapeRenderer(Pen pen, Brush brush)
        {
            this.pen = pen;
            this.brush = brush;
        }

        /// <summary>
        /// The shape's bounds are swapped in only for this draw and then put back, so the shape
        /// keeps its own bounds afterward.
        /// </summary>
        public void Draw(CanvasBase canvas, ShapeBase shape, Rectangle bounds)
        {
            RectangleF previous = shape.Bounds;

            shape.Bounds = bounds;
            this.Draw(canvas,shape);

            shape.Bounds = previous;
        }

        public void Draw(CanvasBase canvas, ShapeBase shape)
        {
            using (GraphicsPath path = CreateGraphicsPath(shape))
            {
                canvas.DrawPath(pen, brush, path);
            }
        }

        public void Draw(Graphics g, ShapeBase shape)
        {
            using (GraphicsPath path = CreateGraphicsPath(shape))
            {
                // The fill is drawn first so the outline paints over its edge. A null pen or brush
                // skips that part.
                if (this.brush != null)
                {
                    g.FillPath(this.brush, path);
                }

                if (this.pen != null)
                {
                    g.DrawPath(this.pen, path);
                }
            }
        }

        private static Pen CreatePen(Style style, bool useInsetPen)
        {
            // The width comes from the style's line width in millimetres.
            Pen p = new Pen(style.Color, style.LineWidth.ToMm());
           
			switch (style.LineStyle)
            {
                case LineStyle.Dashed:
                    p.DashStyle = DashStyle.Dash;
                    break;
                case LineStyle.Dotted:
                    p.DashStyle = DashStyle.Dot;
                    break;
                // Any line style other than dashed or dotted is drawn solid.
                default:
                    p.DashStyle = DashStyle.Solid;
                    break;
            }

            if (useInsetPen)
            {
                p.Alignment = PenAlignment.Inset;
            }

            return p;
        }

        private static Brush CreateBrush(Style style)
        {
            return new SolidBrush(style.BackgroundColor);
        }

        /// <summary>
        /// Segments are added in the shape's enumeration order. Types other than line, Bézier and
        /// ellipse are skipped. The caller disposes the returned path.
        /// </summary>
        private GraphicsPath CreateGraphicsPath(ShapeBase shape)
        {
            GraphicsPath path = new GraphicsPath();
            foreach (IShapeSegment s in shape)
            {
                if (s is LineSegment)
                {
                    this.AddLine(path, s as LineSegment);
                }
                else if (s is BezierSegment)
                {
                    this.AddBezier(path, s as BezierSegment);
                }
                else if (s is Ellipse)
                {
                    this.AddEllipse(path, s as Ellipse);
                }
            }

            return path;
        }

        private void AddLine(GraphicsPath path, LineSegment segment)
        {
            path.AddLine(segment.StartPoint, segment.EndPoint);
        }

        private void AddBezier(GraphicsPath path, BezierSegment segment)
        {
            path.AddBezier(segment.StartPoint, segment.ControlPoint1, segment.ControlPoint2, segment.EndPoint);
        }

        private void AddEllipse(GraphicsPath path, Ellipse segment)
        {
            path.AddEllipse(segment.Rectangle);
        }
    }
}
