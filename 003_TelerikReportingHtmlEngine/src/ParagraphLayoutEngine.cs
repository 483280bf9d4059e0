/*
 * Lays out a P element as a block whose top and bottom margins both equal 1.33 times the em size
 * of its zoomed font.
 */
using System.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class ParagraphLayoutEngine : BlockLayoutEngine
    {
        public ParagraphLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
        }

        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            float fontSize = 1.33f * GraphicalUtility.GetEmSizeGraphicalUnits(
                                     GraphicalUtility.CreateZoomedFont(this.Source.Style.Font, zoom),
                                     g.PageUnit,
                                     g.DpiX);

            // The element must exist before its margins are set, and the margins are set before
            // base.Layout runs; an em size of 12 gives both margins 15.96.
            this.InitializeLayoutElement(g, zoom);
            this.LayoutElement.Measurements.MarginTop = fontSize;
            this.LayoutElement.Measurements.MarginBottom = fontSize;
            base.Layout(g, zoom, width, maxBottom);
        }
    }
}
