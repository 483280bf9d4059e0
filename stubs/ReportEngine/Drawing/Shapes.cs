// The report engine host stand-in: shapes as a list of path segments, computed from the current Bounds.
using System.Collections;
using System.Collections.Generic;
using System.Drawing;

namespace Telerik.Reporting.Drawing.Shapes
{
    public interface IShapeSegment
    {
    }

    public class LineSegment : IShapeSegment
    {
        public LineSegment(PointF startPoint, PointF endPoint)
        {
            this.StartPoint = startPoint;
            this.EndPoint = endPoint;
        }

        public PointF StartPoint { get; private set; }

        public PointF EndPoint { get; private set; }
    }

    public class BezierSegment : IShapeSegment
    {
        public BezierSegment(PointF startPoint, PointF controlPoint1, PointF controlPoint2, PointF endPoint)
        {
            this.StartPoint = startPoint;
            this.ControlPoint1 = controlPoint1;
            this.ControlPoint2 = controlPoint2;
            this.EndPoint = endPoint;
        }

        public PointF StartPoint { get; private set; }

        public PointF ControlPoint1 { get; private set; }

        public PointF ControlPoint2 { get; private set; }

        public PointF EndPoint { get; private set; }
    }

    public class Ellipse : IShapeSegment
    {
        public Ellipse(RectangleF rectangle)
        {
            this.Rectangle = rectangle;
        }

        public RectangleF Rectangle { get; private set; }
    }

    /// <summary>
    /// The renderer sets Bounds to the rectangle on the page right before it reads the segments.
    /// </summary>
    public abstract class ShapeBase : IEnumerable<IShapeSegment>
    {
        public RectangleF Bounds { get; set; }

        protected abstract IEnumerable<IShapeSegment> CreateSegments(RectangleF bounds);

        public IEnumerator<IShapeSegment> GetEnumerator()
        {
            return this.CreateSegments(this.Bounds).GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return this.GetEnumerator();
        }
    }

    /// <summary>
    /// A horizontal line through the middle of the bounds.
    /// </summary>
    public class LineShape : ShapeBase
    {
        /// <summary>
        /// Unlike Telerik's LineShape, which is built with a LineDirection and can draw a vertical
        /// or diagonal line, this stub takes no direction and yields only this one segment.
        /// </summary>
        protected override IEnumerable<IShapeSegment> CreateSegments(RectangleF bounds)
        {
            float y = bounds.Top + bounds.Height / 2;
            yield return new LineSegment(new PointF(bounds.Left, y), new PointF(bounds.Right, y));
        }
    }

    public class EllipseShape : ShapeBase
    {
        protected override IEnumerable<IShapeSegment> CreateSegments(RectangleF bounds)
        {
            yield return new Ellipse(bounds);
        }
    }
}
