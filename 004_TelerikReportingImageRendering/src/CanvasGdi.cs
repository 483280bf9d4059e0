using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;
using Telerik.Reporting.HtmlEngine;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// Draws on the Graphics of the page image, whose unit is the millimetre. Text, images, lines
    /// and paths are drawn in pixels (text with its font in pixels, lines and paths scaled with
    /// their pens): libgdiplus draws no text into a rectangle in other units, draws a font in
    /// points at 96 dpi, places images as if the unit were the pixel, and draws pens too thin.
    /// </summary>
    internal class CanvasGdi : CanvasBase
    {
        public CanvasGdi(CompositionBase composition)
            : base(composition)
        {
        }

        public override object Save()
        {
            return this.Graphics.Save();
        }

        public override void Restore(object state)
        {
            this.Graphics.Restore((GraphicsState)state);
        }

        public override void TranslateTransform(float dx, float dy)
        {
            this.Graphics.TranslateTransform(dx, dy);
        }

        public override void RotateTransform(float angle)
        {
            this.Graphics.RotateTransform(angle);
        }

        public override object IntersectClip(RectangleF rect)
        {
            GraphicsState state = this.Graphics.Save();
            this.Graphics.IntersectClip(rect);
            return state;
        }

        public override void DrawString(string text, Font font, Brush brush, RectangleF rect, StringFormat format)
        {
            this.InPixels(k =>
            {
                using (Font pixelFont = TextRenderer.FontInPixels(font, this.Graphics.DpiY))
                {
                    this.Graphics.DrawString(text, pixelFont, brush, Scale(rect, k), format);
                }
            });
        }

        public override void DrawStringMultiline(string text, Font font, Brush brush, RectangleF rect, StringFormat format)
        {
            this.DrawString(text, font, brush, rect, format);
        }

        public override void DrawPath(Pen pen, Brush brush, GraphicsPath path)
        {
            this.InPixels(k =>
            {
                this.Graphics.ScaleTransform(k, k);
                this.Graphics.FillPath(brush, path);
                this.Graphics.DrawPath(pen, path);
            });
        }

        public override void DrawLine(Pen pen, float x1, float y1, float x2, float y2)
        {
            this.InPixels(k =>
            {
                this.Graphics.ScaleTransform(k, k);
                this.Graphics.DrawLine(pen, x1, y1, x2, y2);
            });
        }

        protected override void FillRectangle(Brush brush, RectangleF rect)
        {
            this.Graphics.FillRectangle(brush, rect);
        }

        protected override void FillPolygon(Brush brush, PointF[] points)
        {
            this.Graphics.FillPolygon(brush, points);
        }

        protected override void DrawImage(Image image, RectangleF dest, RectangleF source)
        {
            this.InPixels(k => this.Graphics.DrawImage(image, Scale(dest, k), source, GraphicsUnit.Pixel));
        }

        protected override void DrawBackgroundImage(Image image, RectangleF rect, BackgroundRepeat repeat)
        {
            this.InPixels(k => GraphicalUtility.DrawBackgroundImage(this.Graphics, image, Scale(rect, k), repeat, 1));
        }

        /// <summary>
        /// Runs draw with the page unit set to Pixel, passing the pixels per millimetre. The
        /// transform and the clip are moved to pixels (libgdiplus drops the clip when the
        /// transform is set), and all three are restored afterwards.
        /// </summary>
        private void InPixels(Action<float> draw)
        {
            Graphics g = this.Graphics;
            float k = g.DpiX / 25.4f;
            GraphicsUnit unit = g.PageUnit;
            RectangleF clip = g.ClipBounds;
            bool clipped = !g.IsClipEmpty && !g.Clip.IsInfinite(g);
            GraphicsState state = g.Save();
            try
            {
                float[] m;
                using (Matrix transform = g.Transform)
                {
                    m = transform.Elements;
                }

                g.PageUnit = GraphicsUnit.Pixel;
                using (var pixels = new Matrix(m[0], m[1], m[2], m[3], m[4] * k, m[5] * k))
                {
                    g.Transform = pixels;
                }

                if (clipped)
                {
                    g.SetClip(Scale(clip, k));
                }

                draw(k);
            }
            finally
            {
                g.Restore(state);
                g.PageUnit = unit;
            }
        }

        private static RectangleF Scale(RectangleF rect, float k)
        {
            return new RectangleF(rect.X * k, rect.Y * k, rect.Width * k, rect.Height * k);
        }
    }
}
