using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// Page header or footer section.
    /// </summary>
    internal class PageSection : ReportSectionBase
    {
        public PageSection(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
		}

		public override void Init()
		{
			base.Init();
			// it should be always equal to the page width
			this.Width = this.Composition.Context.ClientWidth;
        }
    }
}
