/*
 * Lays out a whitespace node as text, but only onto a line that is already open, so whitespace
 * never starts a line by itself.
 */
using System.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class WhitespaceNodeLayoutEngine : TextLayoutEngine
    {
        public WhitespaceNodeLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
        }

        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            if (!this.LineManager.ExistsCurrentLine)
            {
                return;
            }

            base.Layout(g, zoom, width, maxBottom);
        }
    }
}
