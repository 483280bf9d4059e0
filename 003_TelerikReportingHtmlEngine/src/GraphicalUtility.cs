/*
 * Converts lengths between report units and GDI+ graphics units. It also holds GDI+ helpers for
 * tiling a background image, scaling a font by a zoom factor and building StringFormat objects for
 * measuring and drawing text. UnitToGraphicalUnit multiplies a Unit's value by the factor that
 * UnitTypeToGraphicalUnit picks for the source unit; each XToGraphicalUnit method then picks the
 * factor for the target GraphicsUnit. Fixed factors come from the constants, while any conversion
 * to or from pixels depends on the dotsPerInch argument. Unsupported units throw
 * ArgumentException.
 */
using System;
using System.Drawing;
using System.Drawing.Text;
using Telerik.Reporting.Drawing;
using Font = System.Drawing.Font;

namespace Telerik.Reporting.HtmlEngine
{
    static class GraphicalUtility
    {
        #region Data members
        /// <summary>
        /// Each constant is how many target units make one source unit. All are derived through
        /// inches, where one inch is 2.54 cm, 25.4 mm, 6 picas, 72 points and 300 document units.
        /// </summary>
        const float inchToCm     = 2.54f;
        const float inchToDocument = 300;
        const float inchToInch   = 1;
        const float inchToMm     = 25.4f;
        const float inchToPica   = 6;
        const float inchToPoint  = 72;

        const float cmToCm       = 1;
        /// <summary>
        /// 300 / 2.54 gives about 118.1 document units per centimetre.
        /// </summary>
        const float cmToDocument = inchToDocument / inchToCm;
        const float cmToInch     = 1 / inchToCm;
        const float cmToMm       = 10;
        const float cmToPica     = cmToInch * inchToPica;
        const float cmToPoint    = cmToInch * inchToPoint;

        const float documentToCm       = inchToCm / inchToDocument;
        const float documentToDocument = 1;
        const float documentToInch     = documentToCm * cmToInch;
        const float documentToMm       = documentToInch * inchToMm;
        const float documentToPica     = documentToInch * inchToPica;
        const float documentToPoint    = documentToInch * inchToPoint;

        const float mmToCm       = 0.1f;
        const float mmToDocument = mmToCm * cmToDocument;
        const float mmToInch     = 1.0f / inchToMm;
        const float mmToMm       = 1;
        const float mmToPica     = mmToInch * inchToPica;
        const float mmToPoint    = mmToInch * inchToPoint;

        /// <summary>
        /// Constants may refer to ones declared later in the class, because the compiler evaluates
        /// them in dependency order. picaToInch is 1/6, so picaToCm is about 0.423.
        /// </summary>
        const float picaToCm       = picaToInch * inchToCm;
        const float picaToDocument = picaToInch * inchToDocument;
        const float picaToInch     = 1.0f / inchToPica;
        const float picaToMm       = picaToInch * inchToMm;
        const float picaToPica     = 1;
        const float picaToPoint    = picaToInch * inchToPoint;

        const float pointToCm       = pointToInch * inchToCm;
        /// <summary>
        /// 300 / 72 gives about 4.17 document units per point.
        /// </summary>
        const float pointToDocument = pointToInch * inchToDocument;
        const float pointToInch     = 1.0f / inchToPoint;
        const float pointToMm       = pointToInch * inchToMm;
        const float pointToPica     = pointToInch * inchToPica;
        const float pointToPoint    = 1;
        #endregion
        
        #region Utility methods

        /// <summary>
        /// This is the em height of the family in design units, the divisor FontInfo uses to scale
        /// font metrics.
        /// </summary>
        public static float GetEmSizeDesignUnits(Font font)
        {
            return font.FontFamily.GetEmHeight(font.Style);
        }

        /// <summary>
        /// For example, a 12 pt font converted to Pixel at 96 dpi is 12 * 96 / 72 = 16.
        /// </summary>
        public static float GetEmSizeGraphicalUnits(Font font, GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            return font.SizeInPoints * PointToGraphicalUnit(graphicsUnit, dotsPerInch);
        }

        /// <summary>
        /// For example, 2 cm converted to Millimeter is 2 * 10 = 20.
        /// </summary>
        public static float UnitToGraphicalUnit(Unit unit, GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            return unit.Value * UnitTypeToGraphicalUnit(unit.Type, graphicsUnit, dotsPerInch);
        }

