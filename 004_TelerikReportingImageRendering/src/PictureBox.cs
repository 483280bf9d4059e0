/*
 * Draws a report picture item onto a page canvas. The image is fetched from the processing element
 * on first use and cached. Sizing mode, image and client rectangle are exposed through
 * IPictureContainer so that PictureRenderer can work out clipped destination and source rectangles
 * before drawing.
 */
using System.Drawing;

using Telerik.Reporting.Drawing;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    class PictureBox : ReportItem, IPictureContainer
    {
        /// <summary>
        /// Cached image, filled lazily by the IPictureContainer.Image getter and released in
        /// Dispose.
        /// </summary>
        private Image image;

        public PictureBox(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        { }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // A using block on a null reference does nothing, so this is fine before any image
                // was loaded; otherwise it disposes the cached image.
                using (image)
                {
                    this.image = null;
                }
            }

            base.Dispose(disposing);
        }

        #region IPictureContainer Members

        ImageSizeMode IPictureContainer.Sizing
        {
            get
            {
                // The cast throws if Source is not a processing picture box.
                Telerik.Reporting.Processing.PictureBox item = (Telerik.Reporting.Processing.PictureBox)Source;
                return item.Sizing;
            }
        }

        Image IPictureContainer.Image
        {
            get
            {
                // Loaded once; later calls, including those made by PictureRenderer, reuse the
                // same instance.
                if (this.image == null)
                {
                    Telerik.Reporting.Processing.PictureBox processingPictureBox = (Telerik.Reporting.Processing.PictureBox)Source;
                    this.image = processingPictureBox.GetImage();
                }
                return this.image;
            }
        }

        RectangleRF IPictureContainer.ClientRectangle
        {
            get
            {
                return this.ClientRectangle;
            }
        }

        #endregion

        protected override void Render()
        {
            Image image = ((IPictureContainer)this).Image;
            if (image != null)
            {
                System.Drawing.RectangleF clippedDestRect, clippedSrcRect;

                PictureRenderer.ClipImageOnPage(this, out clippedDestRect, out clippedSrcRect);

                // An empty rectangle means no part of the picture falls on the current page, so
                // nothing is drawn.
                if (!clippedDestRect.IsEmpty)
                {
                    this.Composition.Canvas.DrawImageOnPage(image, clippedDestRect, clippedSrcRect);
                }
            }
        }
    }
}
