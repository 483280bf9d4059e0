/*
 * Lays out a text node across lines. Layout creates the zoomed font and keeps its metrics, then
 * calls LayoutText again and again on the part of the text not yet placed, advancing by the count
 * it returns. LayoutText uses the container as an ILineManager to open and close lines, measures
 * how much text fits in the remaining width, and adds a TextLayoutElement for each piece it
 * places. A return of 0 means the line was closed and the same text is tried again on the next
 * line.
 */
using System;
using System.Drawing;
using System.Diagnostics;
using System.Reflection.Emit;
using System.Drawing.Drawing2D;
using System.Diagnostics.CodeAnalysis;

using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;

namespace Telerik.Reporting.HtmlEngine
{
    internal class TextLayoutElement : LayoutElement
    {
        public string Text { get; set; }

        public TextLayoutElement(string text, float width, float height, float baseline, HtmlNode node)
            : base(node == null ? null : node.Style)
        {
            this.Text = text;
            this.Measurements.Width = width;
            this.Measurements.Height = height;
            this.Baseline = baseline;
        }

        /// <summary>
        /// Newline text is printed as NEWLINE so that line breaks are visible in the output.
        /// </summary>
        protected override string PropertiesToString()
        {
            return string.Format(System.Globalization.CultureInfo.InvariantCulture,
                " Left='{0}' Top='{1}' Width='{2}' Height='{3}'  Text='{4}'",
                this.Measurements.Left,
                this.Measurements.Top,
                this.Measurements.Width,
                this.Measurements.Height,
                this.Text == Environment.NewLine ? "NEWLINE" : this.Text);
        }
    }

    internal class TextLayoutEngine : NodeLayoutEngine
    {
        #region Fields
        private HtmlTextNode textNode;
        private readonly ILineManager lineManager;
        private FontInfo fontInfo;
        #endregion

        #region Constructors
        public TextLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
            // The container engine must implement ILineManager; any other engine makes this cast
            // throw InvalidCastException.
            this.lineManager = (ILineManager)containerEngine;
        }
        #endregion

        #region Properties
        HtmlTextNode TextNode
        {
            get
            {
                if (this.textNode == null)
                {
                    this.textNode = (HtmlTextNode)this.Source;
                }

                return this.textNode;
            }
        }

        protected ILineManager LineManager
        {
            get { return this.lineManager; }
        }
        #endregion

        #region Methods
        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            Style style = this.TextNode.Style;

            using (Font font = GraphicalUtility.CreateZoomedFont(style.Font, zoom))
            {
                this.fontInfo = FontInfo.Create(font, g.PageUnit, g.DpiX);

                using (StringFormat stringFormat = GraphicalUtility.CreateMeasureStringFormat())
                {
                    int startIndex = 0;
                    int length = this.TextNode.Text.Length;
       
                    do
                    {
                        string text = this.TextNode.Text.Substring(startIndex);
                        startIndex += this.LayoutText(stringFormat, font, text, g);

                        // Once the parent is marked partial, the rest of the text stays unplaced
                        // and this engine is marked partial as well.
                        if (ParentEngine.PartialLayout)
                        {
                            PartialLayout = true;
                            break;
                        }
                    } while (startIndex < length);
                }
            }
        }
        /// <summary>
        /// Creates the Layout for the text. Returns the number of completely rendered characters of text.
        /// </summary>
        private int LayoutText(StringFormat stringFormat, Font font, string text, Graphics g)
        {
            // Becomes true only when this call opens the line itself, meaning the line is still
            // empty.
            bool layoutOnTheSameLine = false;

            if (this.LineManager.ExistsCurrentLine && this.LineManager.RemainingClientWidth <= 0)
            {
                this.LineManager.CompleteLine();
            }

            if (!this.LineManager.ExistsCurrentLine)
            {
                this.LineManager.NewLine();
                layoutOnTheSameLine = true;
            }

            // A leading space on a fresh line is dropped, and it still counts as one consumed
            // character.
            if (layoutOnTheSameLine && text.StartsWith(" "))
            {
                return 1;
            }

            int textLength = text.Length;

            int charFits;

            int lines;

            // Measures within the remaining width and one line height, so charFits is the number
            // of characters that fit on this line.
            SizeF textSize = g.MeasureString(text,
                                             font,
                                             new SizeF(this.LineManager.RemainingClientWidth, this.fontInfo.MeasureLineSpacing),
                                             stringFormat,
                                             out charFits, out lines);
            Debug.Assert(lines == 1);

            // On a fresh line at least one character is placed, so the text always advances.
            if (layoutOnTheSameLine && charFits == 0)
            {
                charFits = 1;
                textSize = g.MeasureString(text.Substring(0, 1), font, int.MaxValue, stringFormat);
            }

            #region Workaround truncated character at line end when the 2nd letter forces overflow of MeasureString.
            // On a line that already holds content, if one character fits but that character alone
            // measures wider, the line is closed and 0 is returned so the character is tried again
            // on a new line.
            if ((!layoutOnTheSameLine) && charFits == 1)
            {
                if (g.MeasureString(text.Substring(0, 1), font, int.MaxValue, stringFormat).Width > textSize.Width)
                {
                    this.LineManager.CompleteLine();
                    return 0;
                }
            }
            #endregion

            if (textLength == charFits)
            {
                this.LineManager.AddItem(new TextLayoutElement(text, textSize.Width, this.fontInfo.DrawLineSpacing, this.fontInfo.BaseLine, this.TextNode));

                // The line is closed here only when the text fills it exactly or overflows it;
                // otherwise later siblings can continue on it.
                if (this.LineManager.RemainingClientWidth <= 0)
                {
                    this.LineManager.CompleteLine();
                }

                return textLength;
            }

            int spaceIndex = text.IndexOf(' ');

            // When the text starts with a space and only that space fits, the line is closed and
            // the space is consumed.
            if (spaceIndex == 0 && charFits == 1)
            {
                this.LineManager.CompleteLine();
                return 1;
            }

            if (spaceIndex < 0)
            {
                spaceIndex = text.Length;
            }

            // If the first word does not fit on a line that already has content, the line is
            // closed and 0 is returned so the whole word moves to the next line; for example,
            // "hello world" with charFits 3 and spaceIndex 5.
            if (charFits < spaceIndex && !layoutOnTheSameLine)
            {
                this.LineManager.CompleteLine();
                return 0;
            }

            // Otherwise the prefix that fits is placed with trailing spaces trimmed, and the line
            // is closed. For example, "hello world" with charFits 6 places "hello" and returns 6,
            // so the next call starts at "world".
            var item = new TextLayoutElement(text.Substring(0, charFits).TrimEnd(),
                                textSize.Width,
                                this.fontInfo.DrawLineSpacing,
                                this.fontInfo.BaseLine,
                                this.TextNode);

            this.LineManager.AddItem(item);

            this.LineManager.CompleteLine();

            return charFits;
        }
        #endregion
    }
}
