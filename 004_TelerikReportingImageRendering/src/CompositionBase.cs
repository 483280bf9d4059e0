/*
 * Tracks where the renderer is on the logical report surface and maps that position onto physical
 * pages with margins, page header and footer bands, and columns. Paging state is advanced by
 * NextVerticalPage, SetCalculatedWidth and NextHorizontalPage. Each successful horizontal step
 * takes the next column or, after the last column, starts a new page through PrepareNewPage and
 * NewPhysicalPage. Setting CurrentPageArea recomputes the usable rectangle and clears the cached
 * offset that the coordinate-mapping methods add to element positions. SendPhysicalPages finishes
 * a page by rendering the header and footer, drawing the trial overlay and releasing the page
 * graphics, and End forces this for an unsaved last page.
 */
#define TRIAL

using System;
using System.Collections.Generic;
using System.Collections;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Text;
using System.IO;
using System.Text;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Processing;
using Font = System.Drawing.Font;

namespace Telerik.Reporting.ImageRendering
{
    abstract partial class CompositionBase : IDisposable, IComposition
    {
        #region Construction

        /// <summary>
        /// Builds the shared ContextSettings from the format, report, device info and callbacks.
        /// When a debug writer is configured, its document is opened here and closed in End.
        /// </summary>
        protected CompositionBase(RendererFormat format, Telerik.Reporting.Processing.Report report, IDictionary renderingContext, IDictionary deviceInfo, CreateStream createStreamCallback, EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
        {
            this.report = report;
            this.context = new ContextSettings(format, report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback);
            if (this.DebugWriter != null)
            {
                this.DebugWriter.WriteStartDocument();
            }
        }

        #endregion

        #region Methods

        /// <summary>
        /// Called from NextUsableArea after the page counter advances, but only when graphics are
        /// streamed rather than only counted.
        /// </summary>
        protected abstract void NewPhysicalPage();

        #region IDisposable Members

        void IDisposable.Dispose()
        {
            // Disposal runs End, which sends an unsaved last page and releases the measuring
            // bitmap and its graphics.
            Dispose(true);
            GC.SuppressFinalize(this);
        }
        #endregion

        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                End();
            }
        }

        /// <summary>
        /// The last page is sent only if it was never saved. Passing force bypasses the column
        /// check, so a page whose later columns stayed unused is still written. Count-only mode
        /// skips sending entirely.
        /// </summary>
        protected virtual void End()
        {
            if (pageSaved == false)
            {
                if (GraphicsStreamed)
                    SendPhysicalPages(true);
            }

            // Using on a field that may be null is valid, and nulling the field afterwards keeps a
            // repeated End from disposing it again.
            using (this.bits)
            {
                this.bits = null;
            }
            using (this.bitsGraphics)
            {
                this.bitsGraphics = null;
            }
            this.report = null;
            this.renderingReport = null;

            if (this.DebugWriter != null)
            {
                this.DebugWriter.WriteEndDocument();
            }
        }

        /// <summary>
        /// With the page unit set to millimeters, every coordinate drawn through these graphics is
        /// read as millimeters.
        /// </summary>
        internal void SetGraphicsProperites(Graphics g)
        {
            g.CompositingMode = CompositingMode.SourceOver;
            g.PageUnit = GraphicsUnit.Millimeter;
            g.PixelOffsetMode = PixelOffsetMode.Default;
            g.SmoothingMode = SmoothingMode.HighQuality;
            g.TextRenderingHint = TextRenderingHint.SystemDefault;
            g.InterpolationMode = InterpolationMode.HighQualityBicubic;
        }

        /// <summary>
        /// The 2x2 bitmap only provides a surface that carries the context's DPI; the Graphics
        /// built on it is what BitsGraphics returns.
        /// </summary>
        private void CreateBitsGraphics()
        {
            this.bits = new Bitmap(2, 2);
            this.bits.SetResolution(this.Context.DpiX, this.Context.DpiY);
            this.bitsGraphics = Graphics.FromImage(this.bits);
            SetGraphicsProperites(this.bitsGraphics);
        }

