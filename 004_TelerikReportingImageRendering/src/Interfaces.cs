using System.Drawing;
using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    /// <summary>
    /// The output that rendering elements lay themselves out on and draw to: the current page
    /// area in logical millimetres, the drawing canvas and the render settings.
    /// </summary>
    internal interface IComposition
    {
        ContextSettings Context { get; }

        CanvasBase Canvas { get; }

        /// <summary>
        /// Graphics for measuring text, with the output's resolution.
        /// </summary>
        Graphics BitsGraphics { get; }

        RoundedFloat CurrentTop { get; }

        RoundedFloat CurrentBottom { get; }

        RoundedFloat CurrentLeft { get; }

        RoundedFloat CurrentRight { get; }

        RoundedFloat CurrentWidth { get; }

        RoundedFloat CurrentVertPosition { get; set; }

        RenderingElement CreateElement(object source, RenderingElement parent);

        void AddBookmark(string bookmarkID, RenderingElement element);

        RectangleF RectangleToPhysicalPage(RectangleF rect);

        PointF PointToPhysicalPage(PointF pt);
    }

    /// <summary>
    /// An element that shows an image in its client rectangle.
    /// </summary>
    internal interface IPictureContainer
    {
        Image Image { get; }

        ImageSizeMode Sizing { get; }

        RectangleRF ClientRectangle { get; }

        IComposition Composition { get; }

        RectangleRF ClipToPage(RectangleRF rect);

        RectangleRF RectangleToAbsolute(RectangleRF rect);

        RectangleRF RectangleToClient(RectangleRF rect);
    }

    /// <summary>
    /// An element whose text its TextLine children draw.
    /// </summary>
    internal interface ITextContainer
    {
        RectangleRF ClientRectangle { get; }

        double Angle { get; }

        bool Multiline { get; }

        Font Font { get; }

        Brush TextBrush { get; }

        StringFormat StringFormat { get; }
    }

    /// <summary>
    /// A member of a group: a section or an inner group.
    /// </summary>
    internal interface IGroupItem
    {
        Telerik.Reporting.PageBreak PageBreak { get; }

        bool PrintOnEveryPage { get; }
    }

    /// <summary>
    /// Receives the rendering tree as it is drawn, page by page; set in the device information
    /// under typeof(IRenderingTreeWriter).
    /// </summary>
    internal interface IRenderingTreeWriter
    {
        void WriteStartDocument();

        void WriteEndDocument();

        void WriteStartPage(CompositionBase composition);

        void WriteEndPage();

        void WriteStartItem(RenderingElement element);

        void WriteEndItem(RenderingElement element);
    }

    internal enum Orientation
    {
        Vertical,
        Horizontal
    }

    internal enum VerticalState
    {
        Undefined,
        Normal,
        MoveToTopOfNextPage
    }

    internal enum HorizontalState
    {
        Undefined,
        Normal,
        MoveToLeftOfNextPage
    }

    internal enum PageArea
    {
        Page,
        Header,
        Body,
        Footer
    }

    internal enum RendererFormat
    {
        IMAGE,
        PDF,
        RTF
    }

    internal enum FormatEncoding
    {
        BMP,
        GIF,
        JPEG,
        PNG,
        TIFF,
        EMF,
        PDF,
        RTF
    }
}
