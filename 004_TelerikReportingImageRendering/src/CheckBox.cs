/*
 * Renders a check box item onto an image page. It exposes the processed item's check image and its
 * two layout rectangles through the picture and text container interfaces, and it builds a GDI+
 * font, brush and string format from the item's style. Init must run before the text properties
 * are read. Render draws only the cached check image, clipped to the current page, and Dispose
 * releases the cached drawing objects.
 */
using System.Drawing;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Processing;
using Font = System.Drawing.Font;

namespace Telerik.Reporting.ImageRendering
{
    internal class CheckBox : ReportItem, ITextContainer, IPictureContainer
    {
        #region Construction

        public CheckBox(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
        }

        #endregion

        #region Methods

        /// <summary>
        /// Each using disposes its field only when it is non-null, and nulling the field lets a
        /// second call pass without disposing twice.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                using (this.image)
                {
                    this.image = null;
                }
                using (this.font)
                {
                    this.font = null;
                }
                using (this.textBrush)
                {
                    this.textBrush = null;
                }
                using (this.stringFormat)
                {
                    this.stringFormat = null;
                }
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the objects that Font, TextBrush and StringFormat return, so Init must run before
        /// those properties are read. The source's default format is disposed as soon as the
        /// drawing format has been derived from it.
        /// </summary>
        public override void Init()
        {
            base.Init();
            this.font = Source.Style.Font.ToGdiFont();
            this.textBrush = new SolidBrush(this.Source.Style.Color);
            using (StringFormat defaultStringFormat = this.Source.CreateStringFormat())
            {
                this.stringFormat = TextRenderer.CreateDrawingFormat(defaultStringFormat);
            }
        }

        /// <summary>
        /// Draws only the check image. PictureRenderer clips it to the current page, and nothing is
        /// drawn when the clip rectangle is empty.
        /// </summary>
        protected override void Render()
        {
            Image image = ((IPictureContainer)this).Image;
            if (image != null)
            {
                RectangleF clipRectangle, sourceRectangle;
                PictureRenderer.ClipImageOnPage(this, out clipRectangle, out sourceRectangle);
                if (!clipRectangle.IsEmpty)
                {
                    this.Composition.Canvas.DrawImageOnPage(image, clipRectangle, sourceRectangle);
                }
            }
        }
        #endregion

        #region Properties

        /// <summary>
        /// Scaling is always proportional, whatever the source item specifies.
        /// </summary>
        ImageSizeMode IPictureContainer.Sizing
        {
            get
            {
                return ImageSizeMode.ScaleProportional;
            }
        }

        /// <summary>
        /// The image is fetched from the processing item on first read and then cached; Dispose
        /// releases it.
        /// </summary>
        Image IPictureContainer.Image
        {
            get
            {
                if (this.image == null)
                {
                    Processing.CheckBox source = (Processing.CheckBox)this.Source;
                    this.image = source.GetImage();
                }
                return this.image;
            }
        }

        /// <summary>
        /// Reads the angle through TextItemBase, so the source must derive from that type or the
        /// cast throws.
        /// </summary>
        public double Angle
        {
            get
            {
                Processing.TextItemBase source = (Processing.TextItemBase)this.Source;
                return source.Angle;
            }
        }

        /// <summary>
        /// The picture and text layouts use different rectangles of the same item: the check image
        /// uses CheckRectangle and the text uses TextRectangle.
        /// </summary>
        RectangleRF IPictureContainer.ClientRectangle
        {
            get
            {
                Processing.CheckBox source = (Processing.CheckBox)this.Source;
                return source.CheckRectangle;
            }
        }

        public bool Multiline
        {
            get
            {
                Processing.CheckBox source = (Processing.CheckBox)this.Source;
                return source.Multiline;
            }
        }

        RectangleRF ITextContainer.ClientRectangle
        {
            get
            {
                Processing.CheckBox source = (Processing.CheckBox)this.Source;
                return source.TextRectangle;
            }
        }

        public Font Font
        {
            get
            {
                return this.font;
            }
        }

        public Brush TextBrush
        {
            get
            {
                return this.textBrush;
            }
        }

        public StringFormat StringFormat
        {
            get
            {
                return this.stringFormat;
            }
        }
        #endregion

        #region Fields

        private Image image;
        private Font font;
        private Brush textBrush;
        private StringFormat stringFormat;

        #endregion
    }
}