        /// <summary>
        /// Only cm, inch, mm, pica, pixel and point are handled; any other UnitType throws.
        /// </summary>
        public static float UnitTypeToGraphicalUnit(UnitType unitType, GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (unitType)
            {
                case UnitType.Cm:
                    return CmToGraphicalUnit(graphicsUnit, dotsPerInch);
                case UnitType.Inch:
                    return InchToGraphicalUnit(graphicsUnit, dotsPerInch);
                case UnitType.Mm:
                    return MmToGraphicalUnit(graphicsUnit, dotsPerInch);
                case UnitType.Pica:
                    return PicaToGraphicalUnit(graphicsUnit, dotsPerInch);
                case UnitType.Pixel:
                    return PixelToGraphicalUnit(graphicsUnit, dotsPerInch);
                case UnitType.Point:
                    return PointToGraphicalUnit(graphicsUnit, dotsPerInch);
                default:
                    throw new ArgumentException(unitType.ToString() + " is not supported.");
            }
        }

        #region Convert from Inch

        /// <summary>
        /// Display is treated like Pixel: both use dotsPerInch as the number of device units per
        /// inch. GraphicsUnit.World and any other unlisted value throw.
        /// </summary>
        public static float InchToGraphicalUnit(GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (graphicsUnit)
            {
                case GraphicsUnit.Display:
                case GraphicsUnit.Pixel:
                    return dotsPerInch;
                case GraphicsUnit.Document:
                    return inchToDocument;
                case GraphicsUnit.Inch:
                    return inchToInch;
                case GraphicsUnit.Millimeter:
                    return inchToMm;
                case GraphicsUnit.Point:
                    return inchToPoint;
                default:
                    throw new ArgumentException(graphicsUnit.ToString() + " is not supported.");
            }
        }

        #endregion

        #region Convert From Cm

        public static float CmToGraphicalUnit(GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (graphicsUnit)
            {
                case GraphicsUnit.Display:
                case GraphicsUnit.Pixel:
                    // At 96 dpi a centimetre is 96 / 2.54, about 37.8 pixels.
                    return cmToInch * dotsPerInch;
                case GraphicsUnit.Document:
                    return cmToDocument;
                case GraphicsUnit.Inch:
                    return cmToInch;
                case GraphicsUnit.Millimeter:
                    return cmToMm;
                case GraphicsUnit.Point:
                    return cmToPoint;
                default:
                    throw new ArgumentException(graphicsUnit.ToString() + " is not supported.");
            }
        }

        #endregion

        #region Convert From Mm

        public static float MmToGraphicalUnit(GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (graphicsUnit)
            {
                case GraphicsUnit.Display:
                case GraphicsUnit.Pixel:
                    return mmToInch * dotsPerInch;
                case GraphicsUnit.Document:
                    return mmToDocument;
                case GraphicsUnit.Inch:
                    return mmToInch;
                case GraphicsUnit.Millimeter:
                    return mmToMm;
                case GraphicsUnit.Point:
                    return mmToPoint;
                default:
                    throw new ArgumentException(graphicsUnit.ToString() + " is not supported.");
            }
        }

        #endregion

        #region Convert from Pica

        public static float PicaToGraphicalUnit(GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (graphicsUnit)
            {
                case GraphicsUnit.Display:
                case GraphicsUnit.Pixel:
                    return picaToInch * dotsPerInch;
                case GraphicsUnit.Document:
                    return picaToDocument;
                case GraphicsUnit.Inch:
                    return picaToInch;
                case GraphicsUnit.Millimeter:
                    return picaToMm;
                case GraphicsUnit.Point:
                    return picaToPoint;
                default:
                    throw new ArgumentException(graphicsUnit.ToString() + " is not supported.");
            }
        }

        #endregion

        #region Convert From Point

        public static float PointToGraphicalUnit(GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (graphicsUnit)
            {
                case GraphicsUnit.Display:
                case GraphicsUnit.Pixel:
                    return pointToInch * dotsPerInch;
                case GraphicsUnit.Document:
                    return pointToDocument;
                case GraphicsUnit.Inch:
                    return pointToInch;
                case GraphicsUnit.Millimeter:
                    return pointToMm;
                case GraphicsUnit.Point:
                    return pointToPoint;
                default:
                    throw new ArgumentException(graphicsUnit.ToString() + " is not supported.");
            }
        }

        #endregion

        #region Convert From Pixel

        /// <summary>
        /// A pixel is 1/dotsPerInch of an inch, so at 96 dpi it is 300 / 96 = 3.125 document units
        /// or 72 / 96 = 0.75 points. A zero dotsPerInch makes the non-pixel factors infinite.
        /// </summary>
        public static float PixelToGraphicalUnit(GraphicsUnit graphicsUnit, float dotsPerInch)
        {
            switch (graphicsUnit)
            {
                case GraphicsUnit.Display:
                case GraphicsUnit.Pixel:
                    return 1;
                case GraphicsUnit.Document:
                    return inchToDocument / dotsPerInch;
                case GraphicsUnit.Inch:
                    return 1 / dotsPerInch;
                case GraphicsUnit.Millimeter:
                    return inchToMm / dotsPerInch;
                case GraphicsUnit.Point:
                    return inchToPoint / dotsPerInch;
                default:
                    throw new ArgumentException(graphicsUnit.ToString() + " is not supported.");
            }
        }

