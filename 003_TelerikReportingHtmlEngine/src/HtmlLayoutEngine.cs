/*
 * Lays out an HTML node tree inside a rectangle through NodeLayoutEngine and returns the resulting
 * LayoutElement. The element is placed at the rectangle's origin and then shifted vertically
 * according to the root style's VerticalAlign.
 */
using System;
using System.Drawing;
using System.Drawing.Text;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal static class HtmlLayoutEngine
    {
        /// <summary>
        /// Lays out at zoom 1.
        /// </summary>
        public static LayoutElement Layout(Graphics graphics, RectangleF bounds, Telerik.Reporting.Drawing.Style rootStyle, HtmlNode node, bool canGrow)
        {
            return Layout(graphics, bounds, rootStyle, node, canGrow, 1);
        }

        public static LayoutElement Layout(Graphics graphics, RectangleF bounds, Telerik.Reporting.Drawing.Style rootStyle, HtmlNode node, bool canGrow, float zoom)
        {
            NodeLayoutEngine nodeLayoutEngine = NodeLayoutEngine.Create(node, null);

            // With canGrow the height is unbounded (float.MaxValue); otherwise content is limited
            // to bounds.Height.
            float height = canGrow ? float.MaxValue : bounds.Height;
            nodeLayoutEngine.Layout(graphics, zoom, bounds.Width, height);

            LayoutElement layoutElement = nodeLayoutEngine.LayoutElement;

            layoutElement.Measurements.Left = bounds.X;
            layoutElement.Measurements.Top = bounds.Y;

            // Alignment applies only when the engine reports a full layout. Spare height is
            // clamped at zero, so content taller than the bounds stays top-aligned. With bounds
            // 100 high and content 40, Middle moves it down 30 and Bottom moves it down 60.
            if (!nodeLayoutEngine.PartialLayout)
            {
                switch (rootStyle.VerticalAlign)
                {
                    case VerticalAlign.Middle:
                        layoutElement.Measurements.Top += Math.Max(bounds.Height - layoutElement.Measurements.Height, 0) / 2;
                        break;
                    case VerticalAlign.Bottom:
                        layoutElement.Measurements.Top += Math.Max(bounds.Height - layoutElement.Measurements.Height, 0);
                        break;
                }
            }

            return nodeLayoutEngine.LayoutElement;
        }
    }
}
