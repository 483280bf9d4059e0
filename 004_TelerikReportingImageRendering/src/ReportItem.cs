/*
 * Applies keep-together rules to report items. An item inside a table cell gets no adjustment.
 * Horizontally, an item no wider than the current page is moved to the left of the next page.
 * Vertically, the base rule applies.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    class ReportItem : RenderingItem
    {
        public ReportItem(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (this.Parent is TableCell)
            {
                return null;
            }

            if (Orientation.Horizontal == orientation)
            {
                // A wider item would not fit on any page, so it is left to split.
                if (Width <= (CurrentPageRight - CurrentPageLeft))
                {
                    return MoveToLeftOfNextPage();
                }

                return null;
            }

            return base.KeepTogether(orientation);
        }
    }
}
