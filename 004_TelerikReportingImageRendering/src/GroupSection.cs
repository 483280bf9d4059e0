/*
 * Group header or footer whose PrintOnEveryPage comes from its processing source; Group reads this
 * flag to repeat the section and to decide where breaks may go.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class GroupSection : ReportSection, IGroupItem
	{
		#region IGroupItem Members

		public bool PrintOnEveryPage
		{
			get { return ( (Processing.GroupSection)Source ).PrintOnEveryPage; }
		}
        #endregion
		public GroupSection(ProcessingElement source, RenderingElement parent, IComposition composition)
			: base(source, parent, composition)
		{           
		}
	}
}
