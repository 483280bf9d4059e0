// The report engine host stand-in: the engine's PDF writer (document, information, pages, outline),
// handing the work on to PDFsharp. Lengths are in points.
using System;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace Telerik.Reporting.Pdf
{
    public class PdfDocument : IDisposable
    {
        readonly PdfSharp.Pdf.PdfDocument document = new PdfSharp.Pdf.PdfDocument();

        public PdfDocument()
        {
            if (GlobalFontSettings.FontResolver == null)
            {
                GlobalFontSettings.FontResolver = new SystemFontResolver();
            }

            this.DocumentInformation = new PdfDocumentInformation(this.document.Info);
            this.Outlines = new PdfOutline.PdfOutlineCollection(this.document.Outlines);
            this.FontEmbedding = "Full";
        }

        public PdfDocumentInformation DocumentInformation { get; private set; }

        public PdfOutline.PdfOutlineCollection Outlines { get; private set; }

        /// <summary>
        /// "Full" embeds whole font files; any other value embeds the glyphs used.
        /// </summary>
        public string FontEmbedding { get; set; }

        public bool ImmediatePrint { get; set; }

        public string JavaScript { get; set; }

        public string DocumentTitle
        {
            get { return this.document.Info.Title; }
            set { this.document.Info.Title = value; }
        }

        public string DocumentAuthor
        {
            get { return this.document.Info.Author; }
            set { this.document.Info.Author = value; }
        }

        public string DocumentSubject
        {
            get { return this.document.Info.Subject; }
            set { this.document.Info.Subject = value; }
        }

        public string DocumentKeywords
        {
            get { return this.document.Info.Keywords; }
            set { this.document.Info.Keywords = value; }
        }

        public bool ViewerHideToolbar
        {
            get { return this.document.ViewerPreferences.HideToolbar; }
            set { this.document.ViewerPreferences.HideToolbar = value; }
        }

        public bool ViewerHideMenubar
        {
            get { return this.document.ViewerPreferences.HideMenubar; }
            set { this.document.ViewerPreferences.HideMenubar = value; }
        }

        public bool ViewerHideWindowUI
        {
            get { return this.document.ViewerPreferences.HideWindowUI; }
            set { this.document.ViewerPreferences.HideWindowUI = value; }
        }

        public bool ViewerFitWindow
        {
            get { return this.document.ViewerPreferences.FitWindow; }
            set { this.document.ViewerPreferences.FitWindow = value; }
        }

        public bool ViewerCenterWindow
        {
            get { return this.document.ViewerPreferences.CenterWindow; }
            set { this.document.ViewerPreferences.CenterWindow = value; }
        }

        public bool ViewerDisplayDocTitle
        {
            get { return this.document.ViewerPreferences.DisplayDocTitle; }
            set { this.document.ViewerPreferences.DisplayDocTitle = value; }
        }

        /// <summary>
        /// "L2R" or "R2L".
        /// </summary>
        public string ViewerDirection
        {
            get { return this.document.ViewerPreferences.Direction == PdfReadingDirection.RightToLeft ? "R2L" : "L2R"; }
            set { this.document.ViewerPreferences.Direction = value == "R2L" ? PdfReadingDirection.RightToLeft : PdfReadingDirection.LeftToRight; }
        }

        /// <summary>
        /// "AppDefault" or "None".
        /// </summary>
        public string ViewerPrintScaling
        {
            get { return this.document.ViewerPreferences.Elements.GetName("/PrintScaling").TrimStart('/'); }
            set { this.document.ViewerPreferences.Elements.SetName("/PrintScaling", "/" + value); }
        }

        internal PdfFontEmbedding FontEmbeddingMode
        {
            get { return this.FontEmbedding == "Full" ? PdfFontEmbedding.EmbedCompleteFontFile : PdfFontEmbedding.TryComputeSubset; }
        }

        public PdfPageDictionary AddPage()
        {
            return new PdfPageDictionary(this, this.document.AddPage());
        }

        /// <summary>
        /// Writes the document; the script and the print request run when a viewer opens it.
        /// </summary>
        public void Save(Stream stream)
        {
            string script = (this.JavaScript ?? string.Empty) + (this.ImmediatePrint ? "this.print({bUI: true, bSilent: false});" : string.Empty);
            if (script.Length > 0)
            {
                var action = new PdfDictionary(this.document);
                action.Elements.SetName("/S", "/JavaScript");
                action.Elements.SetString("/JS", script);
                this.document.Internals.Catalog.Elements["/OpenAction"] = action;
            }

            this.document.Save(stream, false);
        }

        public void Dispose()
        {
            this.document.Dispose();
        }
    }

    public class PdfDocumentInformation
    {
        readonly PdfSharp.Pdf.PdfDocumentInformation info;

        internal PdfDocumentInformation(PdfSharp.Pdf.PdfDocumentInformation info)
        {
            this.info = info;
        }

        public string Creator
        {
            get { return this.info.Creator; }
            set { this.info.Creator = value; }
        }

        /// <summary>
        /// PDFsharp names itself as the producer when it writes the file.
        /// </summary>
        public string Producer { get; set; }
    }

    public class PdfPageDictionary
    {
        internal PdfPageDictionary(PdfDocument document, PdfPage page)
        {
            this.Document = document;
            this.Page = page;
        }

        internal PdfDocument Document { get; private set; }

        internal PdfPage Page { get; private set; }

        public float Width
        {
            get { return (float)this.Page.Width.Point; }
            set { this.Page.Width = XUnit.FromPoint(value); }
        }

        public float Height
        {
            get { return (float)this.Page.Height.Point; }
            set { this.Page.Height = XUnit.FromPoint(value); }
        }
    }

    /// <summary>
    /// An entry of the document outline; it is written when it is added to a collection.
    /// </summary>
    public class PdfOutline
    {
        PdfSharp.Pdf.PdfOutline written;

        public string Title { get; set; }

        public PdfPageDictionary DestinationPage { get; set; }

        public float Left { get; set; }

        /// <summary>
        /// From the bottom of the page, as PDF measures.
        /// </summary>
        public float Top { get; set; }

        public bool Expanded { get; set; }

        public PdfOutlineCollection Outlines
        {
            get { return new PdfOutlineCollection(this.written.Outlines); }
        }

        public class PdfOutlineCollection
        {
            readonly PdfSharp.Pdf.PdfOutlineCollection outlines;

            internal PdfOutlineCollection(PdfSharp.Pdf.PdfOutlineCollection outlines)
            {
                this.outlines = outlines;
            }

            public void Add(PdfOutline outline)
            {
                outline.written = this.outlines.Add(outline.Title, outline.DestinationPage.Page, outline.Expanded);
                outline.written.PageDestinationType = PdfPageDestinationType.Xyz;
                outline.written.Left = outline.Left;
                outline.written.Top = outline.Top;
            }
        }
    }
}
