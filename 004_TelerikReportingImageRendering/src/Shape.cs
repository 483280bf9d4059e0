/*
 * Draws a shape report item. Its client rectangle is converted to absolute coordinates, then to
 * physical-page coordinates, and to points for the PDF composition. It is then stored as the
 * shape's bounds and drawn by ShapeRenderer with the item's style. The element's background
 * painting is off, because the renderer fills the shape's path with the style's background colour.
 */
using System.Drawing;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    class Shape : ReportItem
    {
        public Shape(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        internal override bool SupportsBackground
        {
            get
            {
                return false;
            }
        }

        protected override void Render()
        {
            RectangleF rect = RectangleToAbsolute(ClientRectangle);
            rect = this.Composition.RectangleToPhysicalPage(rect);

            if (this.Composition is CompositionPdf)
            {
                rect = ToPoints(rect);
            }

            ((Processing.Shape)Source).ShapeType.Bounds = rect;
            // The source shape's bounds stay set to this page rectangle after drawing.
            ShapeRenderer.Render(this.Composition.Canvas, ((Processing.Shape)Source).ShapeType, Source.Style);
        }

        private static RectangleF ToPoints(RectangleF rectMm)
        {
            return new RectangleF(
                ToPoints(rectMm.Left),
                ToPoints(rectMm.Top),
                ToPoints(rectMm.Width),
                ToPoints(rectMm.Height));
        }

        private static float ToPoints(float coordinateMm)
        {
            // An inch is 72 points and 25.4 mm, so 25.4 mm becomes 72 points.
            return coordinateMm * 72 / 25.4F;
        }
    }
}
