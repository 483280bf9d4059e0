/*
 * Panel keep-together: horizontally it always applies the base ReportItem rule, and vertically
 * only when the source's KeepTogether is set. Otherwise it requests no vertical adjustment and may
 * break across pages.
 */
using telRep = Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
	internal class Panel : ReportItem
	{
		public Panel(telRep.ProcessingElement source, RenderingElement parent, IComposition composition)
			: base(source, parent, composition)
		{            
		}

        private bool ShouldKeepTogether
        {
            get
            {
                return ( (telRep.Panel)Source ).KeepTogether;
            }
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (orientation == Orientation.Horizontal || this.ShouldKeepTogether)
            {
                return base.KeepTogether(orientation);
            }
            return null;
        }
	}
}
