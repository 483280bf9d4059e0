/*
 * Computes the page rectangle to draw a picture into and the image region that fills it, for the
 * picture's sizing mode, clipped to the current page. The source rectangle starts as the full
 * image size in millimetres and the destination as the item's client rectangle. CalcRects adjusts
 * both for the sizing mode. ClipToPage then trims the destination. The source is rescaled to match
 * the trimmed destination, and the destination is converted to absolute coordinates for
 * DrawImageOnPage.
 */
using System;

using Telerik.Reporting.Drawing;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    using SysDrawing = System.Drawing;

    class PictureRenderer
    {
        internal static void ClipImageOnPage(IPictureContainer pictureContainer, out SysDrawing.RectangleF clippedDestRect, out SysDrawing.RectangleF clippedSrcRect)
        {
            clippedDestRect = SysDrawing.RectangleF.Empty;
            clippedSrcRect = SysDrawing.RectangleF.Empty;

            // Both outputs stay empty, which callers treat as nothing to draw.
            if (pictureContainer == null || pictureContainer.Image == null)
                return;

            SysDrawing.SizeF mmImageSize = PictureBoxUtil.ImageSizeInMm(pictureContainer.Image);
            SysDrawing.RectangleF destRect = (SysDrawing.RectangleF)pictureContainer.ClientRectangle;
            SysDrawing.RectangleF srcRect = new SysDrawing.RectangleF(SysDrawing.PointF.Empty, mmImageSize);

            CalcRects(ref destRect, ref srcRect, pictureContainer.Sizing);

            // compute clipped destination rectangle 
            clippedDestRect = ClipToPage(pictureContainer, destRect);

            // Fully clipped: clippedSrcRect is left empty as well.
            if (clippedDestRect.IsEmpty)
                return;

            clippedSrcRect = srcRect;

            // calculate srcRect based on the clipped destRect
            RoundedFloat scaleX = (RoundedFloat)(srcRect.Width / destRect.Width);
            // Example: srcRect width 100 and destRect width 50 give scaleX 2; a clipped
            // destination from X 10 to 40 gives source width 60 starting at X 0 + 2 * 10 = 20.
            clippedSrcRect.Width = (float)(scaleX * clippedDestRect.Width);
            clippedSrcRect.X = (float)(srcRect.X + scaleX * (clippedDestRect.X - destRect.X));

            RoundedFloat scaleY = (RoundedFloat)(srcRect.Height / destRect.Height);
            clippedSrcRect.Height = (float)(scaleY * clippedDestRect.Height);
            clippedSrcRect.Y = (float)(srcRect.Y + scaleY * (clippedDestRect.Y - destRect.Y));

            // Clipping and scaling above work in client coordinates, so the result is converted
            // back to page coordinates here.
            clippedDestRect = (SysDrawing.RectangleF)pictureContainer.RectangleToAbsolute((RectangleRF)clippedDestRect);
        }

        private static SysDrawing.RectangleF ClipToPage(IPictureContainer pictureContainer, SysDrawing.RectangleF destRect)
        {
            // The page clip works on absolute coordinates, so the rectangle goes out to absolute
            // and the result comes back to client coordinates.
            destRect = (SysDrawing.RectangleF)pictureContainer.RectangleToAbsolute((RectangleRF)destRect);
            SysDrawing.RectangleF absRect = (SysDrawing.RectangleF)pictureContainer.ClipToPage((RectangleRF)destRect);

            return (SysDrawing.RectangleF)pictureContainer.RectangleToClient((RectangleRF)absRect);
        }

        /// <summary>
        /// Adjusts both rectangles in place. StretchImage and any unknown mode leave them
        /// unchanged, so the whole image fills the whole destination.
        /// </summary>
        private static void CalcRects(ref SysDrawing.RectangleF destRect, ref SysDrawing.RectangleF srcRect, ImageSizeMode sizingMode)
        {
            switch (sizingMode)
            {
                case ImageSizeMode.CenterImage:
                    {
                        // Example: an image 80 wide in a box 50 wide gives srcRect.X 15 and width
                        // 50, cropping the middle. An image 60 wide in a box 100 wide gives
                        // destRect.X 20 and width 60.
                        if (srcRect.Width > destRect.Width)
                        {
                            srcRect.X = (float)(((RoundedFloat)srcRect.Width - destRect.Width) / 2);
                            srcRect.Width = destRect.Width;
                        }
                        else
                        {
                            destRect.X = (float)(((RoundedFloat)destRect.Width - srcRect.Width) / 2);
                            destRect.Width = srcRect.Width;
                        }

                        if (srcRect.Height > destRect.Height)
                        {
                            srcRect.Y = (float)(((RoundedFloat)srcRect.Height - destRect.Height) / 2);
                            srcRect.Height = destRect.Height;
                        }
                        else
                        {
                            destRect.Y = (float)(((RoundedFloat)destRect.Height - srcRect.Height) / 2);
                            destRect.Height = srcRect.Height;
                        }
                    }
                    break;

                case ImageSizeMode.Clip:
                    {
                        // Keeps the top-left part of the image at natural size, cropped to
                        // whichever of box or image is smaller in each dimension.
                        var width = (RoundedFloat)Math.Min(destRect.Width, srcRect.Width);
                        var height = (RoundedFloat)Math.Min(destRect.Height, srcRect.Height);

                        srcRect.Width = destRect.Width = (float)width;
                        srcRect.Height = destRect.Height = (float)height;
                    }
                    break;

                case ImageSizeMode.ZoomImage:
                    {
                        RoundedFloat scaleX = (RoundedFloat)(destRect.Width / srcRect.Width);
                        RoundedFloat scaleY = (RoundedFloat)(destRect.Height / srcRect.Height);
                        // Taking the smaller ratio keeps the aspect ratio. Example: box 100x50 and
                        // image 200x200 give scales 0.5 and 0.25, so scale 0.25, size 50x50,
                        // destRect.X 25 and Y 0.
                        RoundedFloat scale = (RoundedFloat)Math.Min((float)scaleX, (float)scaleY);
                        RoundedFloat width = srcRect.Width * scale;
                        RoundedFloat height = srcRect.Height * scale;

                        destRect.X = (float)((destRect.Width - width) / 2);
                        destRect.Y = (float)((destRect.Height - height) / 2);

                        destRect.Width = (float)width;
                        destRect.Height = (float)height;
                    }
                    break;

                case ImageSizeMode.StretchImage:
                default:
                    break;
            }
        }
    }
}
