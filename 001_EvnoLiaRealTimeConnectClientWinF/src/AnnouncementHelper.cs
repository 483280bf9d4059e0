/*
 * Maps announcement priority and type values to the colors, images and icons used in menus and
 * lists, and draws a numeric count badge in the top-right corner of an image. AddCountBadge copies
 * the source image onto a new bitmap with antialiasing turned off and then calls DrawCountBadge.
 * DrawCountBadge sizes the badge from the number of characters it has to show.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Text;
using System.Windows.Forms;
using EvnoLia.RealTimeConnect.Client.WinForms.Properties;
using EvnoLia.RealTimeSupport.Enums;

namespace EvnoLia.RealTimeConnect.Client.WinForms;

internal static class AnnouncementHelper
{
	private const int _BADGE_HEIGHT = 12;

	public static Color GetPriorityColor(AnnouncementPriority value)
	{
		return value switch
		{
			AnnouncementPriority.Urgent => Color.FromArgb(127, Color.Gold), 
			AnnouncementPriority.VeryUrgent => Color.FromArgb(127, Color.Orange), 
			AnnouncementPriority.Extreme => Color.FromArgb(127, Color.LightCoral), 
			_ => Color.Transparent, 
		};
	}

	/// <summary>
	/// Extreme returns white text because GetMenuItemPriorityBackColor gives Extreme a red
	/// background.
	/// </summary>
	public static Color GetMenuItemPriorityForeColor(AnnouncementPriority value)
	{
		return value switch
		{
			AnnouncementPriority.Urgent => Color.DarkOrange, 
			AnnouncementPriority.VeryUrgent => Color.Red, 
			AnnouncementPriority.Extreme => Color.White, 
			_ => SystemColors.MenuText, 
		};
	}

	public static Color GetMenuItemPriorityBackColor(AnnouncementPriority value)
	{
		if (value != AnnouncementPriority.Extreme)
		{
			return SystemColors.Control;
		}
		return Color.Red;
	}

	/// <summary>
	/// Information has no 16x16 image here, so callers get null for it as well as for unmatched
	/// values.
	/// </summary>
	public static Image GetTypeImage16x16(AnnouncementType value)
	{
		return value switch
		{
			AnnouncementType.Warning => Resources.Icons_16x16_Warning, 
			AnnouncementType.Error => Resources.Icons_16x16_Error, 
			_ => null, 
		};
	}

	public static Image GetTypeImage32x32(AnnouncementType value)
	{
		return value switch
		{
			AnnouncementType.Information => Resources.Icons_32x32_Information, 
			AnnouncementType.Warning => Resources.Icons_32x32_Warning, 
			AnnouncementType.Error => Resources.Icons_32x32_Error, 
			_ => null, 
		};
	}

	public static Icon GetTypeIcon(AnnouncementType value)
	{
		return value switch
		{
			AnnouncementType.Information => SystemIcons.Information, 
			AnnouncementType.Warning => SystemIcons.Warning, 
			AnnouncementType.Error => SystemIcons.Error, 
			_ => null, 
		};
	}

	/// <summary>
	/// Capping the width at the current width makes PreferredHeight wrap the text at that width.
	/// The width cap is then cleared (0 means no limit) while the height cap stays, and a maxHeight
	/// of 0 leaves the height unbounded.
	/// </summary>
	public static void AutoSizeLabel(Label label, int maxHeight = 0)
	{
		label.MaximumSize = new Size(label.Width, maxHeight);
		label.Height = label.PreferredHeight;
		label.MaximumSize = new Size(0, maxHeight);
	}

	public static string GetFormattedDateTime(DateTimeOffset? value)
	{
		if (!value.HasValue)
		{
			return string.Empty;
		}
		DateTime localDateTime = value.Value.LocalDateTime;
		// Converts to the machine's local time and formats it with the current culture's long date
		// and short time patterns.
		return localDateTime.ToLongDateString() + " " + localDateTime.ToShortTimeString();
	}

	public static void DrawCountBadge(Graphics g, byte value)
	{
		DrawCountBadge(g, value, Color.Red, Color.White);
	}

	public static void DrawCountBadge(Graphics g, byte value, Color backColor, Color textColor)
	{
		// Each character takes 7 px plus 5 px of padding. That gives 12 px for one digit, 19 for
		// two and 26 for "99+". The badge is right-aligned with a 1 px margin.
		int badgeWidth = ((value > 99) ? 3 : ((value > 9) ? 2 : 1)) * 7 + 5;
		int x = (int)g.VisibleClipBounds.Width - badgeWidth - 1;
		using (SolidBrush brush = new SolidBrush(backColor))
		{
			Rectangle rect = new Rectangle(x, -1, 13, 13);
			g.FillEllipse(brush, rect);
			// Wider badges become a pill: one circle at x, one circle at the right edge, and a
			// rectangle filling the gap. For example, value 42 on a 32 px canvas gives x = 12, a
			// right circle at 19 and a rectangle from 18 that is 7 px wide.
			if (badgeWidth > 12)
			{
				rect = new Rectangle((int)g.VisibleClipBounds.Width - 12 - 1, -1, 13, 13);
				g.FillEllipse(brush, rect);
				g.FillRectangle(brush, x + 6, 0, badgeWidth - 12, 12);
			}
		}
		Font font = new Font(FontFamily.GenericSansSerif, 12f, FontStyle.Bold, GraphicsUnit.Pixel);
		// A byte can reach 255, so anything above 99 is shown as "99+" to fit the three-character
		// width.
		string text = ((value > 99) ? "99+" : value.ToString());
		using SolidBrush textBrush = new SolidBrush(textColor);
		g.DrawString(text, font, textBrush, x + 1, -2f);
	}

	/// <summary>
	/// A zero count returns the caller's own image instance. Any other count returns a new bitmap
	/// that the caller owns, and the source image is left unchanged.
	/// </summary>
	public static Image AddCountBadge(Image image, byte value)
	{
		if (value == 0)
		{
			return image;
		}
		Bitmap bitmap = new Bitmap(image.Width, image.Height);
		using (Graphics graphics = Graphics.FromImage(bitmap))
		{
			// Antialiasing and smoothing are turned off so the small badge and its text stay
			// pixel-sharp on icon-sized images.
			graphics.SmoothingMode = SmoothingMode.None;
			graphics.InterpolationMode = InterpolationMode.NearestNeighbor;
			graphics.CompositingQuality = CompositingQuality.AssumeLinear;
			graphics.TextContrast = 0;
			graphics.TextRenderingHint = TextRenderingHint.SingleBitPerPixelGridFit;
			graphics.DrawImage(image, 0, 0);
			DrawCountBadge(graphics, value);
		}
		return bitmap;
	}
}
