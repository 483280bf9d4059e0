/*
 * Block layout for a list that first sets top and bottom margins of 1.33 em of the zoomed source
 * font and a symbol column of 40 pixels in page units times zoom, then lays its children out as a
 * normal block.
 */
using System.Drawing;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class ListLayoutEngine : BlockLayoutEngine
    {
        float listSymbolWidth = 0;

        public ListLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
        }

        public float ListSymbolWidth
        {
            get { return this.listSymbolWidth; }
        }

        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            this.InitializeLayoutElement(g, zoom);
            float gap = 1.33f * GraphicalUtility.GetEmSizeGraphicalUnits(
                GraphicalUtility.CreateZoomedFont(this.Source.Style.Font, zoom), 
                g.PageUnit, 
                g.DpiX);

            this.LayoutElement.Measurements.MarginTop = gap;
            this.LayoutElement.Measurements.MarginBottom = gap;

            // Set before base.Layout because each ListItemLayoutEngine reads it while the children
            // are laid out.
            this.listSymbolWidth = (40f * GraphicalUtility.PixelToGraphicalUnit(g.PageUnit, g.DpiX)) * zoom;

            base.Layout(g, zoom, width, maxBottom);
        }
    }
}
