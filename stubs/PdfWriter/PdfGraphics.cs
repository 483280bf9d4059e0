// The report engine host stand-in: drawing on a PDF page with System.Drawing pens, brushes, fonts,
// paths and images, handed on to PDFsharp. Coordinates, pen widths and paths are in points from the
// top left of the page. Text is broken into lines with the measuring Graphics, so the lines match
// what the renderer measured.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using PdfSharp.Drawing;

namespace Telerik.Reporting.Pdf.Drawing
{
    public class PdfGraphics : IDisposable
    {
        readonly XGraphics graphics;
        readonly Graphics measure;
        readonly PdfDocument document;

        public PdfGraphics(PdfPageDictionary page, Graphics measure)
        {
            this.graphics = XGraphics.FromPdfPage(page.Page);
            this.measure = measure;
            this.document = page.Document;
        }

        public object Save()
        {
            return this.graphics.Save();
        }

        public void Restore(object state)
        {
            this.graphics.Restore((XGraphicsState)state);
        }

        public void TranslateTransform(float dx, float dy)
        {
            this.graphics.TranslateTransform(dx, dy);
        }

        public void RotateTransform(float angle)
        {
            this.graphics.RotateTransform(angle);
        }

        public void IntersectClip(RectangleF rect)
        {
            this.graphics.IntersectClip(new XRect(rect.X, rect.Y, rect.Width, rect.Height));
        }

        public void FillRectangle(Brush brush, RectangleF rect)
        {
            XBrush xbrush = ToBrush(brush);
            if (xbrush != null)
            {
                this.graphics.DrawRectangle(xbrush, rect.X, rect.Y, rect.Width, rect.Height);
            }
        }

        public void FillPolygon(Brush brush, PointF[] points)
        {
            XBrush xbrush = ToBrush(brush);
            if (xbrush != null)
            {
                this.graphics.DrawPolygon(xbrush, ToPoints(points), XFillMode.Winding);
            }
        }

        public void DrawLine(Pen pen, PointF a, PointF b)
        {
            this.graphics.DrawLine(ToPen(pen), a.X, a.Y, b.X, b.Y);
        }

        /// <summary>
        /// Fills the path first, then strokes it.
        /// </summary>
        public void DrawPath(Pen pen, Brush brush, GraphicsPath path)
        {
            var xpath = new XGraphicsPath { FillMode = path.FillMode == FillMode.Winding ? XFillMode.Winding : XFillMode.Alternate };
            PointF[] points = path.PathPoints;
            byte[] types = path.PathTypes;
            for (int i = 0; i < points.Length; i++)
            {
                var type = (PathPointType)(types[i] & (byte)PathPointType.PathTypeMask);
                if (type == PathPointType.Start)
                {
                    xpath.StartFigure();
                }
                else if (type == PathPointType.Bezier3 && i + 2 < points.Length)
                {
                    xpath.AddBezier(ToPoint(points[i - 1]), ToPoint(points[i]), ToPoint(points[i + 1]), ToPoint(points[i + 2]));
                    i += 2;
                }
                else
                {
                    xpath.AddLine(ToPoint(points[i - 1]), ToPoint(points[i]));
                }

                if ((types[i] & (byte)PathPointType.CloseSubpath) != 0)
                {
                    xpath.CloseFigure();
                }
            }

            this.graphics.DrawPath(pen != null ? ToPen(pen) : null, brush != null ? ToBrush(brush) : null, xpath);
        }

        /// <summary>
        /// Draws the part source (in pixels of the image) into dest.
        /// </summary>
        public void DrawImage(Image image, RectangleF dest, RectangleF source)
        {
            int width = Math.Max(1, (int)Math.Round(source.Width));
            int height = Math.Max(1, (int)Math.Round(source.Height));
            using (var part = new Bitmap(width, height))
            using (var stream = new MemoryStream())
            {
                using (Graphics g = Graphics.FromImage(part))
                {
                    g.DrawImage(image, new RectangleF(0, 0, width, height), source, GraphicsUnit.Pixel);
                }

                part.Save(stream, ImageFormat.Png);
                stream.Position = 0;
                using (XImage ximage = XImage.FromStream(stream))
                {
                    this.graphics.DrawImage(ximage, dest.X, dest.Y, dest.Width, dest.Height);
                }
            }
        }