        /// <summary>
        /// A column index of int.MaxValue makes the next NextUsableArea start a new page at column
        /// 0. A horizontal index of -1 makes the first NextHorizontalPage move to slice 0.
        /// </summary>
        internal virtual void Reset()
        {
            this.pageNumber = 0;
            this.currentColumnIndex = int.MaxValue;
            this.horizontalPageCount = 0;
            this.horizontalPageIndex = -1;
            this.CurrentTop = 0;
            this.CurrentLeft = 0;
            this.CurrentBottom = 0;
        }

        protected Stream CreateStream(string name, string extension, Encoding encoding, string mimeType)
        {
            return Context.CreateStreamCallback(name, extension, encoding, mimeType);
        }

        /// <summary>
        /// The horizontal page count is the number of whole column widths plus one more for any
        /// remainder, because adding 0.9999 rounds a nonzero fraction up. For example, a maximum of
        /// 250 with columns of 100 gives 2 + (int)(0.5 + 0.9999) = 3, while 200 gives 2 +
        /// (int)0.9999 = 2. A maximum of zero or less still yields one page.
        /// </summary>
        internal void SetCalculatedWidth(RoundedFloat calculatedMaximum)
        {
            if (calculatedMaximum > 0)
            {
                RoundedFloat clientWidth = this.ColumnWidth;
                this.horizontalPageCount = (int)(float)(calculatedMaximum / clientWidth) +
                    (int)(float)((float)calculatedMaximum % (float)clientWidth / clientWidth + (RoundedFloat)0.9999);
            }
            else
            {
                this.horizontalPageCount = 1;
            }
        }

        /// <summary>
        /// Moves the vertical window down: the new top is the old bottom, and the body height
        /// leaves out the header and footer bands. For example, bottom 250, client height 277,
        /// header 20 and footer 10 give top 250 and bottom 497. The horizontal state resets so the
        /// next NextHorizontalPage starts at slice 0 with left 0.
        /// </summary>
        internal virtual void NextVerticalPage()
        {
            this.horizontalPageIndex = -1;
            this.horizontalPageCount = 1;
            this.CurrentLeft = 0;
            this.CurrentTop = this.CurrentBottom;
            this.CurrentBottom = this.CurrentTop + Context.ClientHeight - Context.PageHeaderHeight - Context.PageFooterHeight;
            this.CurrentVertPosition = 0;
        }

        /// <summary>
        /// Returns false once the last horizontal slice has been used. Otherwise it advances the
        /// slice and claims a new column or page. From the second slice on, CurrentLeft moves right
        /// by one column width, which is correct because NextUsableArea has just set the area to
        /// Body.
        /// </summary>
        internal virtual bool NextHorizontalPage()
        {
            if (this.horizontalPageIndex >= this.horizontalPageCount - 1)
                return false;

            this.horizontalPageIndex++;

            this.NextUsableArea();
            if (this.horizontalPageIndex > 0)
            {
                this.CurrentLeft += this.CurrentWidth;
            }
            return true;
        }

        /// <summary>
        /// After the last column, the column index wraps to 0 and a new page is prepared; otherwise
        /// the next column of the same page is used. In both cases, setting Body recomputes the
        /// usable rectangle and CurrentBottom.
        /// </summary>
        private void NextUsableArea()
        {
            if (this.currentColumnIndex >= Context.ColumnCount - 1)
            {
                this.currentColumnIndex = 0;

                PrepareNewPage();

                if (GraphicsStreamed)
                    NewPhysicalPage();
            }
            else
            {
                currentColumnIndex++;
            }
            this.CurrentPageArea = PageArea.Body;
        }

