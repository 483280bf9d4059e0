/*
 * Adds nothing to RenderingElement; the report, report item and section renderers share it as
 * their base type.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class RenderingItem : RenderingElement
    {
        public RenderingItem(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }
    }
}
