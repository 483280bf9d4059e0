/*
 * Chooses the keep-together adjustment for a subreport. Horizontally, or when its source is
 * flagged KeepTogether, the report-item rule is tried first. If that gives no adjustment, the
 * subreport is kept together with its first child.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    class SubReport : ReportItem
    {
        bool ShouldKeepTogether
        {
            get
            {
                return ((Processing.SubReport)Source).KeepTogether;
            }
        }

        public SubReport(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        { 
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            Adjustment result = null;
            if (orientation == Orientation.Horizontal || ShouldKeepTogether)
            {
                result = base.KeepTogether(orientation);
            }

            // This fallback also covers table-cell subreports and wide ones, for which the base
            // rule returns null.
            if (null == result)
            {
                result = KeepTogetherWithFirstChild(orientation);
            }

            return result;
        }
    }
}