        /// <summary>
        /// The Page area covers the whole sheet, and the header and footer are client-width bands
        /// inside the top and bottom margins. The body is the current column between those bands.
        /// For example, with columns of 56.67, spacing 10 and a left margin of 10, column 1 starts
        /// at 56.67 + 10 + 10 = 76.67.
        /// </summary>
        private void InitCurrentUsableArea()
        {
            if (PageArea.Page == this.currentPageArea)
            {
                this.usableArea = new RectangleF(0, 0, (float)context.PageWidth, (float)context.PageHeight);
            }
            else if (currentPageArea == PageArea.Header)
            {
                this.usableArea = new RectangleF(
                    Context.MarginLeft,
                    context.MarginTop,
                    context.ClientWidth,
                    context.PageHeaderHeight);
                // The header and footer windows span the full client height from CurrentTop,
                // unlike the body, which excludes the bands.
                this.CurrentBottom = this.CurrentTop + context.ClientHeight;
            }
            else if (PageArea.Footer == this.currentPageArea)
            {
                this.usableArea = new RectangleF(
                    Context.MarginLeft,
                    context.PageHeight - context.MarginBottom - context.PageFooterHeight,
                    context.ClientWidth,
                    context.PageFooterHeight);
                this.CurrentBottom = this.CurrentTop + context.ClientHeight;
            }
            else
            {
                float columnWidth = this.ColumnWidth;
                float left = columnWidth * this.currentColumnIndex + Context.ColumnSpacing * this.currentColumnIndex + Context.MarginLeft;
                float top = Context.MarginTop + Context.PageHeaderHeight;
                float height = Context.ClientHeight - Context.PageHeaderHeight - Context.PageFooterHeight;
                this.usableArea = new RectangleF(left, top, columnWidth, height);
                this.CurrentBottom = this.CurrentTop + Context.ClientHeight - Context.PageHeaderHeight - Context.PageFooterHeight;
            }
            this.CurrentVertPosition = 0;
            // Resetting the offset to Empty forces PhysicalPageOffset to recompute it for the new
            // area.
            this.physicalPageOffset = PointF.Empty;
        }

        /// <summary>
        /// Works on a clone, so the caller's region is left unchanged.
        /// </summary>
        internal Region RegionToPhysicalPage(Region rgn)
        {
            PointF offset = this.PhysicalPageOffset;
            Region result = rgn.Clone();
            result.Translate(offset.X, offset.Y);
            return result;
        }

        public RectangleF RectangleToPhysicalPage(RectangleF rect)
        {
            return new RectangleF(this.PointToPhysicalPage(rect.Location), rect.Size);
        }

        public PointF PointToPhysicalPage(PointF pt)
        {
            return new PointF(
                pt.X + this.PhysicalPageOffset.X,
                pt.Y + this.PhysicalPageOffset.Y);
        }

        /// <summary>
        /// The element's absolute position is mapped into page coordinates and truncated to whole
        /// units, then recorded against the ActualPageNumber numbering.
        /// </summary>
        public virtual void AddBookmark(string bookmarkID, RenderingElement element)
        {
            var currentBookmarksList = this.Context.Bookmarks;

            var bookmarkInSheetCoords = this.PointToPhysicalPage(new PointF((float)element.AbsoluteLeft, (float)element.AbsoluteTop));

            currentBookmarksList.Add(new BookmarkInfo()
                                     {
                                         Id = bookmarkID, 
                                         Page = this.ActualPageNumber, 
                                         X = (int)bookmarkInSheetCoords.X, 
                                         Y = (int)bookmarkInSheetCoords.Y
                                     });
        }

        /// <summary>
        /// Converts in place and returns the same array with its points overwritten.
        /// </summary>
        internal PointF[] PointsToPhysicalPage(PointF[] points)
        {
            for (int i = 0; i < points.Length; i++)
            {
                points[i] = this.PointToPhysicalPage(points[i]);
            }
            return points;
        }

        /// <summary>
        /// Setting the Page area resets the usable rectangle to the whole sheet. The page counts as
        /// empty and unsaved until content or sending changes that.
        /// </summary>
        private void PrepareNewPage()
        {
            pageNumber++;
            this.pageEmpty = true;
            this.pageSaved = false;
            this.CurrentPageArea = PageArea.Page;
        }

        /// <summary>
        /// Only pages marked here get page sections, the trial overlay and graphics disposal in
        /// SendPhysicalPages. Every call also opens a debug page entry when a writer is configured.
        /// </summary>
        public void MarkPageNonEmpty()
        {
            this.pageEmpty = false;

            if (this.DebugWriter != null)
            {
                this.DebugWriter.WriteStartPage(this);
            }
        }

        /// <summary>
        /// Without force, a page is finished only once its last column is in use, so a multi-column
        /// page is sent once. Page sections and the overlay are drawn before the canvas graphics
        /// are released.
        /// </summary>
        internal void SendPhysicalPages(bool force)
        {
            if (force == false &&
                this.currentColumnIndex < Context.ColumnCount - 1)
                return;

            ApplyPageSections();
            DrawTrialMessage();
            SendPhysicalPages();
        }

