/*
 * Text box for a list item's number or symbol; IsSymbol marks unordered-list symbols, which list
 * layout keeps out of baseline and height.
 */
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class ListItemMarkerLayoutElement : TextLayoutElement
    {
        public bool IsSymbol
        {
            get;
            private set;
        }

        public ListItemMarkerLayoutElement(string text, float width, float height, float baseline, bool isSymbol)
            : base(text, width, height, baseline, null)
        {
            this.IsSymbol = isSymbol;
        }
    }
}
