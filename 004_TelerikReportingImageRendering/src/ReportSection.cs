/*
 * Renders a report section whose page-break flags come from its processing source and whose width
 * is the owning report's width. Setting the width therefore passes through the report's grow-only,
 * page-rounded setter. CheckMoveToNextPage decides whether the section should start on a new page.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    class ReportSection : ReportSectionBase
    {
        bool inSubreport;

        public override Telerik.Reporting.PageBreak PageBreak
        {
            get
            {
                return ((Processing.ReportSection)this.Source).PageBreak;
            }
        }

        public override RoundedFloat Width
        {
            get
            {
                return this.Report.Width;
            }
            set
            {
                this.Report.Width = value;
            }
        }

        public ReportSection(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
            this.inSubreport = source.Report.Parent != null;
        }

        /// <summary>
        /// Returns true when the section starts at or below the current page bottom. It also
        /// returns true for a keep-together section that starts above the composition bottom,
        /// crosses the page bottom, and is no taller than one page.
        /// </summary>
        internal bool CheckMoveToNextPage()
        {
            if (this.AbsoluteTop >= this.CurrentPageBottom)
                return true;

            if(this.ShouldKeepTogether)
            {
                var top = this.CurrentPageTop;
                var bottom = this.CurrentPageBottom;
                return this.AbsoluteTop < Composition.CurrentBottom && this.AbsoluteBottom > bottom && this.Height <= bottom - top;
            }

            return false;
        }
    }
}
