/*
 * Lays out a line break. It makes sure a line is open, then appends a zero-width newline element
 * whose height and baseline come from the node's zoomed font. Finally it closes the line, so the
 * content that follows starts on a new one.
 */
using System;
using System.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class BreakNodeLayoutEngine : TextLayoutEngine
    {
        public BreakNodeLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
        }

        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            if (!this.LineManager.ExistsCurrentLine)
            {
                this.LineManager.NewLine();
            }

            Drawing.Style style = this.Source.Style;

            using (Font font = GraphicalUtility.CreateZoomedFont(style.Font, zoom))
            {
                FontInfo fontInfo = FontInfo.Create(font, g.PageUnit, g.DpiX);

                // Width 0 keeps the break from taking any horizontal space, and only its line
                // spacing adds to the line's height.
                this.LineManager.AddItem(new TextLayoutElement(
                    Environment.NewLine,
                    0,
                    fontInfo.DrawLineSpacing,
                    fontInfo.BaseLine,
                    this.Source));
            }

            this.LineManager.CompleteLine();
        }
    }
}
