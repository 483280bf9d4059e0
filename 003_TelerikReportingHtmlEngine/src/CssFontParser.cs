/*
 * Applies CSS font declarations and the HTML size attribute to a reporting style. Parse routes the
 * split property name to the font shorthand or to a single sub-property. Sizes can depend on the
 * current size in style (relative keywords and percentages) or on the size in baseStyle (absolute
 * keywords and levels 1 to 7). The shorthand is split into tokens by SplitMultiValue, which keeps
 * quoted family names whole, and ApplyFont tries each token as a weight, size, style and family.
 */
using System;
using System.Drawing;
using System.Diagnostics;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
	/// <summary>
	/// One token from a font shorthand, tagged as either a quoted family name (Font) or any other
	/// word (Any).
	/// </summary>
	class FontValueInfo
	{
		public FontValueType Type;
		public string Value;
	}

	static class CssFontParser
	{
		public static void Parse(string[] names, string value, Drawing.Style style, Drawing.Style baseStyle)
		{
			Debug.Assert(names.Length != 0);
			Debug.Assert("font" == names[0]);

			switch (names.Length)
			{
				case 1:
					ApplyFont(value, style, baseStyle);
					break;

				case 2:
					switch (names[1])
					{
						case "family":
							ApplyFontFamily(value, style);
							break;

						case "size":
							ApplyFontSize(value, style, baseStyle);
							break;

						case "stretch":
							ApplyFontStretch(value, style);
							break;

						case "style":
							ApplyFontStyle(value, style);
							break;

						case "variant":
							ApplyFontVariant(value, style);
							break;

						case "weight":
							ApplyFontWeight(value, style);
							break;
					}
					break;

				case 3:
					// Of the three-part names, only font-size-adjust is handled.
					if ("size" == names[1] && "adjust" == names[2])
					{
						ApplyFontSizeHeight(value, style);
					}
					break;
			}
		}
		
		public static void ApplySizeTagAttribute(string value, Drawing.Style style, Drawing.Style baseStyle)
		{
			int size;
			// Non-numeric values are ignored, a value of 9 is clamped to 7, and 0 or negative
			// values are dropped, so only levels 1 to 7 reach ConvertFontSize.
			if (int.TryParse(value, out size))
			{
				if (size > 7)
				{
					size = 7;
				}
				
				if (size < 1)
				{
					return;
				}
				
				style.Font.Size = ConvertFontSize(size.ToString(), style.Font.Size, baseStyle.Font.Size);
			}
		}

		#region Font Size

		internal static void ApplyFontSize(string value, Drawing.Style style, Drawing.Style baseStyle)
		{
			// An explicit length takes priority; otherwise keywords, levels and percentages are
			// tried, and a value that matches none of them leaves the size unchanged.
			Drawing.Unit size = CssParser.ConvertUnit(value);
			if (size == Unit.Empty)
			{
				size = ConvertFontSize(value, style.Font.Size, baseStyle.Font.Size);
			}

			if ( Unit.Empty != size)
			{
				style.Font.Size = size;
			}
		}

		private static Unit ConvertFontSize(string value, Drawing.Unit parentSize, Drawing.Unit baseSize)
		{
			// Absolute keywords, levels and heading names scale the base size, so a base of 10pt
			// with "large" gives 12pt. "smaller" and "larger" scale the parent's size instead.
			switch (value)
			{
				case "xx-small":
				case "1":
				case "h6":
					return baseSize * 0.6;

				case "x-small":
					return baseSize * 0.75;

				case "small":
				case "2":
				case "h5":
					return baseSize * 0.89;

				case "medium":
				case "3":
				case "h4":
					return baseSize;

				case "large":
				case "4":
				case "h3":
					return baseSize * 1.2;

				case "x-large":
				case "5":
				case "h2":
					return baseSize * 1.5;

				case "xx-large":
				case "6":
				case "h1":
					return baseSize * 2.0;

				case "7":
					return baseSize * 3;

				case "smaller":
					return parentSize * 0.86;

				case "larger":
					return parentSize * 1.2;
				default:
					float percent = CssParser.ConvertPercent(value);
					// When ConvertPercent returns a number p rather than NaN, the result is
					// parentSize * p / 100; p 150 on a 12pt parent gives 18pt.
					if (!float.NaN.Equals(percent))
					{
						return parentSize * percent / 100;
					}

					return CssParser.ConvertUnit(value);
			}
		}
		#endregion

		#region ApplyFont - sets all properties
		internal static IEnumerable<FontValueInfo> SplitMultiValue(string multiValue)
		{
			// Only the text before the first comma is used, so "bold 12px Arial, sans-serif" is
			// read as "bold 12px Arial".
			int comma = multiValue.IndexOf(',');
			if (comma >= 0)
			{
				multiValue = multiValue.Substring(0, comma);
			}

			char[] quotes = new char[] { '"', '\'' };
			// A value containing a double quote is tokenised around double quotes, otherwise
			// around single quotes if it has any; only one kind of quote is handled per value.
			foreach (char quote in quotes)
			{
				if (multiValue.IndexOf(quote) >= 0) 
				{
					foreach (FontValueInfo item in GetQuotedValues(multiValue, quote))
					{
						yield return item;
					}

					yield break;
				}
			}

			// Without quotes the value is split on spaces, and every token is tagged Any.
			string[] values = multiValue.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
			foreach (string value in values)
			{
				yield return new FontValueInfo() { Type = FontValueType.Any, Value = value };
			}
		}

		private static IEnumerable<FontValueInfo> GetQuotedValues(string multiValue, char quote)
		{
			// Each match is either a quoted run, captured as font without its quotes, or a run of
			// characters that are neither space nor quote, captured as any. bold "Times New Roman"
			// yields Any bold followed by Font Times New Roman.
			string pattern = string.Format(@"(?:{0}(?<font>[^{0}]*){0}|(?<any>[^\s{0}]+))\s*", quote);

			MatchCollection matches = Regex.Matches(multiValue, pattern);
			foreach (Match m in matches)
			{
				Group g = m.Groups["any"];
				if (g.Success)
				{
					yield return new FontValueInfo() { Type = FontValueType.Any, Value = g.Value };
				}
				else
				{
					g = m.Groups["font"];
					if (g.Success)
					{
						yield return new FontValueInfo() { Type = FontValueType.Font, Value = g.Value };
					}
				}
			}
		}

		internal static void ApplyFont(string multiValue, Drawing.Style style, Drawing.Style baseStyle)
		{
			foreach (FontValueInfo item in SplitMultiValue(multiValue))
			{
				string value = item.Value;

				switch (item.Type)
				{
					case FontValueType.Any:

						// A weight keyword consumes the token; otherwise the token is tried as a
						// size, and with a slash only the part before it counts, so "12px/14px"
						// sets the size from "12px".
						if (ApplyFontWeight(value, style))
						{
							break;
						}

						int slash = value.IndexOf('/');
						if (slash > 0)
						{
							// <number>/<number>
							ApplyFontSize(value.Substring(0, slash), style, baseStyle);
						}
						else
						{
							ApplyFontSize(value, style, baseStyle);
							ApplyFontStretch(value, style);
							ApplyFontStyle(value, style);
							ApplyFontVariant(value, style);
						}

						// Each token that is not a weight is also applied as the family name, so
						// the last such token in the value sets the family.
						ApplyFontFamily(value, style);
						break;

					case FontValueType.Font:
						ApplyFontFamily(value, style);
						break;
				}
			}
		}
		#endregion

		private static void ApplyFontStretch(string value, Drawing.Style style)
		{
		}

		private static void ApplyFontVariant(string value, Drawing.Style style)
		{
		}
		
		#region Font Family

		/// <summary>
		/// Applies the first font name found in multiValue, with quotes removed.
		/// </summary>
		public static void ApplyFontFamily(string multiValue, Drawing.Style style)
		{
			// Only the first comma-separated name is kept, trimmed and with every quote character
			// removed; an empty result leaves the font name unchanged.
			string[] fontNames = multiValue.Split(new char[] { ',' }, StringSplitOptions.RemoveEmptyEntries);

			if (fontNames.Length > 0)
			{
				string name = fontNames[0].Trim();

				name = name.Replace("\'", "");
				name = name.Replace("\"", "");

				if (string.Empty != name)
				{
					style.Font.Name = name;
				}
			}
		}
		#endregion

		#region Font Style

		private static void ApplyFontStyle(string value, Drawing.Style style)
		{
			// Any value other than these keywords leaves Italic as it was.
			switch (value)
			{
				case "normal":
					style.Font.Italic = false;
					break;

				case "italic":
				case "oblique":
					style.Font.Italic = true;
					break;
			}
		}
		#endregion

		#region Font Weight

		private static bool ApplyFontWeight(string value, Drawing.Style style)
		{
			// Returns whether the value was a weight keyword, so ApplyFont can stop there. Values
			// 100 to 600, "normal" and "lighter" clear bold; 700 to 900, "bold" and "bolder" set
			// it.
			switch (value)
			{
				case "normal":
				case "lighter":
				case "100":
				case "200":
				case "300":
				case "400":
				case "500":
				case "600":
					style.Font.Bold = false;
					return true;

				case "bold":
				case "bolder":
				case "700":
				case "800":
				case "900":
					style.Font.Bold = true;
					return true;

				default:
					return false;
			}
		}
		#endregion

		
		private static void ApplyFontSizeHeight(string value, Drawing.Style style)
		{
		}
	}

}
