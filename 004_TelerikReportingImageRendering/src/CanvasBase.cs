using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// The drawing surface of a composition. Methods named ...OnPage take logical coordinates in
    /// millimetres and move them onto the current physical page; the others take physical page
    /// coordinates in millimetres.
    /// </summary>
    internal abstract class CanvasBase
    {
        private readonly CompositionBase composition;

        protected CanvasBase(CompositionBase composition)
        {
            this.composition = composition;
        }

        /// <summary>
        /// The Graphics of the current page image; null where the output has none.
        /// </summary>
        public Graphics Graphics { get; set; }

        protected CompositionBase Composition
        {
            get { return this.composition; }
        }

        public abstract object Save();

        public abstract void Restore(object state);

        public abstract void TranslateTransform(float dx, float dy);

        public abstract void RotateTransform(float angle);

        /// <summary>
        /// Narrows the clip to rect and returns what Restore needs to bring the old clip back.
        /// </summary>
        public abstract object IntersectClip(RectangleF rect);

        public abstract void DrawString(string text, Font font, Brush brush, RectangleF rect, StringFormat format);

        /// <summary>
        /// Draws text broken into lines that fit the width of rect.
        /// </summary>
        public abstract void DrawStringMultiline(string text, Font font, Brush brush, RectangleF rect, StringFormat format);

        /// <summary>
        /// Fills the path, then strokes it.
        /// </summary>
        public abstract void DrawPath(Pen pen, Brush brush, GraphicsPath path);

        public abstract void DrawLine(Pen pen, float x1, float y1, float x2, float y2);

        protected abstract void FillRectangle(Brush brush, RectangleF rect);

        protected abstract void FillPolygon(Brush brush, PointF[] points);

        /// <summary>
        /// Draws the part source, in pixels of the image, into dest.
        /// </summary>
        protected abstract void DrawImage(Image image, RectangleF dest, RectangleF source);

        protected abstract void DrawBackgroundImage(Image image, RectangleF rect, BackgroundRepeat repeat);

        /// <summary>
        /// Draws one laid out run of text, kept on one line.
        /// </summary>
        public void DrawStringOnPage(string text, Font font, Brush brush, RectangleF rect, StringFormat format)
        {
            using (StringFormat line = new StringFormat(format))
            {
                line.FormatFlags |= StringFormatFlags.NoWrap;
                this.DrawString(text, font, brush, this.composition.RectangleToPhysicalPage(rect), line);
            }
        }

        /// <summary>
        /// source is in millimetres of the image at its own resolution.
        /// </summary>
        public void DrawImageOnPage(Image image, RectangleF dest, RectangleF source)
        {
            float scaleX = image.HorizontalResolution / 25.4f;
            float scaleY = image.VerticalResolution / 25.4f;
            var pixels = new RectangleF(source.X * scaleX, source.Y * scaleY, source.Width * scaleX, source.Height * scaleY);
            this.DrawImage(image, this.composition.RectangleToPhysicalPage(dest), pixels);
        }

        public void DrawLineOnPage(Pen pen, PointF a, PointF b)
        {
            PointF[] points = this.composition.PointsToPhysicalPage(new[] { a, b });
            this.DrawLine(pen, points[0].X, points[0].Y, points[1].X, points[1].Y);
        }

        public void FillPolygonOnPage(Brush brush, PointF[] points)
        {
            this.FillPolygon(brush, this.composition.PointsToPhysicalPage((PointF[])points.Clone()));
        }

        public void FillRectangleOnPage(Brush brush, RectangleRF rect)
        {
            this.FillRectangle(brush, this.composition.RectangleToPhysicalPage(rect));
        }

        public void DrawBackgroundImageOnPage(Image image, RectangleRF rect, BackgroundRepeat repeat)
        {
            this.DrawBackgroundImage(image, this.composition.RectangleToPhysicalPage(rect), repeat);
        }

        internal RectangleF RectangleToPhysicalPage(RectangleF rect)
        {
            return this.composition.RectangleToPhysicalPage(rect);
        }
    }

    /// <summary>
    /// Narrows the canvas clip to a logical rectangle for the scope of a using block; scopes nest.
    /// </summary>
    internal class CanvasClip : IDisposable
    {
        private readonly CanvasBase canvas;
        private readonly object state;

        public CanvasClip(CanvasBase canvas, RectangleRF rect)
        {
            this.canvas = canvas;
            this.state = canvas.IntersectClip(canvas.RectangleToPhysicalPage(rect));
        }

        public void Dispose()
        {
            this.canvas.Restore(this.state);
        }
    }
}
