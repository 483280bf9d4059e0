/*
 * Shared driver for the image and PDF rendering extensions. Render asks the subclass for a
 * composition, which fixes the output back end. When the composition streams graphics, every page
 * is rendered; otherwise pages are only counted. Either way the page count is stored in the
 * rendering context. Pagination builds one rendering element tree for the report and loops: one
 * vertical layout pass per page, then a horizontal layout and render for each horizontal panel,
 * until the report is done. The composition and the element tree are disposed when rendering ends,
 * including on failure.
 */
using System;
using telRep = Telerik.Reporting.Processing;
using System.Diagnostics;
using Telerik.Reporting.Interfaces.Attributes;
using System.Collections;
using System.ComponentModel;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// Determines the base implementation of the IRenderingExtension interface.
    /// </summary>
	[ExtensionParameter("DpiX", typeof(int), 96)]
	[ExtensionParameter("DpiY", typeof(int), 96)]
	[ExtensionParameter("StartPage", typeof(int), 0)]
	[ExtensionParameter("EndPage", typeof(int), 0)]
	[ExtensionParameter("OutputFormat", typeof(string), "TIFF")]
	[ExtensionParameter("TiffCompression", typeof(string), "")]
	[EditorBrowsable(EditorBrowsableState.Never)]
    public abstract class ImageRendererBase : telRep.IRenderingExtension, IExtension, IDisposable
    {
        #region "ExtensionParameter" strings

        /// <summary>
        /// Device-info keys matching the ExtensionParameter declarations above, whose defaults are
        /// 96 for both resolutions and TIFF output.
        /// </summary>
        public const string DpiX = "DpiX";
        public const string DpiY = "DpiY";
        public const string StartPage = "StartPage";
        public const string EndPage = "EndPage";
        public const string OutputFormat = "OutputFormat";
		public const string TiffCompression = "TiffCompression";

        #endregion

        /// <summary>
        /// Factory that each concrete extension overrides to choose its output; ImageReport returns
        /// a GDI+ composition and PdfReport a PDF one.
        /// </summary>
        internal abstract CompositionBase CreateComposition(telRep.Report report,
            Hashtable renderingContext, Hashtable deviceInfo, 
            telRep.CreateStream createStreamCallback,
            telRep.EvaluateHeaderFooterExpressions evalHeaderFooterCallback);

        /// <summary>
        /// Returns true whenever rendering completes; failures surface as the exceptions
        /// RenderReport rethrows.
        /// </summary>
        bool telRep.IRenderingExtension.Render(telRep.Report report,
            Hashtable renderingContext, Hashtable deviceInfo, 
            telRep.CreateStream createStreamCallback, 
            telRep.EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
        {
            RenderReport(report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback);
            return true;
        }

        /// <summary>
        /// No setup happens here; device info reaches the composition through each Render call
        /// instead.
        /// </summary>
        void IExtension.Initialize(Hashtable deviceInfo)
        {
        }

        void IDisposable.Dispose()
        {
        }

        #region Render

		private void RenderReport(telRep.Report report,
            Hashtable renderingContext, Hashtable deviceInfo, 
            telRep.CreateStream createStreamCallback,
            telRep.EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
		{
            using (CompositionBase composition = this.CreateComposition(
                report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback))
            {
			    try
			    {
				    if (composition.GraphicsStreamed)
				    {
                        RenderPages(report, composition);
				    }
				    else
				    {
                        CountPages(report, composition);
				    }
                    // Recorded in both modes, so callers get the page count even when nothing was
                    // drawn.
                    renderingContext["RenderedPagesCount"] = composition.PageCount;
			    }
			    catch (Exception e)
			    {
                    // The error is traced and rethrown unchanged, so callers still see the
                    // original exception.
                    Trace.WriteLine("An error has occured while rendering the report: " + e);
				    throw;
			    }
            }
		}
        #endregion        
		#region Count & Render Pages

        private static void CountPages(telRep.Report report, CompositionBase composition)
		{
            ProcessPages(report, composition, 0, 0, false);
        }
		private static void RenderPages(telRep.Report report, CompositionBase composition)
		{
			ProcessPages(report, composition, 0, 0, true);
        }

		/// <summary>
		/// Wraps the pass in a named processing timer and owns the rendering element tree for the
		/// whole pass.
		/// </summary>
		private static void ProcessPages(
            telRep.Report report, 
            CompositionBase composition, 
            int startPage, int endPage, bool render)
		{
            using (new Telerik.Reporting.Processing.Timer(render ? "RENDER PAGES" : "COUNT PAGES"))
            {
                using (RenderingElement renderingReport = composition.CreateElement(report, null))
                {
                    ProcessPages(composition, renderingReport, startPage, endPage, render);
                }
            }
		}
		private static void ProcessPages(
            CompositionBase composition,
            RenderingElement renderingReport,
            int startPage, int endPage, bool render)
		{
            // Gives the composition access to the rendering report before any page is calculated.
            composition.RenderingReport = renderingReport as Report;

            System.Diagnostics.Stopwatch timerCalcVert = new System.Diagnostics.Stopwatch();
            System.Diagnostics.Stopwatch timerCalcHorz = new System.Diagnostics.Stopwatch();
            System.Diagnostics.Stopwatch timerRender = new System.Diagnostics.Stopwatch();

            // Each outer iteration is one vertical page: a new vertical page and horizontal panel
            // are opened before the vertical layout. The inner loop lays out each horizontal
            // panel, hands the report's right edge to the composition as the calculated width and,
            // when rendering, draws and sends the panel. It stops when NextHorizontalPage returns
            // false, and the outer loop ends once the report element is Done.
            do
			{
                composition.NextVerticalPage();
                composition.NextHorizontalPage();
				timerCalcVert.Start();
				renderingReport.CalculatePage(Orientation.Vertical, 0, 0, 0);
				timerCalcVert.Stop();
                while (true)
				{
					timerCalcHorz.Start();
					renderingReport.CalculatePage(Orientation.Horizontal, 0, 0, 0);
					timerCalcHorz.Stop();
					composition.SetCalculatedWidth(renderingReport.Right);
					timerRender.Start();
					if (render)
					{
                        composition.MarkPageNonEmpty();
                        renderingReport.RenderToPage(composition.CurrentBounds, 0, 0, 0, 0, 0, 0);
                        composition.SendPhysicalPages(false);
					}
					timerRender.Stop();
                    if (!composition.NextHorizontalPage())
                        break;
				}
            } while (!((Report)renderingReport).Done);

            // Timing totals go only to debug output and do not affect the result.
            Debug.WriteLine("***   CalculatePage (Vertical):     " + timerCalcVert.Elapsed);
            Debug.WriteLine("***   CalculatePage (Horizontal):   " + timerCalcHorz.Elapsed);
			Debug.WriteLine("***   RenderToPage:                 " + timerRender.Elapsed);
            Debug.WriteLine("***   Total physical pages created: " + composition.PageCount);
		}
		#endregion
    }
}
