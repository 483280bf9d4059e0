using System;
using System.Drawing;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// Measures and draws the text of text items. Lengths are in millimetres; the measuring itself
    /// runs in pixels with the font in pixels, as libgdiplus measures no text in other units and
    /// measures a font in points at 96 dpi.
    /// </summary>
    internal static class TextRenderer
    {
        /// <summary>
        /// The number of whole lines of lineHeight in height.
        /// </summary>
        public static int CalcLinesCount(float height, float lineHeight)
        {
            return (int)Math.Floor(height / lineHeight + 1e-3f);
        }

        /// <summary>
        /// A drawing format that the caller owns, made from the template; a last line that shows
        /// only in part is still drawn.
        /// </summary>
        public static StringFormat CreateDrawingFormat(StringFormat template)
        {
            StringFormat format = new StringFormat(template);
            format.FormatFlags &= ~StringFormatFlags.LineLimit;
            return format;
        }

        /// <summary>
        /// Measures how much of the text fits in bounds in whole lines, new lines and tabs
        /// included. Returns bounds with the height of the text that fits.
        /// </summary>
        public static RectangleRF MeasureText(Graphics g, string text, Font font, RectangleRF bounds, StringFormat format, out int charactersFitted)
        {
            float k = g.DpiY / 25.4f;
            GraphicsUnit unit = g.PageUnit;
            g.PageUnit = GraphicsUnit.Pixel;
            try
            {
                using (Font pixelFont = FontInPixels(font, g.DpiY))
                using (StringFormat measureFormat = new StringFormat(format))
                {
                    measureFormat.FormatFlags |= StringFormatFlags.LineLimit;
                    int lines;
                    SizeF size = g.MeasureString(text, pixelFont, new SizeF(bounds.Width * k, bounds.Height * k), measureFormat, out charactersFitted, out lines);
                    return new RectangleRF(bounds.X, bounds.Y, bounds.Width, size.Height / k);
                }
            }
            finally
            {
                g.PageUnit = unit;
            }
        }

        /// <summary>
        /// The font sized in pixels at dpi, which the caller owns.
        /// </summary>
        public static Font FontInPixels(Font font, float dpi)
        {
            return new Font(font.FontFamily, font.SizeInPoints * dpi / 72, font.Style, GraphicsUnit.Pixel);
        }

        /// <summary>
        /// Draws text in rect, in page coordinates, turned by angle degrees about the centre of
        /// rect.
        /// </summary>
        public static void DrawText(CanvasBase canvas, string text, Font font, Brush brush, RectangleF rect, float angle, StringFormat format)
        {
            object state = canvas.Save();
            canvas.TranslateTransform(rect.X + rect.Width / 2, rect.Y + rect.Height / 2);
            canvas.RotateTransform(angle);
            bool upright = angle % 180 == 0;
            float width = upright ? rect.Width : rect.Height;
            float height = upright ? rect.Height : rect.Width;
            canvas.DrawString(text, font, brush, new RectangleF(-width / 2, -height / 2, width, height), format);
            canvas.Restore(state);
        }
    }
}