        /// <summary>
        /// The graphics of an empty page are not disposed here, but the canvas reference is dropped
        /// and the page is marked saved either way.
        /// </summary>
        protected virtual void SendPhysicalPages()
        {
            if (pageEmpty == false)
            {
                if (this.canvas.Graphics != null)
                {
                    this.canvas.Graphics.Dispose();
                }
                if (this.DebugWriter != null)
                {
                    this.DebugWriter.WriteEndPage();
                }
            }
            this.canvas.Graphics = null;
            this.pageSaved = true;
        }

        /// <summary>
        /// The Conditional attribute keeps calls only where TRIAL is defined, as it is at the top
        /// of this file. The method draws centered, bottom-aligned text in a rectangle inset 10
        /// units from each page edge, and only on non-empty pages.
        /// </summary>
        [Conditional("TRIAL")]
        protected virtual void DrawTrialMessage()
        {
            if (this.pageEmpty == false)
            {
                using (StringFormat trialStringFormat = new StringFormat(RenderingDefaults.ErrorFormat))
                using (Brush trialBrush = RenderingDefaults.CreateErrorBrush())
                using (Font trialFont = RenderingDefaults.CreateErrorFont())
                {
                    trialStringFormat.Alignment = StringAlignment.Center;
                    trialStringFormat.LineAlignment = StringAlignment.Far;
                    string message = RenderingDefaults.TrialMessage;
                    TextRenderer.DrawText(this.canvas, message, trialFont, trialBrush, new RectangleF(10, 10, this.context.PageWidth - 20, this.context.PageHeight - 20), 0, trialStringFormat);
                }
            }
        }

        /// <summary>
        /// A report with a parent never gets its own page sections, and neither does a report whose
        /// header and footer heights are both zero.
        /// </summary>
        private bool IgnorePageHeaderFooter
        {
            get
            {
                if (this.report.Parent != null)
                    return true;

                return Context.PageHeaderHeight == 0 && Context.PageFooterHeight == 0;
            } 
        }

        /// <summary>
        /// The page-info callback runs first, so header and footer expressions see the current page
        /// number and total. Each section element is created, rendered and disposed in turn, and
        /// the area is then set back to Body, which also recomputes the usable rectangle.
        /// </summary>
        private void ApplyPageSections()
        {
            if (this.pageEmpty == false &&
                this.IgnorePageHeaderFooter == false)
            {
                ProcessPageInfo();

                bool hasPageSections = false;
                if (ShouldRenderPageSection(report.PageHeader, true))
                {
                    using (RenderingElement pageHeader = CreateElement(report.PageHeader, null))
                    {
                        RenderPageSection(PageArea.Header, pageHeader, Context.PageHeaderHeight);
                        hasPageSections = true;
                    }
                }

                if (ShouldRenderPageSection(report.PageFooter, false))
                {
                    using (RenderingElement pageFooter = CreateElement(report.PageFooter, null))
                    {
                        RenderPageSection(PageArea.Footer, pageFooter, Context.PageFooterHeight);
                        hasPageSections = true;
                    }
                } 

                if (hasPageSections)
                {
                    this.CurrentPageArea = PageArea.Body;
                }
            }
        }

        /// <summary>
        /// While rendering is not Done, the count is one past the current page, so the current page
        /// is never taken as the last one. For example, page 3 while not done gives a count of 4,
        /// so page 3 is treated as a middle page and the section renders.
        /// </summary>
        private bool ShouldRenderPageSection(Processing.PageSection pageSection, bool isHeaderSection)
        {
            if (pageSection != null)
            {
                int pageCount = this.pageNumber;

                if(!this.RenderingReport.Done)
                {
                    pageCount += 1;
                }

                return ShouldRenderPageSection(this.pageNumber, pageCount, pageSection.PrintOnFirstPage, pageSection.PrintOnLastPage, isHeaderSection);
            }

            return false;
        }

