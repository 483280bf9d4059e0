/*
 * Base for HTML content elements: vertically it delegates keep-together to
 * KeepTogetherWithFirstChild, and horizontally it requests no adjustment.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class HtmlElement : RenderingElement
    {
        public HtmlElement(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (orientation == Orientation.Vertical) 
            {
                return this.KeepTogetherWithFirstChild(orientation);
            }
            return null;
        }
    }
}
