/*
 * Lays out one list item as a row of two boxes. The first is the item's content, laid out by a
 * nested BlockLayoutEngine and shifted right by the list's symbol width. The second is a marker
 * box holding the item's symbol, placed so its right margin ends where the content's first child
 * starts, with both boxes sharing one baseline. The item is stacked below the last box already in
 * the parent, with the larger of the two margins between them. The boxes are added only when the
 * content has height and the marker fits.
 */
using System.Drawing;
using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;
using System;

namespace Telerik.Reporting.HtmlEngine
{
    internal class ListItemLayoutEngine : NodeLayoutEngine
    {
        ListItemMarkerLayoutElement markerElement;
        NodeLayoutEngine contentLayoutEngine;

        /// <summary>
        /// Walks up the engine chain to the nearest ListLayoutEngine and returns its symbol width,
        /// which that engine sets before laying out its children. A list item with no list ancestor
        /// throws.
        /// </summary>
        private float GetMarkerWidth()
        {
            ListLayoutEngine parent = null;

            for (NodeLayoutEngine nodeEngine = this.ParentEngine; null != nodeEngine; nodeEngine = nodeEngine.ParentEngine)
            {
                if (nodeEngine is ListLayoutEngine)
                {
                    parent = (ListLayoutEngine)nodeEngine;
                    break;
                }
            }

            if (null == parent)
            {
                throw new Exception("List item must be in list.");
            }

            return parent.ListSymbolWidth;
        }

        public ListItemLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
        }

        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            this.InitializeLayoutElement(g, zoom);

            //No borders, padding and margins
            this.LayoutElement.Style = null;
            
            // The item takes the full width given; the content gets that width minus the marker
            // column.
            this.LayoutElement.Measurements.Width = width;

            float margin = 0;
            float parentBottom = 0;

            // Top is below the last box already placed in the parent, with margins collapsed to
            // the larger one; e.g. sibling bottom 40, sibling bottom margin 6 and own top margin 4
            // give Top 46.
            if (null != this.ParentEngine)
            {
                System.Collections.Generic.IList<LayoutElement> siblings = this.ParentEngine.LayoutElement.ChildElements;
                if (siblings.Count > 0)
                {
                    parentBottom = siblings[siblings.Count - 1].Measurements.Bottom;
                    margin = siblings[siblings.Count - 1].Measurements.MarginBottom;
                }
            }

            margin = Math.Max(margin, this.LayoutElement.Measurements.MarginTop);
            this.LayoutElement.Measurements.Top = parentBottom + margin;

            // Height left for content inside this item, measured from the item's own top.
            float availableClientHeight = maxBottom - this.LayoutElement.Measurements.Top - this.LayoutElement.Measurements.PadTop;
            
            float markerWidth = this.GetMarkerWidth();
            // The content engine has this engine as its container and lays out the same source
            // node as a block.
            this.contentLayoutEngine = new BlockLayoutEngine(this.Source, this);
            this.contentLayoutEngine.Layout(g, zoom, this.LayoutElement.Measurements.Width - markerWidth, availableClientHeight);
            this.contentLayoutEngine.LayoutElement.Display = Display.Block;
            this.contentLayoutEngine.LayoutElement.TagName = "";
            this.contentLayoutEngine.LayoutElement.Measurements.Left = markerWidth;

            // The marker is created after content layout because its left position depends on
            // where the content's first child landed.
            this.markerElement = CreateListItemMarker(g, zoom);
            this.markerElement.Measurements.Left =  CalculateMarkerLeft();

            // Symbol markers are left out of the baseline so the fixed-size bullet does not push
            // the text down; other markers can raise it.
            this.LayoutElement.Baseline = 
                this.LayoutElement.Measurements.PadTop + 
                Math.Max(contentLayoutEngine.LayoutElement.Baseline, markerElement.IsSymbol ? 0 : markerElement.Baseline);
            
            // Both boxes are moved so their baselines meet the item's ClientBaseline.
            this.contentLayoutEngine.LayoutElement.Measurements.Top = this.LayoutElement.ClientBaseline - this.contentLayoutEngine.LayoutElement.Baseline; ;
            this.markerElement.Measurements.Top = this.LayoutElement.ClientBaseline - this.markerElement.Baseline;