        /// <summary>
        /// On page 1 of 1, a header follows printOnFirstPage and a footer follows printOnLastPage.
        /// On page 1 of several, printOnFirstPage applies, and on the last page printOnLastPage
        /// applies. Middle pages always render, and a count of zero or less never does.
        /// </summary>
        internal static bool ShouldRenderPageSection(
            int pageNumber, 
            int pageCount, 
            bool printOnFirstPage, 
            bool printOnLastPage, 
            bool isHeaderSection)
        {
            if (pageCount > 0)
            {
                if (1 == pageNumber)
                {
                    // If first page.
                    if (1 == pageCount)
                    {
                        // If both first and last.
                        if (isHeaderSection)
                            return printOnFirstPage;
                        else
                            return printOnLastPage;
                    }
                    else
                    {
                        return printOnFirstPage;
                    }
                }
                else if (pageNumber == pageCount)
                {
                    // Has last page for sure. Following condition handles first page if only one - already checked.
                    return printOnLastPage;
                }

                return true; // All other are in the middle
            }
            else
            {
                // unknown page number and page doesn't have last possition
                return false;
            }
        }

        /// <summary>
        /// The callback receives the render page number (the seed plus the local count), the
        /// context's total page count and the report.
        /// </summary>
        private void ProcessPageInfo()
        {
            if (Context.EvalHeaderFooterCallback != null)
            {
                Context.EvalHeaderFooterCallback(this.RenderPageNumber, Context.TotalPageCount, this.report);
            }
        }

        /// <summary>
        /// Setting the area recomputes the usable rectangle and CurrentBottom before the section is
        /// laid out at CurrentTop and CurrentLeft, in a band of client width and the given height.
        /// </summary>
        private void RenderPageSection(PageArea pageArea, RenderingElement pageSection, float height)
        {
            this.CurrentPageArea = pageArea;

            pageSection.Top = this.CurrentTop;
            pageSection.Left = this.CurrentLeft;

            RectangleF location = new RectangleF(
                this.CurrentLeft,
                this.CurrentTop,
                this.context.ClientWidth,
                height);
            pageSection.RenderToPage(location, 0, 0, 0, 0, 0, 0);
        }

        /// <summary>
        /// Calls compile only where DEBUG1 is defined. On non-empty pages it draws a grid every 10
        /// units, a large faint page number, the margin lines and both edges of each gap between
        /// columns.
        /// </summary>
        [Conditional("DEBUG1")]
        private void DrawPageAdorners()
        {
            if (this.pageEmpty == false)
            {
                using (Pen adorner = new Pen(Color.FromArgb(50, Color.Gray), .1F))
                {
                    for (int x = 0; x < this.Context.PageWidth; x += 10)
                    {
                        this.Canvas.DrawLine(adorner, x, 0, x, this.Context.PageHeight);
                    }
                    for (int y = 0; y < this.Context.PageHeight; y += 10)
                    {
                        this.Canvas.DrawLine(adorner, 0, y, this.Context.PageWidth, y);
                    }
                }
                using (Brush ghostBrush = new SolidBrush(Color.FromArgb(20, Color.DarkRed)))
                {
                    string pageNumber = this.RenderPageNumber.ToString();
                    using (Font debugFont = new Font("Arial", Math.Min((float)this.Context.PageWidth, (float)this.Context.PageHeight) / 2, FontStyle.Bold, GraphicsUnit.Millimeter))
                    {
                        StringFormat sf = new StringFormat(StringFormat.GenericTypographic);
                        sf.Alignment = StringAlignment.Center;
                        sf.LineAlignment = StringAlignment.Center;
                        TextRenderer.DrawText(this.Canvas, pageNumber, debugFont, ghostBrush, new RectangleF(0, 0, this.Context.PageWidth, this.Context.PageHeight), 0, sf);
                    }
                }
                using (Pen marker = new Pen(Color.Gray, .1F))
                {
                    if (this.Context.MarginTop > 0)
                    {
                        this.Canvas.DrawLine(marker, 0, this.Context.MarginTop, this.Context.PageWidth, this.Context.MarginTop);
                    }
                    if (this.Context.MarginBottom > 0)
                    {
                        this.Canvas.DrawLine(marker, 0, this.Context.PageHeight - this.Context.MarginBottom, this.Context.PageWidth, this.Context.PageHeight - this.Context.MarginBottom);
                    }
                    if (this.Context.MarginLeft > 0)
                    {
                        this.Canvas.DrawLine(marker, this.Context.MarginLeft, 0, this.Context.MarginLeft, this.Context.PageHeight);
                    }
                    if (this.Context.MarginRight > 0)
                    {
                        this.Canvas.DrawLine(marker, this.Context.PageWidth - this.Context.MarginRight, 0, this.Context.PageWidth - this.Context.MarginRight, this.Context.PageHeight);
                    }
                    if (this.Context.ColumnCount > 1)
                    {
                        RoundedFloat left = this.Context.MarginLeft;
                        for (int c = 0; c < this.Context.ColumnCount - 1; c++)
                        {
                            left += this.ColumnWidth;
                            RoundedFloat topPos = this.Context.MarginTop + this.Context.PageHeaderHeight;
                            RoundedFloat bottomPos = this.Context.PageHeight - this.Context.MarginBottom - this.Context.PageFooterHeight;
                            this.Canvas.DrawLine(marker, left, topPos, left, bottomPos);
                            left += this.Context.ColumnSpacing;
                            this.Canvas.DrawLine(marker, left, topPos, left, bottomPos);
                        }
                    }
                }
            }
        }

