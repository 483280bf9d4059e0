/*
 * Keep-together for an HTML text box. Horizontally, or vertically when the source's KeepTogether
 * is set, it applies the base ReportItem rule. If that yields no adjustment, it falls back to
 * keeping together with the first child.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class HtmlTextBox : ReportItem
	{
        public HtmlTextBox(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        private bool ShouldKeepTogether
        {
            get 
            {
                return ((Processing.HtmlTextBox)Source).KeepTogether;
            }
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            Adjustment result = null;
            // Without KeepTogether a vertical box may break inside, subject only to the
            // first-child rule.
            if (orientation == Orientation.Horizontal || this.ShouldKeepTogether)
            {
                result = base.KeepTogether(orientation);
            }

            if (result == null)
            {
                result = this.KeepTogetherWithFirstChild(orientation);
            }

            return result;
        }
	}
}