            // Partial layout is reported when the content did not fit or the marker's bottom
            // passes the available height.
            this.PartialLayout = this.contentLayoutEngine.PartialLayout || 
                this.markerElement.Measurements.Bottom > availableClientHeight;

            if (this.contentLayoutEngine.LayoutElement.Measurements.Height == 0 ||
                this.markerElement.Measurements.Bottom > availableClientHeight)
            {
            }
            else
            {
                this.LayoutElement.ChildElements.Add(this.contentLayoutEngine.LayoutElement);
                this.LayoutElement.ChildElements.Add(this.markerElement);

                // Height covers the content and, for non-symbol markers, the marker; the marker is
                // then cut to the client height below its top so it never extends past the item.
                this.LayoutElement.Measurements.Height = Math.Max(markerElement.IsSymbol ? 0 : this.markerElement.Measurements.Bottom,
                    this.contentLayoutEngine.LayoutElement.Measurements.Bottom);
                this.markerElement.Measurements.Height = Math.Min(this.markerElement.Measurements.Height, 
                    this.LayoutElement.Measurements.ClientHeight -  this.markerElement.Measurements.Top);
            }
        }

        /// <summary>
        /// Builds the marker from the item's symbol. It copies bold, italic, font name and color
        /// from the item and never underlines. Symbol markers, which are those of unordered lists,
        /// use a fixed 15pt size.
        /// </summary>
        private ListItemMarkerLayoutElement CreateListItemMarker(Graphics g, float zoom)
        {
            HtmlListItemNode source = (HtmlListItemNode)this.Source;
            ListItemMarkerLayoutElement markerElement = new ListItemMarkerLayoutElement(
                source.ItemSymbol, 0,0,0, source.ParentList is HtmlUnorderedListNode);

            Style sourceStyle = source.Style;
            markerElement.Style = new Style();
            markerElement.Style.Font.Bold = sourceStyle.Font.Bold;
            markerElement.Style.Font.Italic = sourceStyle.Font.Italic;
            markerElement.Style.Font.Underline = false;
            markerElement.Style.Font.Name = sourceStyle.Font.Name;
            markerElement.Style.Font.Size = markerElement.IsSymbol ? Unit.Point(15) : sourceStyle.Font.Size;
            markerElement.Style.Color = sourceStyle.Color;

            using (Font zoomedFont = GraphicalUtility.CreateZoomedFont(markerElement.Style.Font, zoom))
            {
                FontInfo fontInfo = FontInfo.Create(zoomedFont, g.PageUnit, g.DpiX);
                using (StringFormat format = GraphicalUtility.CreateMeasureStringFormat())
                {
                    // Measured with the zoomed font and no width limit so the marker stays on one
                    // line; height and baseline come from the font's line metrics.
                    SizeF size = g.MeasureString(
                        markerElement.Text, 
                        zoomedFont,
                        int.MaxValue,
                        format);

                    markerElement.Measurements.Width = size.Width;
                    markerElement.Measurements.Height = fontInfo.DrawLineSpacing;
                    markerElement.Baseline = fontInfo.BaseLine;
                }
            }

            // A gap of 5 pixels, converted to the page unit and scaled by zoom, becomes the
            // marker's right margin between marker and text.
            float gap = 5f * GraphicalUtility.PixelToGraphicalUnit(g.PageUnit, g.DpiX) * zoom;
            markerElement.Measurements.MarginRight = gap;

            return markerElement;
        }

        /// <summary>
        /// Returns the marker's left so that marker width plus gap end at the content's first
        /// child; e.g. content Left 30, first child Left 0, marker width 8 and gap 5 give 17. The
        /// local named markerWidth holds an x position.
        /// </summary>
        private float CalculateMarkerLeft()
        {
            float markerWidth = 0;

            markerWidth += this.contentLayoutEngine.LayoutElement.Measurements.Left;


            if (this.contentLayoutEngine.LayoutElement.ChildElements.Count > 0)//if content has text element, we can calculate what is the gap between the bullet and the text
            {
                markerWidth += this.contentLayoutEngine.LayoutElement.ChildElements[0].Measurements.Left;
            }

            return markerWidth - this.markerElement.Measurements.Width - this.markerElement.Measurements.MarginRight;
        }
    }
}
