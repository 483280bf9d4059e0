/*
 * Collects the settings the composition classes read. Output format, DPI, page range and TIFF
 * compression come from the device info. Page numbering, EOF and bookmark data come from the
 * rendering context. Page, margin, column and header/footer sizes come from the report, with
 * lengths in millimetres. Margin pairs and header/footer pairs that would leave no content space
 * are reset to zero. Document is the only member that writes back, storing its value in the
 * rendering context so a later call can continue the same output.
 */
using System;
using System.Collections;
using System.Collections.Generic;

namespace Telerik.Reporting.ImageRendering
{
	#region ContextSettings
	internal class ContextSettings
	{
		public ContextSettings(RendererFormat rendererFormat, Processing.Report report, IDictionary renderingContext, IDictionary deviceInfo, Processing.CreateStream createStreamCallback, Processing.EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
        {
            this.renderingContext = renderingContext;

            CreateStreamCallback = createStreamCallback;
            EvalHeaderFooterCallback = evalHeaderFooterCallback;

            // The int casts need each key present and holding a boxed int; a missing key or a
            // value of another type throws. This differs from the defaulted rendering-context
            // reads below.
            DpiX = (int)deviceInfo["DpiX"];
            DpiY = (int)deviceInfo["DpiY"];
            StartPage = (int)deviceInfo["StartPage"];
            EndPage = (int)deviceInfo["EndPage"];
            TiffCompression = (string)deviceInfo["TiffCompression"];
            OutputFormat = GetFormatEncoding(rendererFormat, deviceInfo);
            // Optional: a missing entry, or anything that is not an IRenderingTreeWriter, gives
            // null.
            DebugWriter = deviceInfo[typeof(IRenderingTreeWriter)] as IRenderingTreeWriter;

            PageStyle = report.Style;

            Drawing.PageSettings pageSettings = report.PageSettings;

            RenderPageNumberSeed = GetValue<int>(renderingContext, "StartingPageNumber", 0);
            ActualPageNumber = GetValue<int>(renderingContext, "ActualPageNumber", 0);
            TotalPageCount = GetValue<int>(renderingContext, "TotalPageCount", 0);
            EOF = GetValue<bool>(renderingContext, "EOF", true);
            CountOnly = GetValue<bool>(renderingContext, "CountOnly", false);

            Bookmarks = (List<Processing.BookmarkInfo>)this.renderingContext["Bookmarks"];
            DocumentMapNodes = (List<Processing.DocumentMapNode>)this.renderingContext["DocumentMapNodes"];

            Drawing.SizeU paperSize = pageSettings.PaperSize;
            float w = paperSize.Width.ToMm();
            float h = paperSize.Height.ToMm();

            // Landscape swaps the paper sides, so A4 (210 × 297 mm) in landscape gives a PageWidth
            // of 297 and a PageHeight of 210.
            PageWidth = pageSettings.Landscape ? h : w;
            PageHeight = pageSettings.Landscape ? w : h;

            Drawing.MarginsU margins = pageSettings.Margins;
            MarginLeft = margins.Left.ToMm();
            MarginRight = margins.Right.ToMm();
            MarginTop = margins.Top.ToMm();
            MarginBottom = margins.Bottom.ToMm();

            // Reset margins if the total margin width/height exceeds the page dimention
            // in order to prevent printing of empty pages.
            if (MarginTop + MarginBottom >= PageHeight)
            {
                // For example, on a 297 mm high page a top margin of 150 and a bottom margin of
                // 150 sum to 300, so both become 0.
                MarginTop = 0;
                MarginBottom = 0;
            }

            if (MarginLeft + MarginRight >= PageWidth)
            {
                MarginLeft = 0;
                MarginRight = 0;
            }

            ColumnSpacing = report.ColumnSpacing.ToMm();
            // A column count of 0 or less becomes 1.
            ColumnCount = System.Math.Max(1, report.ColumnCount);

            // A report with errors keeps header and footer heights at 0.
            if (!report.HasError)
            {
                if (report.PageHeader != null)
                {
                    PageHeaderHeight = report.PageHeader.Height.ToMm();
                }
                if (report.PageFooter != null)
                {
                    PageFooterHeight = report.PageFooter.Height.ToMm();
                }

                Processing.RoundedFloat clientHeight = PageHeight - MarginTop - MarginBottom;

                // Clone of the above test
                if (PageHeaderHeight + PageFooterHeight >= clientHeight)
                {
                    // For example, a client height of 277 mm with a 150 mm header and a 130 mm
                    // footer (280 ≥ 277) clears both heights.
                    PageHeaderHeight = 0;
                    PageFooterHeight = 0;
                }
            }
        }
		
		/// <summary>
		/// PDF and RTF renderers fix the format. For other renderers the OutputFormat device-info
		/// string is parsed, defaulting to TIFF.
		/// </summary>
		private static FormatEncoding GetFormatEncoding(RendererFormat format, IDictionary deviceInfo)
		{
			switch (format)
			{
				case RendererFormat.PDF: return FormatEncoding.PDF;
				case RendererFormat.RTF: return FormatEncoding.RTF;
			}

			return EnumValue<FormatEncoding>(deviceInfo["OutputFormat"], FormatEncoding.TIFF);
		}	
		
		/// <summary>
		/// The parse is case-insensitive. A null, non-string or unknown value returns the default,
		/// because every exception is caught.
		/// </summary>
		private static T EnumValue<T>(object value, T defaultValue)
		{
			try
			{
				return (T)Enum.Parse(typeof(T), ((string)value), true);
			}
			catch
			{
				return defaultValue;
			}
		}		
		
		/// <summary>
		/// Returns the default when the key is absent or its value is not a T. defaultValue must
		/// itself cast to T, as the boxed 0 does for int.
		/// </summary>
		private static T GetValue<T>(IDictionary dict, string key, object defaultValue)
		{
			if (dict.Contains(key) && dict[key] is T)
			{
				return (T)dict[key];
			}

			return (T)defaultValue;
		}

		/// <summary>
		/// The value is kept in the rendering context rather than in a field, so a document a
		/// composition leaves here reaches the next rendering call that shares the context.
		/// </summary>
		internal object Document
		{
			get { return renderingContext["Document"]; }
			set { renderingContext["Document"] = value; }
		}

        /// <summary>
        /// The width inside the left and right margins, for example 210 − 10 − 10 = 190 mm.
        /// </summary>
        internal Processing.RoundedFloat ClientWidth
		{
			get { return PageWidth - MarginLeft - MarginRight; }
		}

        internal Processing.RoundedFloat ClientHeight
        {
			get { return PageHeight - MarginTop - MarginBottom; }
		}

		/// <summary>
		/// The constructor always overwrites these initial values from the device info.
		/// </summary>
		internal readonly int StartPage = 0;
		internal readonly int EndPage = 0;
		internal readonly int DpiX = 96;
		internal readonly int DpiY = 96;
		internal readonly FormatEncoding OutputFormat = FormatEncoding.TIFF;
		internal readonly string TiffCompression;
        internal readonly Processing.EvaluateHeaderFooterExpressions EvalHeaderFooterCallback;
        internal readonly Processing.CreateStream CreateStreamCallback;
		internal readonly IRenderingTreeWriter DebugWriter;

        internal readonly Processing.RoundedFloat PageWidth = 0;
        internal readonly Processing.RoundedFloat PageHeight = 0;
        internal readonly Processing.RoundedFloat MarginLeft = 0.0f;
        internal readonly Processing.RoundedFloat MarginRight = 0.0f;
        internal readonly Processing.RoundedFloat MarginTop = 0.0f;
        internal readonly Processing.RoundedFloat MarginBottom = 0.0f;
        internal readonly Processing.RoundedFloat ColumnSpacing = 0.0f;
        internal readonly int ColumnCount = 1;
        /// <summary>
        /// These stay 0 when the report has an error, has no header or footer, or when the pair
        /// would not fit in the client height.
        /// </summary>
        internal readonly Processing.RoundedFloat PageHeaderHeight = 0;
        internal readonly Processing.RoundedFloat PageFooterHeight = 0;

		private IDictionary renderingContext;

        internal readonly int RenderPageNumberSeed;
        internal readonly int ActualPageNumber;
        internal readonly int TotalPageCount;
        internal readonly bool EOF;
		internal readonly bool CountOnly;
        internal readonly Drawing.Style PageStyle;
        internal readonly List<Processing.BookmarkInfo> Bookmarks;
        internal readonly List<Processing.DocumentMapNode> DocumentMapNodes;
	}
	#endregion
}
