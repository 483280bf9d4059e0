using telRep = Telerik.Reporting.Processing;
using System.ComponentModel;
using System.Collections;
using Telerik.Reporting.Interfaces.Attributes;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// ImageReport is a rendering extension that processes a report and returns its image equivalent using the functionality of Windows GDI+.
    /// </summary>
	[ExtensionName("IMAGE")]
	[ExtensionLocalizedDescription("Description")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public partial class ImageReport : ImageRendererBase
    {
        /// <summary>
        /// IMAGE output draws through GDI+.
        /// </summary>
        internal override CompositionBase CreateComposition(telRep.Report report,
            Hashtable renderingContext, Hashtable deviceInfo, 
            telRep.CreateStream createStreamCallback,
            telRep.EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
        {
            return new CompositionGdi(report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback);
        }
    }
}
