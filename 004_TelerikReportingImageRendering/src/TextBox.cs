/*
 * Lays out, paginates and draws the text of one report text box. Init normalizes the text and
 * either fits it to whole lines of the client rectangle or measures it with GDI+, which fixes
 * TextBounds and the line height. During vertical pagination, CalculateElement works out for each
 * page which run of characters (starting at RenderedCharsCount, CharsToRenderCount long) and which
 * band of TextBounds fall on that page. The keep-together chain may move the box to the next page
 * when not even its first line fits. BeginRender creates the font, brush and format that Render
 * uses for the run, and EndRender disposes them.
 */
using System.Drawing;
using System.Diagnostics;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.ImageRendering.Borders;
using Telerik.Reporting.Processing;
using Telerik.Reporting.HtmlEngine;
using Font = System.Drawing.Font;

namespace Telerik.Reporting.ImageRendering
{
    internal class TextBox : ReportItem, ITextContainer
    {
        #region Members
        private Font font;
        private Brush textBrush;
        private StringFormat stringFormat;

        // The part of the text box where the text is going to be rendered.
        // The size of the text could be smaller.
        public RectangleRF TextBounds;
        /// <summary>
        /// Normalized text set by Init; after MeasureText it holds only the characters that fit the
        /// client rectangle. It stays null when the source needs text lines, which turns off the
        /// text handling in CalculateElement and KeepWithFirstTextLine.
        /// </summary>
        public string Text;
        /// <summary>
        /// Line spacing of the font from FontInfo, in the BitsGraphics page unit. It is used to
        /// snap heights to whole lines and to decide whether at least one line fits on a page.
        /// </summary>
        public float LineHeight;
        /// <summary>
        /// Set once MeasureText has computed TextBounds and applied the vertical alignment offset;
        /// Render reads it so the alignment is not applied twice.
        /// </summary>
        public bool Measured;

        /// <summary>
        /// RenderedCharsCount counts characters drawn on earlier pages. CharsToRenderCount and
        /// CharsToRenderBounds give the run for the current page and its client-relative band.
        /// </summary>
        public int RenderedCharsCount { get; protected set; }
        public int CharsToRenderCount { get; protected set; }
        public RectangleRF CharsToRenderBounds { get; protected set; }
        protected bool ShouldKeepTogether { get { return ((Processing.TextBox)this.Source).KeepTogether; } }
        #endregion

        #region Ctor

        public TextBox(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition) { }

        /// <summary>
        /// Releases the GDI objects even when EndRender was not reached. After EndRender the fields
        /// are null and the using blocks skip them.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                using (this.font)
                {
                    this.font = null;
                }

                using (this.textBrush)
                {
                    this.textBrush = null;
                }

                using (this.stringFormat)
                {
                    this.stringFormat = null;
                }
            }