        public override string ToString()
        {
            return string.Format("Current page Top={0} Bottom={1} Left={2} Right={3}",
                this.CurrentTop, this.CurrentBottom, this.CurrentLeft, this.CurrentRight);
        }
        /// <summary>
        /// The element is initialized before its size is checked, so Visible reflects the size Init
        /// sets, and a zero width or height hides the element. A null result is returned as is.
        /// </summary>
        public RenderingElement CreateElement(object source, RenderingElement parent)
        {
            RenderingElement result = this.CreateElementCore(source, parent);
            if (result != null)
            {
                result.Init();
                result.Visible = result.Width > 0 && result.Height > 0;
            }
            return result;
        }

        #endregion

        #region Properties
        /// <summary>
        /// In count-only mode, NewPhysicalPage is never called and End does not send the last page.
        /// </summary>
        internal bool GraphicsStreamed
        {
            get
            {
                return !this.Context.CountOnly;
            }
        }

        internal Report RenderingReport
        {
            get { return this.renderingReport; }
            set { this.renderingReport = value; }
        }
        #region IComposition Members

        public ContextSettings Context
        {
            get
            {
                return this.context;
            }
        }

        /// <summary>
        /// Created on first read and released in End; a read after End creates it again.
        /// </summary>
        public Graphics BitsGraphics
        {
            get
            {
                if (this.bitsGraphics == null)
                {
                    CreateBitsGraphics();
                }
                return this.bitsGraphics;
            }
        }

        public CanvasBase Canvas
        {
            get
            {
                return this.canvas;
            }
            protected set
            {
                this.canvas = value;
            }
        }
        
        internal IRenderingTreeWriter DebugWriter
        {
            get
            {
                return this.Context.DebugWriter;
            }
        }
        #endregion

        public RoundedFloat CurrentVertPosition
        {
            get { return this.currentVerticalPosition; }
            set { this.currentVerticalPosition = value; }
        }

        public RoundedFloat CurrentTop
        {
            get
            {
                return this.currentTop;
            }
            set
            {
                this.currentTop = value;
            }
        }

        public RoundedFloat CurrentBottom
        {
            get { return this.currentBottom; }
            set { this.currentBottom = value; }
        }

        public RoundedFloat CurrentHeight
        {
            get { return this.CurrentBottom - this.CurrentTop; }
        }

        public RoundedFloat CurrentLeft
        {
            get
            {
                return this.currentLeft;
            }
            set
            {
                this.currentLeft = value;
            }
        }

        public RoundedFloat CurrentRight
        {
            get
            {
                return this.CurrentLeft + this.CurrentWidth;
            }
        }

        /// <summary>
        /// In the body the width is one column; in the header, footer and page areas it is the full
        /// client width.
        /// </summary>
        public RoundedFloat CurrentWidth
        {
            get
            {
                if (PageArea.Body == this.CurrentPageArea)
                {
                    return this.ColumnWidth;
                }
                return this.context.ClientWidth;
            }
        }

        public RectangleRF CurrentBounds 
        { 
            get 
            { 
                return new RectangleRF(this.CurrentLeft, this.CurrentTop, this.CurrentWidth, this.CurrentHeight);
            } 
        }

