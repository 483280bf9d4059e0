/*
 * Keeps one line of HTML content from being split across a page bottom, as long as the line fits
 * on a page.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class HtmlLine : HtmlElement
	{
        public HtmlLine(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (orientation == Orientation.Vertical)
            {
                RoundedFloat bottom = CurrentPageBottom;
                RoundedFloat localHeight = bottom - CurrentPageTop;
                // A line that crosses the page bottom but is no taller than the page is pushed
                // down to the page bottom. For example, on a page from 0 to 100, a line at 95 that
                // is 10 high gets OffsetY 5; taller lines are not moved.
                if (this.AbsoluteBottom > bottom && this.Height <= localHeight)
                {
                    return new Adjustment() 
                    { 
                        OffsetY = bottom - AbsoluteTop 
                    };
                }
            }
            return null;
        }
	}
}
