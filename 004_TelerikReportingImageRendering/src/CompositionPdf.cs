/*
 * Renders report pages into a single PDF document kept in Context.Document, so several rendering
 * calls that share a context add pages to the same file. When graphics are streamed, the
 * constructor creates the document and its first page. Each later physical page adds a page and a
 * new PdfGraphics for CanvasPdf to draw into. End turns the bookmarks recorded during drawing into
 * the PDF outline, and on the EOF call it saves the document to a callback stream and disposes it.
 */
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using Telerik.Reporting.Pdf;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class CompositionPdf : CompositionBase
    {
        internal CompositionPdf(
            Processing.Report report,
            IDictionary renderingContext,
			IDictionary deviceInfo,
            CreateStream createStreamCallback,
			EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
            : base(RendererFormat.PDF, report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback)
        {
            Canvas = new CanvasPdf(this);

            // A document is opened here only when graphics are streamed, and its first page is
            // added at once. That is why addPage starts false: the first NewPhysicalPage reuses
            // this page.
            if (GraphicsStreamed)
            {
                pdfDocument = FindOrCreateDocument(deviceInfo);
                AddPage();
            }
        }

        private PdfDocument FindOrCreateDocument(IDictionary deviceInfo)
        {
            // Reuses a document left in the rendering context by an earlier call. A new document
            // gets creator and producer information plus the device-info settings, and is stored
            // back for later calls.
            PdfDocument doc = Context.Document as PdfDocument;
            if (doc == null)
            {
                string producer = string.Format("Telerik Reporting {0} ({1})", "3.2.9.1211", "http://www.reportvendor.example/products/reporting.aspx");

                doc = new PdfDocument();

                doc.DocumentInformation.Creator = producer;
                doc.DocumentInformation.Producer = producer;

                SetDeviceInfo(doc, deviceInfo);

                Context.Document = doc;
            }

            return doc;
        }

        /// <summary>
        /// Copies device-info entries onto PdfDocument properties of the same name. A value whose
        /// type fits is assigned directly; otherwise the property's TypeConverter is tried, for
        /// example a string "true" for a bool property. Entries with non-string keys, null values,
        /// no matching property or no possible conversion are skipped.
        /// </summary>
        private static void SetDeviceInfo(PdfDocument doc, IDictionary deviceInfo)
        {
            var docType = doc.GetType();
            PropertyDescriptorCollection docProperties = TypeDescriptor.GetProperties(docType);

            foreach (DictionaryEntry dictionaryEntry in deviceInfo)
            {
                string propName = dictionaryEntry.Key as string;
                if(propName == null || dictionaryEntry.Value == null)
                    continue;

                PropertyDescriptor property = docProperties[propName];
                if (property != null)
                {
                    TypeConverter tc = property.Converter;
					if (property.PropertyType.IsAssignableFrom(dictionaryEntry.Value.GetType()))
                    {
                        docType.GetProperty(propName).SetValue(doc, dictionaryEntry.Value, null);
                    }
					else if (tc.CanConvertFrom(dictionaryEntry.Value.GetType()))
                    {
                        var value = tc.ConvertFrom(dictionaryEntry.Value);
                        docType.GetProperty(propName).SetValue(doc, value, null);
                    }
                }
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
            }

            base.Dispose(disposing);
        }

        public PdfDocument PdfDocument
        {
            get { return pdfDocument; }
        }

        public Pdf.Drawing.PdfGraphics PdfGraphics
        {
            get { return pdfGraphics; }
        }

        /// <summary>
        /// Records where a bookmarked element lands so that End can build the outline. The
        /// element's absolute top-left is mapped onto the physical page in mm and then scaled to
        /// points. Y is flipped because PDF page coordinates grow upward from the bottom: an
        /// element 20 mm from the top gets Y = page height − 20 × PointsPerMm. A repeated bookmark
        /// ID makes Dictionary.Add throw.
        /// </summary>
        public override void AddBookmark(string bookmarkID, RenderingElement element)
        {
            Debug.Assert(currentPage != null);

            if (bookmarkInfos == null)
            {
                bookmarkInfos = new Dictionary<string, PdfBookmarkInfo>();
            }

            PointF point = PointToPhysicalPage(new PointF(
                (float)element.AbsoluteLeft,
                (float)element.AbsoluteTop));
            PdfBookmarkInfo bookmarkInfo = new PdfBookmarkInfo
            {
                Id = bookmarkID,
                Page = currentPage,
                X = point.X * CanvasPdf.PointsPerMm,
                Y = currentPage.Height - (point.Y * CanvasPdf.PointsPerMm),
            };

            bookmarkInfos.Add(bookmarkInfo.Id, bookmarkInfo);
        }

        internal override void Reset()
        {
            base.Reset();

            if (pdfDocument != null)
            {
            }
        }

        protected override void NewPhysicalPage()
        {
            if (addPage)
            {
                AddPage();
            }
            addPage = true;

            RenderingElement.RenderBackground(Canvas, (Processing.RectangleRF)new RectangleF((float) Context.MarginLeft, (float) Context.MarginTop, (float) Context.ClientWidth, (float) Context.ClientHeight), Context.PageStyle);
        }

        /// <summary>
        /// Disposes the previous page's graphics first; using accepts the null field on the first
        /// call. It then adds a page sized from mm to points and binds a new PdfGraphics to it,
        /// with BitsGraphics as the reference.
        /// </summary>
        private void AddPage()
        {
            using (pdfGraphics)
            {
                pdfGraphics = null;
            }

            currentPage = pdfDocument.AddPage();
            currentPage.Width = (float)(Context.PageWidth * CanvasPdf.PointsPerMm);
            currentPage.Height = (float)(Context.PageHeight * CanvasPdf.PointsPerMm);

            pdfGraphics = new Pdf.Drawing.PdfGraphics(currentPage, this.BitsGraphics);
        }

        /// <summary>
        /// The outline is built before base.End. The document is saved and disposed only on the EOF
        /// call with streamed graphics. An expand level of 2 opens the first two outline levels.
        /// </summary>
        protected override void End()
        {
            if (bookmarkInfos != null && bookmarkInfos.Count > 0)
            {
                CreateDocumentMapNode(PdfDocument.Outlines, Context.DocumentMapNodes, 2);
            }

            base.End();

            if(Context.EOF && GraphicsStreamed)
            {
                System.IO.Stream stream = this.CreateStream("reportName/pdf", "pdf", null, "application/pdf");
                pdfDocument.Save(stream);

                using (pdfDocument)
                {
                    pdfDocument = null;
                }
            }
        }

        /// <summary>
        /// Each node with a recorded bookmark becomes an outline entry, and its children nest under
        /// it with one less expand level. A node without a bookmark adds no entry, but its children
        /// move up to the current level at the same expand level. Starting from 2, top entries and
        /// their children are expanded and grandchildren are collapsed.
        /// </summary>
        private void CreateDocumentMapNode(PdfOutline.PdfOutlineCollection outlines, IEnumerable<DocumentMapNode> nodes, int expandLevel)
        {
            foreach (Telerik.Reporting.Processing.DocumentMapNode node in nodes)
            {
                if (bookmarkInfos.ContainsKey(node.Id))
                {
                    PdfBookmarkInfo bookmarkInfo =  bookmarkInfos[node.Id];

                    PdfOutline outline = new PdfOutline
                    {
                        Title = node.Label,
                        DestinationPage = bookmarkInfo.Page,
                        Left = bookmarkInfo.X,
                        Top = bookmarkInfo.Y,
                        Expanded = expandLevel > 0
                    };

                    outlines.Add(outline);
                    CreateDocumentMapNode(outline.Outlines, node.Children, expandLevel - 1);
                }
                else
                {
                    Trace.WriteLine("bookmarkInfo is not available for node " + node);
                    CreateDocumentMapNode(outlines, node.Children, expandLevel);
                }
            }
        }

        /// <summary>
        /// X and Y are in PDF points, with Y measured from the bottom of the page.
        /// </summary>
        class PdfBookmarkInfo
        {
            public string Id { get; set; }

            public PdfPageDictionary Page { get; set; }

            public float X { get; set; }

            public float Y { get; set; }
        }

        private PdfDocument pdfDocument;
        private Pdf.Drawing.PdfGraphics pdfGraphics;
        private PdfPageDictionary currentPage;
        /// <summary>
        /// False until the first NewPhysicalPage has run, because the constructor has already added
        /// the first page.
        /// </summary>
        private bool addPage = false;

        private Dictionary<string, PdfBookmarkInfo> bookmarkInfos;
    }
}