        /// <summary>
        /// The render number adds the local page count to the context's render seed, while
        /// ActualPageNumber adds it to the context's actual base and is used for bookmarks.
        /// </summary>
        public int RenderPageNumber
        {
            get { return this.Context.RenderPageNumberSeed + this.pageNumber; }
        }

        protected int ActualPageNumber
        {
            get { return this.Context.ActualPageNumber + this.pageNumber; }
        }

        internal int PageCount 
        { 
            get 
            {
                return this.pageNumber;
            }
        }

        /// <summary>
        /// The setter always recomputes the usable rectangle, so assigning the same area again
        /// still resets CurrentVertPosition and the cached offset, and CurrentBottom too for every
        /// area but Page.
        /// </summary>
        internal PageArea CurrentPageArea
        {
            get
            {
                return this.currentPageArea;
            }
            set
            {
                this.currentPageArea = value;
                InitCurrentUsableArea();
            }
        }

        /// <summary>
        /// The client width minus the gaps between columns, split evenly. For example, client width
        /// 190, spacing 10 and 3 columns give (190 - 20) / 3 = 56.67.
        /// </summary>
        internal RoundedFloat ColumnWidth
        {
            get
            {
                return (Context.ClientWidth - Context.ColumnSpacing * (Context.ColumnCount - 1)) / Context.ColumnCount;
            }
        }

        /// <summary>
        /// Computed lazily after each area change. In the body, X moves back by the slice index
        /// times the column width and onto the column's left edge, while Y maps CurrentTop to the
        /// top of the body band. For example, CurrentTop 250, header 20 and a top margin of 10 give
        /// Y = -220, so logical y 260 lands at 40. A computed offset of (0,0) counts as empty and
        /// is recomputed on every read.
        /// </summary>
        private PointF PhysicalPageOffset
        {
            get
            {
                if (this.physicalPageOffset.IsEmpty)
                {
                    this.physicalPageOffset = new PointF();
                    if (PageArea.Body == this.currentPageArea)
                    {
                        this.physicalPageOffset.X = -this.horizontalPageIndex * (float)this.usableArea.Width + this.usableArea.Left;
                        this.physicalPageOffset.Y = (float)(-this.CurrentTop + Context.PageHeaderHeight + Context.MarginTop);
                    }
                    else if (PageArea.Page == this.currentPageArea)
                    {
                        this.physicalPageOffset.X = 0;
                        this.physicalPageOffset.Y = 0;
                    }
                    else
                    {
                        // In the header and footer, the current logical corner maps onto the
                        // band's corner.
                        this.physicalPageOffset.X = (float)(-this.CurrentLeft + this.usableArea.Left);
                        this.physicalPageOffset.Y = (float)(-this.CurrentTop + this.usableArea.Top);
                    }
                }
                return this.physicalPageOffset;
            }
        }

        #endregion

        #region Fields
        private Telerik.Reporting.Processing.Report report;
        private ContextSettings context;
        private CanvasBase canvas;
        private PointF physicalPageOffset;
        private Bitmap bits;
        private Graphics bitsGraphics;
        private Report renderingReport;

        private RoundedFloat currentTop = 0;
        private RoundedFloat currentBottom = 0;
        private RoundedFloat currentLeft = 0;
        private int pageNumber = 0;

        private PageArea currentPageArea = PageArea.Body;
        private RectangleF usableArea = RectangleF.Empty;

        /// <summary>
        /// int.MaxValue stands for "past the last column", so the first NextUsableArea starts a
        /// page.
        /// </summary>
        protected int currentColumnIndex = int.MaxValue;

        /// <summary>
        /// The slice index within the current vertical band; the count comes from
        /// SetCalculatedWidth or NextVerticalPage.
        /// </summary>
        private int horizontalPageIndex = 0;
        internal int horizontalPageCount = 0;

        /// <summary>
        /// pageSaved tells End whether the last page still needs sending, and pageEmpty gates page
        /// sections, the overlay and graphics disposal.
        /// </summary>
        protected bool pageSaved = false;
        protected bool pageEmpty = true;

        private RoundedFloat currentVerticalPosition = 0;

        #endregion
    }
}