        #endregion

        /// <summary>
        /// Draws image into bounds, tiled along each axis whose flag is set in repeat and drawn
        /// once along the others; the last tile of a row or column is cropped to fit. Tile size
        /// scales the image's pixels by zoom and by the ratio of graphics DPI to image resolution.
        /// </summary>
        public static void DrawBackgroundImage(Graphics graphics, Image image, RectangleF bounds, BackgroundRepeat repeat, float zoom)
        {
            // repeat is tested as bit flags. A repeated axis gets int.MaxValue as its count, and
            // the loops end once the remaining space is smaller than a tile.
            int repeatX = ((int)repeat & (int)BackgroundRepeat.RepeatX) > 0 ? int.MaxValue : 1;
            int repeatY = ((int)repeat & (int)BackgroundRepeat.RepeatY) > 0 ? int.MaxValue : 1;

            // For example, a 100-pixel-wide image at 96 dpi drawn on a 300 dpi Graphics at zoom 1
            // spans round(100 * 300 / 96) = 313 device units.
            var imgSize = new Size(
                (int)Math.Round(zoom * image.Width * graphics.DpiX / image.HorizontalResolution),
                (int)Math.Round(zoom * image.Height * graphics.DpiY / image.VerticalResolution));

            RectangleF subBounds = bounds;

            for (int v = 0; v < repeatY; v++)
            {
                for (int h = 0; h < repeatX; h++)
                {
                    // The destination is clipped to the remaining space, and the source size
                    // converts that space back into image pixels. A partial tile therefore shows
                    // the image's left or top portion rather than a squeezed copy.
                    graphics.DrawImage(image,
                        new Rectangle((int)subBounds.X, (int)subBounds.Y,
                            (int)Math.Min(imgSize.Width, subBounds.Width), (int)Math.Min(imgSize.Height, subBounds.Height)),
                        0, 0,
                        Math.Min(image.Width, subBounds.Width * image.HorizontalResolution / (zoom * graphics.DpiX)),
                        Math.Min(image.Height, subBounds.Height * image.VerticalResolution / (zoom * graphics.DpiY)),
                        GraphicsUnit.Pixel);

                    // A remaining width smaller than a tile means the tile just drawn, possibly
                    // partial, was the last in this row.
                    if (subBounds.Width < imgSize.Width)
                        break;

                    subBounds.X += imgSize.Width;
                    subBounds.Width -= imgSize.Width;
                }

                if (subBounds.Height < imgSize.Height)
                    return;

                // The next row starts again at the left edge with the full width.
                subBounds.X = bounds.Left;
                subBounds.Width = bounds.Width;
                subBounds.Y += imgSize.Height;
                subBounds.Height -= imgSize.Height;
            }
        }

        #region Other methods

        /// <summary>
        /// Returns a new GDI+ font at the point size times zoom; for example, 10 pt at zoom 1.5
        /// gives 15 pt. The caller owns the result and must dispose it. The intermediate GDI font
        /// only supplies SizeInPoints and is disposed by the using block.
        /// </summary>
        static public Font CreateZoomedFont(Telerik.Reporting.Drawing.Font font, float zoom)
        {
            using (Font gdiFont = font.ToGdiFont())
            {
                var zoomedSize = gdiFont.SizeInPoints * zoom;

                return new Font(font.Name, zoomedSize, font.Style, GraphicsUnit.Point);
            }

        }

        /// <summary>
        /// The measuring format builds on GenericTypographic, which drops GDI+'s default padding
        /// around text. It turns wrapping on, keeps whole lines only (LineLimit) and turns clipping
        /// on. It counts trailing spaces so widths include the spaces between words, and trims at
        /// word boundaries. The caller disposes the result.
        /// </summary>
        static public StringFormat CreateMeasureStringFormat()
        {
            StringFormat sf = new StringFormat(StringFormat.GenericTypographic);
            sf.FormatFlags |= StringFormatFlags.FitBlackBox;
            sf.FormatFlags &= ~StringFormatFlags.NoWrap;
            sf.FormatFlags |= StringFormatFlags.LineLimit;
            sf.FormatFlags &= ~StringFormatFlags.NoClip;
            sf.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces;
            sf.Trimming = StringTrimming.Word;

            return sf;
        }

        /// <summary>
        /// Uses the same typographic base with LineLimit cleared, so a last line that only partly
        /// fits in the layout rectangle is still drawn.
        /// </summary>
        static public StringFormat CreateDrawStringFormat()
        {
            StringFormat sf = new StringFormat(StringFormat.GenericTypographic);
            sf.FormatFlags &= ~StringFormatFlags.LineLimit;

            return sf;
        }
        #endregion
        #endregion
    }
}
