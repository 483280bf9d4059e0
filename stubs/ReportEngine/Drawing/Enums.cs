// The report engine host stand-in: the style enumerations that the HTML engine and the renderers read.
using System;

namespace Telerik.Reporting.Drawing
{
    public enum BorderType
    {
        None,
        Dotted,
        Dashed,
        Solid,
        Double,
        Groove,
        Ridge,
        Inset,
        Outset
    }

    [Flags]
    public enum BackgroundRepeat
    {
        NoRepeat = 0,
        RepeatX = 1,
        RepeatY = 2,
        Repeat = RepeatX | RepeatY
    }

    public enum HorizontalAlign
    {
        Left,
        Center,
        Right
    }

    public enum VerticalAlign
    {
        Top,
        Middle,
        Bottom
    }

    public enum LineStyle
    {
        Solid,
        Dashed,
        Dotted
    }

    public enum ImageSizeMode
    {
        AutoSize,
        CenterImage,
        Clip,
        StretchImage,
        ZoomImage,
        ScaleProportional = ZoomImage,
        Fit = StretchImage
    }
}
