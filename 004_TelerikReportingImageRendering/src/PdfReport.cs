/*
 * PDF rendering extension. It declares the PDF device-info parameters with their defaults and
 * supplies a PDF composition, so the shared pagination in ImageRendererBase produces a PDF
 * document. The resolution, page range, output format and compression parameters stay declared on
 * the base class. The ones here cover font embedding, immediate printing, JavaScript, document
 * metadata and viewer options.
 */
using telRep = Telerik.Reporting.Processing;
using System.ComponentModel;
using System.Collections;
using Telerik.Reporting.Interfaces.Attributes;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// PdfReport is a rendering extension that renders a report to Portable Document Format (PDF).
    /// </summary>
	[ExtensionName("PDF")]
	[ExtensionLocalizedDescription("Description")]

	[ExtensionParameter("FontEmbedding", typeof(string), "Full")]
	[ExtensionParameter("ImmediatePrint", typeof(bool), false)]
	[ExtensionParameter("JavaScript", typeof(string), "")]
	[ExtensionParameter("DocumentTitle", typeof(string), "")]
	[ExtensionParameter("DocumentAuthor", typeof(string), "")]
	[ExtensionParameter("DocumentSubject", typeof(string), "")]
	[ExtensionParameter("DocumentKeywords", typeof(string), "")]
	[ExtensionParameter("ViewerHideToolbar", typeof(bool), false)]
	[ExtensionParameter("ViewerHideMenubar", typeof(bool), false)]
	[ExtensionParameter("ViewerHideWindowUI", typeof(bool), false)]
	[ExtensionParameter("ViewerFitWindow", typeof(bool), false)]
	[ExtensionParameter("ViewerCenterWindow", typeof(bool), false)]
	[ExtensionParameter("ViewerDisplayDocTitle", typeof(bool), false)]
	[ExtensionParameter("ViewerDirection", typeof(string), "L2R")]
	[ExtensionParameter("ViewerPrintScaling", typeof(string), "AppDefault")]
	[EditorBrowsable(EditorBrowsableState.Never)]
    public partial class PdfReport : ImageRendererBase
    {
        #region "ExtensionParameter" strings

		/// <summary>
		/// Device-info keys spelled exactly as in the ExtensionParameter attributes above;
		/// FontEmbedding defaults to Full.
		/// </summary>
		public const string FontEmbedding = "FontEmbedding";

		/// <summary>
		/// ImmediatePrint is a boolean that defaults to false; JavaScript and the four document
		/// fields default to empty strings.
		/// </summary>
		public const string ImmediatePrint = "ImmediatePrint";

		public const string JavaScript = "JavaScript";

		public const string DocumentTitle = "DocumentTitle";

		public const string DocumentAuthor = "DocumentAuthor";

		public const string DocumentSubject = "DocumentSubject";

		public const string DocumentKeywords = "DocumentKeywords";

		/// <summary>
		/// Boolean viewer flags, each defaulting to false.
		/// </summary>
		public const string ViewerHideToolbar = "ViewerHideToolbar";

		public const string ViewerHideMenubar = "ViewerHideMenubar";

		public const string ViewerHideWindowUI = "ViewerHideWindowUI";

		public const string ViewerFitWindow = "ViewerFitWindow";

		public const string ViewerCenterWindow = "ViewerCenterWindow";

		public const string ViewerDisplayDocTitle = "ViewerDisplayDocTitle";

		/// <summary>
		/// String-valued viewer options: ViewerDirection defaults to L2R and ViewerPrintScaling to
		/// AppDefault.
		/// </summary>
		public const string ViewerDirection = "ViewerDirection";

		public const string ViewerPrintScaling = "ViewerPrintScaling";
	
		#endregion

        /// <summary>
        /// The only difference from ImageReport: the composition built here writes PDF instead of
        /// GDI+ images. The report, contexts and callbacks are handed over as received.
        /// </summary>
        internal override CompositionBase CreateComposition(telRep.Report report,
            Hashtable renderingContext, Hashtable deviceInfo, 
            telRep.CreateStream createStreamCallback,
            telRep.EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
        {
            return new CompositionPdf(report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback);
        }
    }
}
