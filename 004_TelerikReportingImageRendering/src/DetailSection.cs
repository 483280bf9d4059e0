/*
 * Treats a detail section inside a group as a report section whose usable page area leaves out the
 * group's repeating header and footer heights; outside a group it reserves nothing. It never
 * prints on every page.
 */
namespace Telerik.Reporting.ImageRendering
{
	using Telerik.Reporting.Processing;

	class DetailSection : ReportSection, IGroupItem
	{
		protected override float ReservedTop
		{
			get{
                Group group = this.Parent as Group;
                if (group != null)
                {
                    return (float)group.RepeatingHeaderHeight;
                }
                return 0.0f;
			}
		}
		protected override float ReservedBottom
		{
			get{
                Group group = this.Parent as Group;
                if (group != null)
                {
                    return (float)group.RepeatingFooterHeight;
                }
                return 0.0f;
			}
		}
        bool IGroupItem.PrintOnEveryPage
        {
            get
            {
                return false;
            }
        }

        public DetailSection(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }
	}
}