            base.Dispose(disposing);
        }

        #endregion

        /// <summary>
        /// When the source asks for text lines, nothing is laid out here. Text stays null and
        /// CharsToRenderCount keeps its default of 0, so Render draws nothing.
        /// </summary>
        public override void Init()
        {
            base.Init();

            Processing.ITextContainer textContainer = (Processing.ITextContainer)this.Source;
            if (textContainer.NeedTextLines == false)
            {
                string text = TextBoxUtil.GetNormalizedText(textContainer);

                // This font is used only for metrics and measuring; the font used for drawing is
                // created again in BeginRender.
                using (Font font = Source.Style.Font.ToGdiFont())
                {
                    FontInfo fontInfo = FontInfo.Create(font, this.Composition.BitsGraphics.PageUnit, this.Composition.BitsGraphics.DpiX);
                    this.LineHeight = fontInfo.DrawLineSpacing;

                    Processing.TextBox textbox = (Processing.TextBox)this.Source;

                    VerticalAlign verticalAlign = textbox.Style.VerticalAlign;
                    // Multiline boxes that are top aligned or can grow take the client rectangle
                    // as their text bounds without measuring. Single-line boxes, and boxes with
                    // any other vertical alignment that cannot grow, are measured so the text can
                    // be aligned inside the box.
                    if ((verticalAlign == VerticalAlign.Top || textbox.CanGrow) && textbox.Multiline)
                    {
                        #region Top alignment - There is no need to measure text.

                        this.LayoutText(text, verticalAlign);

                        #endregion

                    }
                    else
                    {
                        #region Measure text - The size of the text box depends of the length of the text.

                        using (StringFormat format = this.Source.CreateStringFormat())
                        {
                            this.MeasureText(text, format, font);
                        }

                        #endregion
                    }
                }

                // The starting state assumes all the text goes on one page; CalculateElement
                // narrows it when the box is split.
                this.RenderedCharsCount = 0;
                this.CharsToRenderBounds = this.TextBounds;
                this.CharsToRenderCount = Text.Length;
            }
        }

        #region Layout Text methods

        private void LayoutText(string text, VerticalAlign verticalAlign)
        {
            RectangleRF clientRectangle = ((ITextContainer)this).ClientRectangle;

            // When vertical align is Top, the text box should contain whole lines of text.
            // The text bounds should include the overflow text.
            if (verticalAlign == VerticalAlign.Top)
            {
                // The height becomes LineHeight times the line count CalcLinesCount returns for
                // the current height, so the bounds hold whole lines only. For example, a count of
                // 3 with LineHeight 4 gives 12.
                clientRectangle.Height = TextRenderer.CalcLinesCount(clientRectangle.Height, this.LineHeight) * this.LineHeight;
            }

            this.Text = text;

            this.TextBounds = clientRectangle;
        }

        /// <summary>
        /// Characters beyond charactersFitted are dropped from Text for good, so later paging works
        /// only with what fits the client rectangle. Setting Measured makes
        /// MeasureIfStillNotMeasured skip any later measurement.
        /// </summary>
        internal void MeasureText(string text, StringFormat format, Font gdiFont)
        {
            int charactersFitted;

            //take into account tabs and new lines - case 161027
            TextBounds = TextRenderer.MeasureText(Composition.BitsGraphics, text, gdiFont, ((ITextContainer)this).ClientRectangle, format, out charactersFitted);
            this.Text = text.Substring(0, charactersFitted);

            ApplyTextAlignment(format);
            this.Measured = true;
        }

        /// <summary>
        /// Measures boxes that went through LayoutText on first need. It measures the current Text,
        /// so Init must already have set it.
        /// </summary>
        private void MeasureIfStillNotMeasured()
        {
            if (!Measured)
            {
                using (Font font = Source.Style.Font.ToGdiFont())
                {
                    using (StringFormat format = Source.CreateStringFormat())
                    {
                        MeasureText(Text, format, font);
                    }
                }
            }
        }

        /// <summary>
        /// Near leaves the measured bounds unchanged. For Center with a client top of 5, height 20
        /// and text height 8, newTop is 5 + 6 = 11 and TextBounds is offset down by 11; Far would
        /// give 5 + 12 = 17.
        /// </summary>
        private void ApplyTextAlignment(StringFormat format)
        {
            if (StringAlignment.Near == format.LineAlignment)
                return;

            RoundedFloat newTop = RoundedFloat.Zero;
            RectangleRF clientRect = ((ITextContainer)this).ClientRectangle;

            switch (format.LineAlignment)
            {
                case StringAlignment.Center:
                    {
                        newTop = clientRect.Top + (clientRect.Height - TextBounds.Height) / 2;
                        break;
                    }

                case StringAlignment.Far:
                    {
                        newTop = clientRect.Top + (clientRect.Height - TextBounds.Height);
                        break;
                    }
            }

            TextBounds.Offset(0f, newTop);
        }

        #endregion

        #region Measure and clip

        /// <summary>
        /// The split branch adds the run chosen on the previous call to RenderedCharsCount, so
        /// results depend on the calls arriving page after page in order.
        /// </summary>
        protected override void CalculateElement(
                Orientation orientation,
                RoundedFloat maxDistance)
        {
            if ((this.Text != null) && (orientation == Orientation.Vertical))
            {
                // A text box that fits on the page, or whose single line is taller than the page,
                // is drawn whole. The second case also keeps the asserts in
                // AdjustTextVerticalPosition and MeasureTextOnCurrentPage from being hit.
                if (TextEntirelyOnThePage(orientation) || this.LineHeight > this.CurrentPageBottom - this.CurrentPageTop)
                {
                    this.RenderedCharsCount = 0;
                    this.CharsToRenderBounds = this.TextBounds;
                    this.CharsToRenderCount = Text.Length;
                }
                else
                {
                    this.MeasureIfStillNotMeasured();
                    this.AdjustTextVerticalPosition();
                    // A box whose top lies above the current page top continues from an earlier
                    // page, so the run chosen there now counts as rendered.
                    if (this.AbsoluteTop < this.CurrentPageTop)
                    {
                        this.RenderedCharsCount += this.CharsToRenderCount;
                    }
                    int charactersFitted;
                    CharsToRenderBounds = MeasureTextOnCurrentPage(out charactersFitted);
                    this.CharsToRenderCount = charactersFitted;
                }

                // maxDistance is replaced by the bottom of the text bounds before the base
                // calculation, whatever value was passed in.
                maxDistance = this.TextBounds.Bottom;
            }

            base.CalculateElement(orientation, maxDistance);
        }

        protected bool TextEntirelyOnThePage(Orientation orientation)
        {
            RectangleRF toRect = this.RectangleToAbsolute(this.TextBounds);

            if (orientation == Orientation.Vertical)
            {
                return toRect.Top >= this.CurrentPageTop && toRect.Bottom <= this.CurrentPageBottom;
            }

            return toRect.Left >= this.CurrentPageLeft && toRect.Right <= this.CurrentPageRight;
        }

        /// <summary>
        /// When the page top cuts through the text, the text is shifted down so the cut falls on a
        /// line boundary. Example with diff 10 and lineHeight 4: if CalcLinesCount returns 2,
        /// hideLinesOffset is 8 and the text moves down 2, leaving exactly two lines above the page
        /// top. If it returns 3, moveTextOffset is -2 and nothing moves.
        /// </summary>
        internal void AdjustTextVerticalPosition()
        {
            Debug.Assert(this.Measured);
            Debug.Assert(this.LineHeight <= this.CurrentPageBottom - this.CurrentPageTop);

            var top = this.CurrentPageTop;
            var lineHeight = this.LineHeight;
            Debug.Assert(lineHeight <= this.CurrentPageBottom - top);

            var textRect = RectangleToAbsolute(TextBounds);
            if (textRect.Top < top && top < textRect.Bottom)
            {
                var diff = top - textRect.Top;
                var hideLinesOffset = lineHeight * TextRenderer.CalcLinesCount(diff, lineHeight);

                // try to move the text instead of moving the whole textbox
                // make sure that the text will not be moved less than with a whole line
                // aligning to the next readable position is better than showing only part of the text
                var moveTextOffset = diff - hideLinesOffset;
                if (moveTextOffset > 0)
                {
                    this.TextBounds.Offset(0f, moveTextOffset);
                }
            }
        }

        /// <summary>
        /// Clips the absolute text bounds to the page band; text at 100 to 160 on a page from 120
        /// to 150 gives a band of 120 to 150. The band is converted back to client coordinates, and
        /// the text still to be drawn (from RenderedCharsCount on) is measured inside it. A band
        /// shorter than one line yields no characters and an empty rectangle.
        /// </summary>
        internal RectangleF MeasureTextOnCurrentPage(out int charactersFitted)
        {
            Debug.Assert(Measured);
            Debug.Assert(LineHeight <= CurrentPageBottom - CurrentPageTop);

            RectangleRF bounds = RectangleToAbsolute(TextBounds);
            RoundedFloat textTop = RoundedFloat.Max(bounds.Y, CurrentPageTop);
            RoundedFloat textBottom = RoundedFloat.Min(bounds.Bottom, CurrentPageBottom);
            if (textBottom - textTop < LineHeight)
            {
                // if we cannot fit in at least one line in the page, don't show any text
                charactersFitted = 0;
                return RectangleF.Empty;
            }
            bounds.Y = textTop;
            bounds.Height = textBottom - textTop;
            bounds = RectangleToClient(bounds);

            using (Font font = Source.Style.Font.ToGdiFont())
            {
                using (StringFormat format = Source.CreateStringFormat())
                {
                    return TextRenderer.MeasureText(Composition.BitsGraphics, Text.Substring(RenderedCharsCount), font, bounds, format, out charactersFitted);
                }
            }
        }

        #endregion

        /// <summary>
        /// The base rule always applies horizontally, but vertically only when the source asks to
        /// be kept together. After that, the first non-null result of the base rule, the
        /// first-child rule and the first-line rule wins.
        /// </summary>
        protected override Adjustment KeepTogether(Orientation orientation)
        {
            Adjustment adjustment = null;
            if (orientation == Orientation.Horizontal || this.ShouldKeepTogether)
            {
                adjustment = base.KeepTogether(orientation);
            }

            if (adjustment == null)
            {
                adjustment = KeepTogetherWithFirstChild(orientation);
            }

            if (adjustment == null)
            {
                adjustment = KeepWithFirstTextLine(orientation);
            }

            return adjustment;
        }

        /// <summary>
        /// Moves the box to the next page when its first text line would cross the page bottom;
        /// page bottom 200, text top 197 and line height 5 give 202 &gt; 200. The check is skipped
        /// when one line is taller than the page, since moving could not make it fit.
        /// </summary>
        private Adjustment KeepWithFirstTextLine(Orientation orientation)
        {
            if (Orientation.Vertical == orientation && null != this.Text)
            {
                RoundedFloat bottom = this.CurrentPageBottom;
                RoundedFloat height = bottom - this.CurrentPageTop;
                float lineHeight = this.LineHeight;

                if (lineHeight <= height)
                {
                    this.MeasureIfStillNotMeasured();
                    RoundedFloat textBoundsTop = this.RectangleToAbsolute(this.TextBounds).Top;
                    if (textBoundsTop + lineHeight > bottom)
                    {
                        return this.MoveToTopOfNextPage();
                    }
                }
            }

            return null;
        }

        #region ITextContainer members

        public bool Multiline
        {
            get
            {
                Processing.ITextContainer tb = (Processing.ITextContainer)this.Source;
                return tb.Multiline;
            }
        }

        public double Angle
        {
            get
            {
                Processing.ITextContainer tb = (Processing.ITextContainer)this.Source;
                return tb.Angle;
            }
        }

        RectangleRF ITextContainer.ClientRectangle { get { return this.ClientRectangle; } }

        public Font Font
        {
            get
            {
                return this.font;
            }
        }

        public Brush TextBrush
        {
            get
            {
                return this.textBrush;
            }
        }

        public StringFormat StringFormat
        {
            get
            {
                return this.stringFormat;
            }
        }

        #endregion

        /// <summary>
        /// The font, brush and format exist only from BeginRender to EndRender. Render and the
        /// Font, TextBrush and StringFormat properties read them, and outside that window those
        /// properties return null.
        /// </summary>
        protected override void BeginRender()
        {
            base.BeginRender();
            this.font = this.Source.Style.Font.ToGdiFont();
            this.textBrush = new SolidBrush(Source.Style.Color);

            using (StringFormat format = Source.CreateStringFormat())
            {
                // The drawing format is derived from a temporary format that is disposed right
                // away.
                this.stringFormat = TextRenderer.CreateDrawingFormat(format);
            }
        }

        protected override void Render()
        {
            if (this.CharsToRenderCount > 0)
            {
                if (this.Measured)
                {
                    // Measured bounds already carry the vertical alignment from
                    // ApplyTextAlignment, so the format is reset to Near to keep the text from
                    // being shifted again inside CharsToRenderBounds.
                    this.StringFormat.LineAlignment = StringAlignment.Near;
                }

                // The run is cut out of Text using the page counters and drawn in
                // CharsToRenderBounds, converted from client to absolute to physical page
                // coordinates.
                this.Composition.Canvas.DrawStringMultiline(
                    this.Text.Substring(
                        this.RenderedCharsCount,
                        this.CharsToRenderCount),
                    this.Font,
                    this.TextBrush,
                    Composition.RectangleToPhysicalPage(RectangleToAbsolute(this.CharsToRenderBounds)),
                    this.StringFormat);
            }
        }

        protected override void EndRender()
        {
            using (this.font)
            {
                this.font = null;
            }

            using (this.textBrush)
            {
                this.textBrush = null;
            }

            using (this.stringFormat)
            {
                this.stringFormat = null;
            }

            base.EndRender();
        }

        #region RotatedTextImageContainer

        /// <summary>
        /// Presents a given image and client rectangle as a picture with Fit sizing. Composition,
        /// clipping and coordinate conversion are forwarded to the parent container.
        /// </summary>
        internal class RotatedTextImageContainer : IPictureContainer
        {
            #region Members

            private IPictureContainer parent;
            private Image image;
            private RectangleRF clientRectangle;

            #endregion

            #region Ctor

            public RotatedTextImageContainer(IPictureContainer parent, Image image, RectangleRF clientRectangle)
            {
                this.parent = parent;
                this.image = image;
                this.clientRectangle = clientRectangle;
            }

            #endregion

            #region IPictureContainer members

            IComposition IPictureContainer.Composition
            {
                get { return this.parent.Composition; }
            }

            RectangleRF IPictureContainer.ClientRectangle
            {
                get { return clientRectangle; }
            }

            ImageSizeMode IPictureContainer.Sizing
            {
                get { return ImageSizeMode.Fit; }
            }

            Image IPictureContainer.Image
            {
                get { return image; }
            }

            RectangleRF IPictureContainer.ClipToPage(RectangleRF rect)
            {
                return this.parent.ClipToPage(rect);
            }

            RectangleRF IPictureContainer.RectangleToAbsolute(RectangleRF rect)
            {
                return this.parent.RectangleToAbsolute(rect);
            }

            RectangleRF IPictureContainer.RectangleToClient(RectangleRF rc)
            {
                return this.parent.RectangleToClient(rc);
            }

            #endregion
        }

        #endregion
    }
}
