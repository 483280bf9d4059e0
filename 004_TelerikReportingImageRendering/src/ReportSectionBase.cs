/*
 * Supplies the vertical keep-together rule for report sections. A section whose processing source
 * is a ReportSection marked KeepTogether, and whose height fits in one page, moves to the top of
 * the next page. Otherwise, and for every horizontal check, no adjustment is returned.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    abstract class ReportSectionBase : RenderingItem
    {
        public bool ShouldKeepTogether
        {
            get
            {
                return this.Source is Processing.ReportSection && ((Processing.ReportSection)Source).KeepTogether;
            }
        }

        protected ReportSectionBase(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (Orientation.Vertical == orientation)
            {
                var top = this.CurrentPageTop;
                var bottom = this.CurrentPageBottom;
                var pageHeight = bottom - top;
                // A section taller than the page would overflow any page, so it is left to split.
                if (this.ShouldKeepTogether && this.Height <= pageHeight)
                {
                    return MoveToTopOfNextPage();
                }
            }

            return null;
        }
    }
}
