/*
 * Renders one line of text whose position and size were computed during processing, using the
 * font, brush, format and angle of its parent text container. Render draws the line on the page
 * canvas, rotated about the corner of its text bounds. TextToImage draws a set of such lines into
 * a 300 DPI bitmap instead. Background and border drawing are switched off, and vertical
 * keep-together is skipped for rotated text.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;

using System.Drawing;
using System.Drawing.Drawing2D;

using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class TextLine : RenderingElement
    {
        #region Overridden Properties

        public override string Name
        {
            get
            {
                return ((Processing.TextLine)this.Source).Text;
            }
        }
        #endregion

        #region Ctor

        public TextLine(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
            // KeepTogether and Render cast the parent to ITextContainer without a check.
            Debug.Assert(this.Parent is ITextContainer);
        }

        #endregion

        #region Public Properties

        public string Text
        {
            get
            {
                return ((Processing.TextLine)this.Source).Text;
            }
        }

        public RectangleF TextBoundingRect
        {
            get
            {
                return ((Processing.TextLine)this.Source).TextBoundingRect;
            }
        }

        public RectangleF TextBounds
        {
            get
            {
                return ((Processing.TextLine)this.Source).TextBounds;
            }
        }
        #endregion

        internal override bool SupportsBackground
        {
            get
            {
                return false;
            }
        }

        internal override bool SupportsBorder
        {
            get
            {
                return false;
            }
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (Orientation.Vertical == orientation)
            {
                double angle = ((ITextContainer)this.Parent).Angle;
                // An angle that is not a multiple of 180, such as 90 or 45, returns no adjustment,
                // so vertical keep-together never moves the line. Angles of 0 and 180 use the base
                // rule.
                if (angle % 180 != 0) //vertical text
                {
                    //until we fix the size estimation make sure that the text will not be moved up from top of the container
                    return null;
                }
            }
            return base.KeepTogether(orientation);
        }

        protected override void Render()
        {
            RectangleF renderBounds = (RectangleF)this.Parent.RectangleToAbsolute(this.TextBounds);
            RectangleF textBoundingRect = this.TextBoundingRect;
            ITextContainer container = (ITextContainer)this.Parent;
            CanvasBase canvas = this.Composition.Canvas;

            // The canvas state is saved before the translate and rotate and restored afterwards,
            // so the transforms affect this line only.
            object state = canvas.Save();

            // The element's offset from its bounding rectangle is added to the location of the
            // text bounds; Left 12 with a bounding rectangle Left of 10 moves the origin 2 to the
            // right.
            RoundedFloat deltaX = this.Left - textBoundingRect.Left;
            RoundedFloat deltaY = this.Top - textBoundingRect.Top;
            PointF location = renderBounds.Location;
            location.X = location.X + deltaX;
            location.Y = location.Y + deltaY;

            location = Composition.PointToPhysicalPage(location);

            canvas.TranslateTransform(location.X, location.Y);
            canvas.RotateTransform((float)container.Angle);
            // After the translation the text is drawn at the origin, so the rotation pivots on
            // that corner.
            canvas.DrawString(Text, container.Font, container.TextBrush, new RectangleF(0f, 0f, renderBounds.Width, renderBounds.Height), container.StringFormat);

            canvas.Restore(state);
        }

        public static Image TextToImage(RectangleRF bounds, IEnumerable<TextLine> textLines, Font font, Brush brush, StringFormat stringFormat, double angle)
        {
            // The bitmap size is the bounds in millimetres converted at 300 dots per inch (25.4 mm
            // per inch), so 50.8 mm becomes 600 pixels. The bitmap is returned to the caller, who
            // owns it.
            const int DpiImage = 300;
            int imageWidth = (int)Math.Round((float)(bounds.Width * DpiImage / (RoundedFloat)25.4));
            int imageHeight = (int)Math.Round((float)(bounds.Height * DpiImage / (RoundedFloat)25.4));

            Bitmap image = new Bitmap(imageWidth, imageHeight);
            image.SetResolution(DpiImage, DpiImage);
            using (StringFormat format = TextRenderer.CreateDrawingFormat(stringFormat))
            {
                using (Graphics canvas = Graphics.FromImage(image))
                {
                    // The millimetre page unit lets the transforms use the same millimetre values
                    // as bounds and the text lines.
                    canvas.PageUnit = GraphicsUnit.Millimeter;
                    foreach (var textLine in textLines)
                    {
                        GraphicsState state = canvas.Save();

                        // Each line is placed relative to bounds.Left and bounds.Top, so the
                        // bitmap's origin is the corner of bounds. The state is saved per line so
                        // translations and rotations do not pile up across lines.
                        var deltaXY = new PointF((float)(textLine.Left - textLine.TextBoundingRect.Left - bounds.Left), (float)(textLine.Top - textLine.TextBoundingRect.Top - bounds.Top));
                        canvas.TranslateTransform(deltaXY.X, deltaXY.Y);
                        canvas.TranslateTransform(textLine.TextBounds.Left, textLine.TextBounds.Top);
                        canvas.RotateTransform((float)angle);
                        canvas.DrawString(textLine.Text, font, brush, new RectangleF(0f, 0f, textLine.TextBounds.Width, textLine.TextBounds.Height), format);

                        canvas.Restore(state);
                    }
                }
            }

            return image;
        }
    }
}
