/*
 * Forwards every drawing call of the canvas to the current page's PDF graphics, scaling each
 * length from millimetres to points on the way, for example 10 mm × 2.8346457 ≈ 28.35 pt.
 * Coordinates, rectangles, points and pen widths are scaled, while angles, paths and image source
 * rectangles pass through unchanged. Save, Restore and IntersectClip share one state object, so a
 * clip is undone by handing its returned state to Restore. Background images are tiled by clipping
 * to the target, drawing whole tiles and restoring.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;
using Telerik.Reporting.Pdf.Drawing;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// Draws on the PDF graphics of the current page, turning millimetres into points. Paths come
    /// already in points (Shape converts them for PDF); pen widths come in millimetres.
    /// </summary>
    internal class CanvasPdf : CanvasBase
    {
        /// <summary>
        /// Points per millimetre: 72 points per inch divided by 25.4 mm per inch.
        /// </summary>
        internal const float PointsPerMm = 2.8346457f;

        public CanvasPdf(CompositionPdf composition)
            : base(composition)
        {
        }

        private PdfGraphics Pdf
        {
            get { return ((CompositionPdf)this.Composition).PdfGraphics; }
        }

        public override object Save()
        {
            return this.Pdf.Save();
        }

        public override void Restore(object state)
        {
            this.Pdf.Restore(state);
        }

        public override void TranslateTransform(float dx, float dy)
        {
            this.Pdf.TranslateTransform(dx * PointsPerMm, dy * PointsPerMm);
        }

        public override void RotateTransform(float angle)
        {
            // Degrees carry no unit of length, so the angle is passed as it is.
            this.Pdf.RotateTransform(angle);
        }

        public override object IntersectClip(RectangleF rect)
        {
            // The state is taken before clipping, so Restore with it removes this clip and any
            // later changes together.
            object state = this.Pdf.Save();
            this.Pdf.IntersectClip(ToPoints(rect));
            return state;
        }

        public override void DrawString(string text, Font font, Brush brush, RectangleF rect, StringFormat format)
        {
            this.Pdf.DrawString(text, font, brush, ToPoints(rect), format);
        }

        public override void DrawStringMultiline(string text, Font font, Brush brush, RectangleF rect, StringFormat format)
        {
            this.Pdf.DrawString(text, font, brush, ToPoints(rect), format);
        }

        public override void DrawPath(Pen pen, Brush brush, GraphicsPath path)
        {
            // A widened copy is drawn with and then disposed, so the caller's pen keeps its width
            // in millimetres.
            using (Pen points = ToPoints(pen))
            {
                this.Pdf.DrawPath(points, brush, path);
            }
        }

        public override void DrawLine(Pen pen, float x1, float y1, float x2, float y2)
        {
            using (Pen points = ToPoints(pen))
            {
                this.Pdf.DrawLine(points, new PointF(x1 * PointsPerMm, y1 * PointsPerMm), new PointF(x2 * PointsPerMm, y2 * PointsPerMm));
            }
        }

        protected override void FillRectangle(Brush brush, RectangleF rect)
        {
            this.Pdf.FillRectangle(brush, ToPoints(rect));
        }

        protected override void FillPolygon(Brush brush, PointF[] points)
        {
            this.Pdf.FillPolygon(brush, Array.ConvertAll(points, p => new PointF(p.X * PointsPerMm, p.Y * PointsPerMm)));
        }

        protected override void DrawImage(Image image, RectangleF dest, RectangleF source)
        {
            // Only the destination is scaled; source stays in image pixels.
            this.Pdf.DrawImage(image, ToPoints(dest), source);
        }

        /// <summary>
        /// Tiles the image from the top left of rect at its own resolution, clipped to rect.
        /// </summary>
        protected override void DrawBackgroundImage(Image image, RectangleF rect, BackgroundRepeat repeat)
        {
            // Tile size in millimetres at the image's own resolution: a 120 px image at 96 dpi
            // gives 31.75 mm.
            float width = image.Width * 25.4f / image.HorizontalResolution;
            float height = image.Height * 25.4f / image.VerticalResolution;
            // With RepeatX, a 100 mm wide rect needs Math.Ceiling(100 / 31.75) = 4 columns, and
            // the clip cuts the last one; without it a single tile is drawn.
            int columns = (repeat & BackgroundRepeat.RepeatX) != 0 ? (int)Math.Ceiling(rect.Width / width) : 1;
            int rows = (repeat & BackgroundRepeat.RepeatY) != 0 ? (int)Math.Ceiling(rect.Height / height) : 1;
            // Goes through this class's IntersectClip, which scales rect itself, so rect stays in
            // millimetres here, as it does for DrawImage below.
            object state = this.IntersectClip(rect);
            var source = new RectangleF(0, 0, image.Width, image.Height);
            for (int row = 0; row < rows; row++)
            {
                for (int column = 0; column < columns; column++)
                {
                    this.DrawImage(image, new RectangleF(rect.X + column * width, rect.Y + row * height, width, height), source);
                }
            }

            // Must follow the tiles, or the clip would go on cutting everything drawn later on the
            // page.
            this.Restore(state);
        }

        private static RectangleF ToPoints(RectangleF rect)
        {
            return new RectangleF(rect.X * PointsPerMm, rect.Y * PointsPerMm, rect.Width * PointsPerMm, rect.Height * PointsPerMm);
        }

        private static Pen ToPoints(Pen pen)
        {
            // The clone is owned by the caller of ToPoints, which disposes it.
            Pen points = (Pen)pen.Clone();
            points.Width = pen.Width * PointsPerMm;
            return points;
        }
    }
}
