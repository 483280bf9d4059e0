/*
 * Holds line metrics for a GDI+ font in a chosen graphics unit, computed by Create from the
 * family's design-unit metrics scaled by font size over em height.
 */
using System.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class FontInfo
    {
        public float DrawLineSpacing = 0;
        public float MeasureLineSpacing = 0;
        public float BaseLine = 0;

        public static FontInfo Create(Font font, GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            float fontSize = GraphicalUtility.GetEmSizeGraphicalUnits(font, graphicsUnit, dotsPerInch);
            float emSize = GraphicalUtility.GetEmSizeDesignUnits(font);

            FontInfo fontInfo = new FontInfo();

            // With line spacing 2355, em height 2048 and a 12 pt font measured in points, this
            // gives 2355 * 12 / 2048, about 13.8.
            fontInfo.DrawLineSpacing = font.FontFamily.GetLineSpacing(font.Style) * fontSize / emSize;
            // Measuring uses one and a half times the drawing line spacing.
            fontInfo.MeasureLineSpacing = fontInfo.DrawLineSpacing * 1.5f;
            fontInfo.BaseLine = font.FontFamily.GetCellAscent(font.Style) * fontSize / emSize;

            return fontInfo;
        }
    }
}
