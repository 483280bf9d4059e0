/*
 * Holds small shared helpers for rendering: the red bold text used to draw errors, image sizes in
 * millimetres, text with uniform line breaks, and a black and white copy of a bitmap. The error
 * brush and font are built anew on each call, while the error format is one shared instance.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;

namespace Telerik.Reporting.ImageRendering
{
    internal static class RenderingDefaults
    {
        public const string TrialMessage = "TRIAL VERSION - This report was rendered by an unlicensed trial copy of the rendering extensions.";

        /// <summary>
        /// One static instance shared by every caller, which is why it is handed out as a template
        /// rather than drawn with directly.
        /// </summary>
        private static readonly StringFormat errorFormat = new StringFormat(StringFormat.GenericDefault);

        /// <summary>
        /// A template; callers draw with a copy.
        /// </summary>
        public static StringFormat ErrorFormat
        {
            get { return errorFormat; }
        }

        public static Brush CreateErrorBrush()
        {
            // A new brush on each call; the caller disposes it.
            return new SolidBrush(Color.Red);
        }

        public static Font CreateErrorFont()
        {
            // A new font on each call, which the caller disposes.
            return new Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point);
        }
    }

    internal static class PictureBoxUtil
    {
        /// <summary>
        /// The size of the image in millimetres at its own resolution.
        /// </summary>
        public static SizeF ImageSizeInMm(Image image)
        {
            // For example, 120 × 120 px at 96 dpi gives 120 / 96 × 25.4 = 31.75 mm on each side.
            return new SizeF(image.Width / image.HorizontalResolution * 25.4f, image.Height / image.VerticalResolution * 25.4f);
        }
    }

    internal static class TextBoxUtil
    {
        /// <summary>
        /// The text of the item with every line break as one "\n".
        /// </summary>
        public static string GetNormalizedText(Processing.ITextContainer textContainer)
        {
            // Null text becomes empty, and "\r\n" is replaced before a lone '\r', so a Windows
            // line break becomes one "\n" rather than two.
            return (textContainer.Text ?? string.Empty).Replace("\r\n", "\n").Replace('\r', '\n');
        }
    }

    internal static class BitonalImage
    {
        /// <summary>
        /// A black and white copy of the image: pixels darker than middle grey become black.
        /// </summary>
        public static Bitmap Create(Bitmap source)
        {
            int width = source.Width;
            int height = source.Height;
            Bitmap result = new Bitmap(width, height, PixelFormat.Format1bppIndexed);
            result.SetResolution(source.HorizontalResolution, source.VerticalResolution);

            // Reading as 32bpp ARGB converts any source pixel format, so each pixel is one int in
            // the row copied below.
            BitmapData sourceData = source.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb);
            BitmapData resultData = result.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.WriteOnly, PixelFormat.Format1bppIndexed);
            try
            {
                int[] row = new int[width];
                // One row of packed bits sized to the stride, cleared for each row, so every bit
                // left at zero selects palette entry 0, black in the default two-colour palette.
                byte[] bits = new byte[resultData.Stride];
                for (int y = 0; y < height; y++)
                {
                    // Rows start stride bytes apart, and the offset is computed in 64 bits so that
                    // a large image cannot overflow it.
                    Marshal.Copy(new IntPtr(sourceData.Scan0.ToInt64() + (long)y * sourceData.Stride), row, 0, width);
                    Array.Clear(bits, 0, bits.Length);
                    for (int x = 0; x < width; x++)
                    {
                        Color c = Color.FromArgb(row[x]);
                        // Weighted luminance with weights 0.299, 0.587 and 0.114: SteelBlue (70,
                        // 130, 180) gives 117760 / 1000 = 117, below 128, so it becomes black.
                        int luminance = (c.R * 299 + c.G * 587 + c.B * 114) / 1000;
                        // Mostly transparent pixels are set white whatever their colour.
                        if (c.A < 128 || luminance >= 128)
                        {
                            // Most significant bit first: x = 10 sets byte 1 with mask 0x80 >> 2 =
                            // 0x20, which selects palette entry 1, white.
                            bits[x >> 3] |= (byte)(0x80 >> (x & 7));
                        }
                    }

                    Marshal.Copy(bits, 0, new IntPtr(resultData.Scan0.ToInt64() + (long)y * resultData.Stride), bits.Length);
                }
            }
            finally
            {
                // Runs even when copying fails, so neither bitmap is left locked.
                source.UnlockBits(sourceData);
                result.UnlockBits(resultData);
            }

            return result;
        }
    }
}