        /// <summary>
        /// Draws the text in rect, broken at spaces into lines that fit its width unless the format
        /// says NoWrap, and aligned as the format says.
        /// </summary>
        public void DrawString(string text, Font font, Brush brush, RectangleF rect, StringFormat format)
        {
            XBrush xbrush = ToBrush(brush);
            if (xbrush == null || string.IsNullOrEmpty(text))
            {
                return;
            }

            var style = (font.Bold ? XFontStyleEx.Bold : XFontStyleEx.Regular) | (font.Italic ? XFontStyleEx.Italic : XFontStyleEx.Regular)
                | (font.Underline ? XFontStyleEx.Underline : XFontStyleEx.Regular);
            var xfont = new XFont(font.FontFamily.Name, font.SizeInPoints, style, new XPdfFontOptions(this.document.FontEmbeddingMode));
            float lineHeight = font.FontFamily.GetLineSpacing(font.Style) * font.SizeInPoints / font.FontFamily.GetEmHeight(font.Style);
            bool wrap = (format.FormatFlags & StringFormatFlags.NoWrap) == 0;
            List<string> lines = this.BreakLines(text, font, wrap ? rect.Width : float.MaxValue);

            float top = rect.Y;
            float height = lines.Count * lineHeight;
            if (format.LineAlignment == StringAlignment.Center)
            {
                top += (rect.Height - height) / 2;
            }
            else if (format.LineAlignment == StringAlignment.Far)
            {
                top += rect.Height - height;
            }

            XStringFormat lineFormat = format.Alignment == StringAlignment.Center ? XStringFormats.TopCenter
                : format.Alignment == StringAlignment.Far ? XStringFormats.TopRight : XStringFormats.TopLeft;
            foreach (string line in lines)
            {
                this.graphics.DrawString(line, xfont, xbrush, new XRect(rect.X, top, rect.Width, lineHeight), lineFormat);
                top += lineHeight;
            }
        }

        public void Dispose()
        {
            this.graphics.Dispose();
        }

        List<string> BreakLines(string text, Font font, float width)
        {
            var lines = new List<string>();
            foreach (string paragraph in text.Replace("\r\n", "\n").Split('\n'))
            {
                string line = string.Empty;
                foreach (string word in paragraph.Split(' '))
                {
                    string candidate = line.Length == 0 ? word : line + " " + word;
                    if (line.Length > 0 && this.MeasureWidth(candidate, font) > width)
                    {
                        lines.Add(line);
                        candidate = word;
                    }

                    line = candidate;
                }

                lines.Add(line);
            }

            return lines;
        }

        /// <summary>
        /// The width in points, measured in pixels, as libgdiplus measures text only in Pixel units.
        /// </summary>
        float MeasureWidth(string text, Font font)
        {
            GraphicsUnit unit = this.measure.PageUnit;
            this.measure.PageUnit = GraphicsUnit.Pixel;
            try
            {
                return this.measure.MeasureString(text, font, PointF.Empty, StringFormat.GenericTypographic).Width * 72 / this.measure.DpiX;
            }
            finally
            {
                this.measure.PageUnit = unit;
            }
        }

        static XBrush ToBrush(Brush brush)
        {
            var solid = brush as SolidBrush;
            return solid != null && solid.Color.A > 0 ? new XSolidBrush(ToColor(solid.Color)) : null;
        }

        static XPen ToPen(Pen pen)
        {
            var xpen = new XPen(ToColor(pen.Color), pen.Width);
            switch (pen.DashStyle)
            {
                case DashStyle.Dash:
                    xpen.DashStyle = XDashStyle.Dash;
                    break;
                case DashStyle.Dot:
                    xpen.DashStyle = XDashStyle.Dot;
                    break;
            }

            return xpen;
        }

        static XColor ToColor(Color color)
        {
            return XColor.FromArgb(color.A, color.R, color.G, color.B);
        }

        static XPoint ToPoint(PointF point)
        {
            return new XPoint(point.X, point.Y);
        }

        static XPoint[] ToPoints(PointF[] points)
        {
            return Array.ConvertAll(points, ToPoint);
        }
    }
}
