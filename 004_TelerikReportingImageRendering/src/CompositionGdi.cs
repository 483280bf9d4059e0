/*
 * Renders report pages through GDI+ into raster images (BMP, GIF, JPEG, PNG), into a multi-page
 * TIFF, or into one metafile per page for any other output format. For each physical page,
 * NewPhysicalPage picks a drawing surface by format and points Canvas.Graphics at it, and the base
 * class draws into that surface. SendPhysicalPages then encodes the page into a stream obtained
 * from the create-stream callback. TIFF pages are chained through Context.Document: the first page
 * is saved as a multi-frame file and its bitmap is stored there, and later pages are added to that
 * bitmap as frames. End flushes the TIFF file when the rendering call marked EOF finishes.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class CompositionGdi : CompositionBase
    {
        internal CompositionGdi(Processing.Report report,
                                System.Collections.IDictionary renderingContext,
                                System.Collections.IDictionary deviceInfo,
                                CreateStream createStreamCallback,
                                EvaluateHeaderFooterExpressions evalHeaderFooterCallback)
            : base(RendererFormat.IMAGE, report, renderingContext, deviceInfo, createStreamCallback, evalHeaderFooterCallback)
        {
            // Canvas must exist before any page starts, because each surface-creating method below
            // assigns Canvas.Graphics.
            Canvas = new CanvasGdi(this);
        }

        /// <summary>
        /// After the base reset, both page bitmap fields are set to null and the current metafile
        /// is disposed, so the next page starts without a surface.
        /// </summary>
        internal override void Reset()
        {
            base.Reset();

            bitmapFirstPage = null;
            bitmapCurrentPage = null;
            if (metafile != null)
                metafile.Dispose();
            metafile = null;
        }

        /// <summary>
        /// The order matters: the surface must be created and assigned to Canvas.Graphics before
        /// the graphics settings, the white clear and the background are applied, since all three
        /// act on Canvas.Graphics. The background fills the client rectangle inside the margins, in
        /// mm; for A4 portrait with 10 mm margins that rectangle is (10, 10, 190, 277).
        /// </summary>
        protected override void NewPhysicalPage()
        {
            switch (Context.OutputFormat)
            {
                case FormatEncoding.BMP:
                case FormatEncoding.GIF:
                case FormatEncoding.JPEG:
                case FormatEncoding.PNG:
                    CreateBitmapPage();
                    break;
                case FormatEncoding.TIFF:
                    CreateTiffPage();
                    break;
                case FormatEncoding.EMF:
                    // EMF output gets a dual metafile that holds both GDI+ and classic GDI
                    // records; other formats that reach the default branch get GDI+ records only.
                    CreateMetafile(EmfType.EmfPlusDual);
                    break;
                default:
                    CreateMetafile(EmfType.EmfPlusOnly);
                    break;
            }

            SetGraphicsProperites(Canvas.Graphics);

            Canvas.Graphics.Clear(Color.White);
            RenderingElement.RenderBackground(Canvas, (Processing.RectangleRF)new RectangleF((float) Context.MarginLeft, (float) Context.MarginTop, (float) Context.ClientWidth, (float) Context.ClientHeight), Context.PageStyle);
        }

        protected override void SendPhysicalPages()
        {
            // An empty page whose content sits in the first-page bitmap (no separate TIFF frame)
            // has that bitmap disposed and cleared. The save steps below then still open a stream
            // but write no image into it.
            if (pageEmpty)
            {
                if (bitmapCurrentPage == null && bitmapFirstPage != null)
                {
                    this.bitmapFirstPage.Dispose();
                    this.bitmapFirstPage = null;
                }
            }

            base.SendPhysicalPages();

            switch (Context.OutputFormat)
            {
                case FormatEncoding.BMP:
                    SavePageToStream(ImageFormat.Bmp, "bmp", "image/bmp");
                    break;
                case FormatEncoding.GIF:
                    SavePageToStream(ImageFormat.Gif, "gif", "image/gif");
                    break;
                case FormatEncoding.JPEG:
                    SavePageToStream(ImageFormat.Jpeg, "jpeg", "image/jpeg");
                    break;
                case FormatEncoding.PNG:
                    SavePageToStream(ImageFormat.Png, "png", "image/png");
                    break;
                case FormatEncoding.TIFF:
                    SaveTiffPage();
                    break;
                // Metafile formats were written straight into outputStream while drawing, so here
                // only a render stream needs finishing.
                default:
                    if (outputStream is IRenderStream)
                    {
                        ((IRenderStream) outputStream).Finish();
                    }
                    break;
            }
        }

        /// <summary>
        /// base.End runs first so that the final page has already been sent. The Flush save flag is
        /// appended to the first-page bitmap only for TIFF output on the EOF call with streamed
        /// graphics and a non-empty page. That flag closes the GDI+ multi-frame TIFF opened by the
        /// earlier MultiFrame save.
        /// </summary>
        protected override void End()
        {
            base.End();

            //Save the last TIFF page to the nonclosed flushed file
            if (!pageEmpty
                && Context.OutputFormat == FormatEncoding.TIFF
                && bitmapFirstPage != null
                && Context.EOF
                && GraphicsStreamed)
            {
                using (EncoderParameters parameters = CreateParameters(EncoderValue.Flush))
                {
                    bitmapFirstPage.SaveAdd(parameters);
                }
            }
        }

        /// <summary>
        /// The previous page bitmap is disposed before it is replaced, because each raster page has
        /// already been saved in SendPhysicalPages.
        /// </summary>
        private void CreateBitmapPage()
        {
            if (bitmapFirstPage != null)
                bitmapFirstPage.Dispose();

            bitmapFirstPage = CreatePageBitmap();
            Canvas.Graphics = Graphics.FromImage(bitmapFirstPage);
        }

        /// <summary>
        /// Context.Document holds the first TIFF bitmap once a first page has been saved. If there
        /// is none, this page becomes that first bitmap. Otherwise the stored bitmap is kept as the
        /// frame holder, and the page is drawn into a separate bitmap that is later appended as a
        /// frame.
        /// </summary>
        private void CreateTiffPage()
        {
            bitmapFirstPage = Context.Document as Bitmap;
            if (bitmapFirstPage == null)
            {
                bitmapFirstPage = CreatePageBitmap();
                Canvas.Graphics = Graphics.FromImage(bitmapFirstPage);
            }
            else
            {
                bitmapCurrentPage = CreatePageBitmap();
                Canvas.Graphics = Graphics.FromImage(bitmapCurrentPage);
            }
        }

        /// <summary>
        /// Each page stream is named after its render page number; page 3, for example, gives
        /// "str#3".
        /// </summary>
        private string GetStreamName()
        {
            return "str#" + RenderPageNumber.ToString();
        }

        /// <summary>
        /// Bounds are computed once per instance, with RectangleF.Empty meaning "not yet computed".
        /// A device context borrowed from BitsGraphics serves as the metafile's reference device.
        /// It is released in finally whether or not construction succeeds, and construction
        /// exceptions are only written to debug output.
        /// </summary>
        private void CreateMetafile(EmfType emfType)
        {
            if (metafileBounds == RectangleF.Empty)
            {
                metafileBounds = CalcMetafileSize((float) Context.PageWidth, (float) Context.PageHeight);
            }

            if (metafile != null)
            {
                metafile.Dispose();
                metafile = null;
            }

            IntPtr hdc = IntPtr.Zero;
            try
            {
                hdc = BitsGraphics.GetHdc();
                outputStream = CreateStream(GetStreamName(), "emf", null, "image/emf");
                metafile = new Metafile(outputStream, hdc, metafileBounds, MetafileFrameUnit.GdiCompatible, emfType);
            }
            catch (Exception ex)
            {
                Debug.WriteLine(ex);
            }
            finally
            {
                if (IntPtr.Zero != hdc)
                {
                    BitsGraphics.ReleaseHdc(hdc);
                }
            }

            Canvas.Graphics = Graphics.FromImage(metafile);
        }

        /// <summary>
        /// The pixel size is the page size converted from mm at the context DPI; A4 (210 × 297 mm)
        /// at 96 DPI gives 794 × 1123 pixels. SetResolution stores the same DPI so the image keeps
        /// its physical size.
        /// </summary>
        private Bitmap CreatePageBitmap()
        {
            Bitmap bitmap = new Bitmap(
                MmToPx((float) Context.PageWidth, Context.DpiX),
                MmToPx((float) Context.PageHeight, Context.DpiY),
                PixelFormat.Format32bppArgb);

            bitmap.SetResolution(Context.DpiX, Context.DpiY);
            return bitmap;
        }

        /// <summary>
        /// Follows the GDI+ multi-frame TIFF sequence. The first page is saved with the MultiFrame
        /// flag into a new "REPORT_STREAM" stream and is kept in Context.Document. Each later page
        /// is appended with SaveAdd and the FrameDimensionPage flag. For the bitonal compressions,
        /// each saved page first goes through BitonalImage.Create.
        /// </summary>
        private void SaveTiffPage()
        {
            EncoderValue compression = GetTiffCompression(Context.TiffCompression);
            bool isBitonal = IsBitonalImage(compression);

            if (bitmapCurrentPage != null) //This page is not the last one.
            {
                if (!pageEmpty)
                {
                    // When BitonalImage.Create returns a separate object, that copy is disposed
                    // after SaveAdd. The drawn frame bitmap is disposed and cleared just after.
                    Bitmap page = bitmapCurrentPage;
                    if (isBitonal)
                        page = BitonalImage.Create(bitmapCurrentPage);

                    using (EncoderParameters frameSaveParameters = CreateParameters(EncoderValue.FrameDimensionPage))
                    {
                        bitmapFirstPage.SaveAdd(page, frameSaveParameters);
                    }

                    if (!object.ReferenceEquals(page, bitmapCurrentPage))
                    {
                        page.Dispose();
                    }

                    // The using statement still disposes the original frame bitmap even though the
                    // field is set to null inside the block, because using captured the reference
                    // on entry.
                    using (bitmapCurrentPage)
                    {
                        bitmapCurrentPage = null;
                    }
                }
            }
            else //This is the final page.
            {
                // Reached when there is no separate frame bitmap, meaning the page was drawn into
                // bitmapFirstPage itself.
                string streamName = "REPORT_STREAM";
                Stream stream = CreateStream(streamName, "tif", null, "image/tiff");

                if (bitmapFirstPage != null)
                {
                    if (isBitonal)
                    {
                        Bitmap pageToBeDisposed = bitmapFirstPage;
                        Bitmap page = BitonalImage.Create(bitmapFirstPage);
                        bitmapFirstPage.Dispose();
                        bitmapFirstPage = page;
                        pageToBeDisposed.Dispose();
                    }

                    using (EncoderParameters parameters = CreateParameters(EncoderValue.MultiFrame))
                    {
                        this.imageCodecInfo = GetEncoderInfo("image/tiff");
                        bitmapFirstPage.Save(stream, this.imageCodecInfo, parameters);
                    }

                    Context.Document = bitmapFirstPage;
                }
            }
        }

        /// <summary>
        /// Builds the three TIFF encoder parameters used for the first save, for each appended
        /// frame and for the final flush. They are the given save flag, a colour depth of 1 bit for
        /// bitonal compressions or 24 bits otherwise, and the compression. Callers dispose the
        /// result.
        /// </summary>
        private EncoderParameters CreateParameters(EncoderValue saveFlag)
        {
            EncoderValue compression = GetTiffCompression(Context.TiffCompression);
            int colorDepth = (IsBitonalImage(compression) ? 1 : 24);

            EncoderParameters encoderParameters = new EncoderParameters(3);
            EncoderParameter encoderParameter = new EncoderParameter(Encoder.SaveFlag, (int) saveFlag);
            encoderParameters.Param[0] = encoderParameter;

            encoderParameter = new EncoderParameter(Encoder.ColorDepth, colorDepth);
            encoderParameters.Param[1] = encoderParameter;

            encoderParameter = new EncoderParameter(Encoder.Compression, (int) compression);
            encoderParameters.Param[2] = encoderParameter;

            return encoderParameters;
        }

        /// <summary>
        /// The stream is opened even when there is no bitmap, so an emptied page leaves an empty
        /// stream.
        /// </summary>
        private void SavePageToStream(ImageFormat format, string extension, string mimeType)
        {
            outputStream = CreateStream(GetStreamName(), extension, null, mimeType);
            if (bitmapFirstPage != null)
            {
                bitmapFirstPage.Save(outputStream, format);
            }
        }

        /// <summary>
        /// 0.03937007874 is inches per millimetre, so mm × ratio × dpi gives pixels.
        /// Convert.ToInt32 rounds to the nearest integer, with ties going to even; 210 mm at 96 DPI
        /// is 793.7, which becomes 794.
        /// </summary>
        private static int MmToPx(double coordinate, float dpi)
        {
            return Convert.ToInt32(dpi * 0.03937007874 /* in to mm ratio*/ * coordinate);
        }

        /// <summary>
        /// Matching is case-insensitive, and any unrecognised name falls back to LZW. A null string
        /// throws on ToUpperInvariant.
        /// </summary>
        private static EncoderValue GetTiffCompression(string compression)
        {
            switch (compression.ToUpperInvariant())
            {
                case "NONE":
                    return EncoderValue.CompressionNone;
                case "RLE":
                    return EncoderValue.CompressionRle;
                case "CCITT3":
                    return EncoderValue.CompressionCCITT3;
                case "CCITT4":
                    return EncoderValue.CompressionCCITT4;
                default:
                    return EncoderValue.CompressionLZW;
            }
        }

        /// <summary>
        /// CCITT3, CCITT4 and RLE are the bitonal choices. They select a 1-bit colour depth in
        /// CreateParameters and a BitonalImage pass in SaveTiffPage.
        /// </summary>
        private static bool IsBitonalImage(EncoderValue compression)
        {
            switch(compression)
            {
                case EncoderValue.CompressionCCITT3:
                case EncoderValue.CompressionCCITT4:
                case EncoderValue.CompressionRle:
                    return true;
                case EncoderValue.CompressionLZW:
                case EncoderValue.CompressionNone:
                default:
                    return false;
            }
        }

        /// <summary>
        /// Scans the installed GDI+ encoders for an exact MIME type match and returns null when
        /// none matches.
        /// </summary>
        private static ImageCodecInfo GetEncoderInfo(String mimeType)
        {
            ImageCodecInfo[] encoders = ImageCodecInfo.GetImageEncoders();
            for (int i = 0; i < encoders.Length; i++)
            {
                if (encoders[i].MimeType == mimeType)
                {
                    return encoders[i];
                }
            }
            return null;
        }

        /// <summary>
		/// Calculates metafile size for Page Size parameters
		/// </summary>
		/// <param name="w">width in mm</param>
		/// <param name="h">height in mm</param>
		/// <returns>Metafile size rectangle</returns>
		private static RectangleF CalcMetafileSize(float w, float h)
        {
            // Create a reference graphics object to calculate the resolution.
            Bitmap dummy = new Bitmap(2, 2);
            Graphics dummyGraphics = Graphics.FromImage(dummy);

            // The HDC of a small bitmap's graphics serves as the reference device. It is released,
            // and both objects are disposed, in finally even if a GetDeviceCaps call fails.
            IntPtr dc = dummyGraphics.GetHdc();

            try
            {
                var dummyHorzSize = GetDeviceCaps(dc, DeviceCapsParams.HORZSIZE);
                var dummyVertSize = GetDeviceCaps(dc, DeviceCapsParams.VERTSIZE);

                var dummyHorzRes = GetDeviceCaps(dc, DeviceCapsParams.HORZRES);
                var dummyVertRes = GetDeviceCaps(dc, DeviceCapsParams.VERTRES);

                float logPixelsX = GetDeviceCaps(dc, DeviceCapsParams.LOGPIXELSX);
                float logPixelsY = GetDeviceCaps(dc, DeviceCapsParams.LOGPIXELSY);

                double pw = logPixelsX * 0.03937007874/* in to mm ratio*/ * w;
                double ph = logPixelsY * 0.03937007874/* in to mm ratio*/ * h;

                // pw and ph are the page size in reference-device pixels. Multiplying by
                // millimetres per device pixel (HORZSIZE / HORZRES) and by 100 gives hundredths of
                // a millimetre, the unit of MetafileFrameUnit.GdiCompatible. If the device's mm
                // per pixel equals 25.4 / LOGPIXELSX, a 210 mm width comes out as 21000.
                float fw = (float) (pw * dummyHorzSize * 100) / dummyHorzRes;
                float fh = (float) (ph * dummyVertSize * 100) / dummyVertRes;

                return new RectangleF(0, 0, fw, fh);
            }
            finally
            {
                dummyGraphics.ReleaseHdc(dc);
                dummyGraphics.Dispose();
                dummyGraphics = null;

                dummy.Dispose();
                dummy = null;
            }
        }

        /// <summary>
        /// Indices passed to GetDeviceCaps, named after the GDI capabilities for physical size in
        /// mm, resolution in pixels and logical pixels per inch.
        /// </summary>
        private static class DeviceCapsParams
        {
            internal const int HORZSIZE = 4;
            internal const int VERTSIZE = 6;
            internal const int HORZRES = 8;
            internal const int VERTRES = 10;
            internal const int LOGPIXELSX = 88;
            internal const int LOGPIXELSY = 90;
        }

        #region PInvoke

        /// <summary>
        /// Returns the requested capability of the given device context; CalcMetafileSize calls it
        /// with the DeviceCapsParams indices.
        /// </summary>
        [DllImport("Gdi32.dll")]
        internal static extern int GetDeviceCaps(IntPtr hdc, int nIndex); // Device-context handle.

        #endregion

        private RectangleF metafileBounds = RectangleF.Empty;

        /// <summary>
        /// Holds the single page for raster formats. For TIFF it holds the first frame, which later
        /// frames are added to and through which the file is flushed.
        /// </summary>
        private Bitmap bitmapFirstPage;
        /// <summary>
        /// TIFF frame for a page after the first one; null while pages are drawn into
        /// bitmapFirstPage.
        /// </summary>
        private Bitmap bitmapCurrentPage;
        private Metafile metafile;

        private ImageCodecInfo imageCodecInfo;
        /// <summary>
        /// The most recently opened page stream. For metafiles, the metafile writes into this
        /// stream, and SendPhysicalPages finishes it when it is a render stream.
        /// </summary>
        private Stream outputStream;
    }
}
