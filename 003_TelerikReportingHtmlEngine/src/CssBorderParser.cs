/*
 * Applies CSS border declarations to a reporting style. Parse takes the property name split into
 * parts, with "border" first, and routes by part count: the border shorthand; border-color,
 * border-style or border-width through CssParser.ParseMultiValue; a border-<side> shorthand; or
 * border-<side>-<property>. Each path ends in the ApplyToSpecificBorder* overloads, which convert
 * a string token when needed and then write to the Default member or one side of
 * style.BorderColor, BorderStyle or BorderWidth. A value that converts to an empty or Undefined
 * result is skipped, so the style keeps its earlier setting.
 */
using System.Diagnostics;
using System;
using System.Drawing;

using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
	static class CssBorderParser
	{
		/// <summary>
		/// CSS keyword styles for borders; Undefined is the result for an unrecognised keyword, and
		/// the appliers skip it before ConvertBorderType is reached, whose assert forbids it.
		/// </summary>
		private enum BorderStyle : int
		{
			Undefined = 0,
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

		/// <summary>
		/// The edge a value targets; Default writes the style's Default member, and Undefined marks
		/// an unrecognised side name.
		/// </summary>
		private enum Border : int
		{
			Undefined = 0,
			Default,
			Top,
			Right,
			Bottom,
			Left
		}

		public static void Parse(string[] names, string value, Drawing.Style style)
		{
			Debug.Assert(names.Length != 0);
			Debug.Assert("border" == names[0]);

			switch (names.Length)
			{
				case 1:
					ApplyBorder(value, style);
					break;

				case 2:
					switch (names[1])
					{
						case "color":
							ApplyBorderColor(value, style);
							return;

						case "style":
							ApplyBorderStyle(value, style);
							return;

						case "width":
							ApplyBorderWidth(value, style);
							return;

						default:
							// Any other second part is read as a side name, so "border-top"
							// applies its value as a shorthand to the top edge only; an unknown
							// name is ignored.
							Border border = ConvertBorder(names[1]);
							if (border == Border.Undefined)
							{
								return;
							}
							ApplyToSpecificBorder(value, border, style);
							return;
					}

				case 3:
					// Unknown side names are ignored, and so are third parts other than color,
					// style or width.
					Border sideBorder = ConvertBorder(names[1]);
					if (sideBorder == Border.Undefined)
					{
						return;
					}

					switch (names[2])
					{
						case "color":
							ApplyToSpecificBorderColor(value, sideBorder, style);
							break;

						case "style":
							ApplyToSpecificBorderStyle(value, sideBorder, style);
							break;

						case "width":
							ApplyToSpecificBorderWidth(value, sideBorder, style);
							break;
					}
					return;
			}
		}

		#region Apply concrete border properties

		private static void ApplyToSpecificBorderColor(string value, Border border, Drawing.Style style)
		{
			Color color = CssParser.ConvertColor(value);
			ApplyToSpecificBorderColor(color, border, style);
		}
		private static void ApplyToSpecificBorderColor(Color color, Border border, Drawing.Style style)
		{
			// An unparsable colour arrives as Color.Empty and changes nothing; this is what allows
			// the shorthand to try each token as every property.
			if (color == Color.Empty)
			{
				return;
			}

			Drawing.BorderColor borderColor = style.BorderColor;

			switch (border)
			{
				case Border.Default:
					borderColor.Default = color;
					break;

				case Border.Top:
					borderColor.Top = color;
					break;

				case Border.Right:
					borderColor.Right = color;
					break;

				case Border.Bottom:
					borderColor.Bottom = color;
					break;

				case Border.Left:
					borderColor.Left = color;
					break;
			}
		}

		private static void ApplyToSpecificBorderStyle(string value, Border border, Drawing.Style style)
		{
			BorderStyle borderStyle = ConvertBorderStyle(value);
			ApplyToSpecificBorderStyle(borderStyle, border, style);
		}
		private static void ApplyToSpecificBorderStyle(BorderStyle borderStyle, Border border, Drawing.Style style)
		{
			// Undefined returns here, so ConvertBorderType never receives it from this path.
			if (borderStyle == BorderStyle.Undefined)
			{
				return;
			}

			BorderType type = ConvertBorderType(borderStyle);

			switch (border)
			{
				case Border.Default:
					style.BorderStyle.Default = type;
					break;

				case Border.Top:
					style.BorderStyle.Top = type;
					break;

				case Border.Right:
					style.BorderStyle.Right = type;
					break;

				case Border.Bottom:
					style.BorderStyle.Bottom = type;
					break;

				case Border.Left:
					style.BorderStyle.Left = type;
					break;
			}
		}

		private static void ApplyToSpecificBorderWidth(string value, Border border, Drawing.Style style)
		{
			Drawing.Unit width = ConvertBorderWidth(value);
			ApplyToSpecificBorderWidth(width, border, style);
		}
		private static void ApplyToSpecificBorderWidth(Drawing.Unit width, Border border, Drawing.Style style)
		{
			// A width that CssParser.ConvertUnit could not read arrives as Unit.Empty and is
			// skipped.
			if (Unit.Empty == width)
			{
				return;
			}

			Drawing.BorderWidth borderWidth = style.BorderWidth;

			switch (border)
			{
				case Border.Default:
					borderWidth.Default = width;
					break;
				case Border.Top:
					borderWidth.Top = width;
					break;
				case Border.Right:
					borderWidth.Right = width;
					break;
				case Border.Bottom:
					borderWidth.Bottom = width;
					break;
				case Border.Left:
					borderWidth.Left = width;
					break;
			}
		}
		#endregion

		#region Apply border properties

		private static void ApplyBorderColor(string multiValue, Drawing.Style style)
		{
			// The Default value is applied first and then each side, so a side value overrides the
			// default; any entry that is Color.Empty is skipped and keeps its earlier setting.
			ParsedValues<Color> parsed = CssParser.ParseMultiValue<Color>(multiValue, CssParser.ConvertColor);

			ApplyToSpecificBorderColor(parsed.DefaultValue, Border.Default, style);
			ApplyToSpecificBorderColor(parsed.TopValue, Border.Top, style);
			ApplyToSpecificBorderColor(parsed.RightValue, Border.Right, style);
			ApplyToSpecificBorderColor(parsed.BottomValue, Border.Bottom, style);
			ApplyToSpecificBorderColor(parsed.LeftValue, Border.Left, style);
		}

		private static void ApplyBorderStyle(string multiValue, Drawing.Style style)
		{
			ParsedValues<BorderStyle> parsed = CssParser.ParseMultiValue<BorderStyle>(multiValue, ConvertBorderStyle);

			ApplyToSpecificBorderStyle(parsed.DefaultValue, Border.Default, style);
			ApplyToSpecificBorderStyle(parsed.TopValue, Border.Top, style);
			ApplyToSpecificBorderStyle(parsed.RightValue, Border.Right, style);
			ApplyToSpecificBorderStyle(parsed.BottomValue, Border.Bottom, style);
			ApplyToSpecificBorderStyle(parsed.LeftValue, Border.Left, style);
		}

		private static void ApplyBorderWidth(string multiValue, Drawing.Style style)
        {
			ParsedValues<Drawing.Unit> parsed = CssParser.ParseMultiValue<Drawing.Unit>(multiValue, ConvertBorderWidth);

			ApplyToSpecificBorderWidth(parsed.DefaultValue, Border.Default, style);
			ApplyToSpecificBorderWidth(parsed.TopValue, Border.Top, style);
			ApplyToSpecificBorderWidth(parsed.RightValue, Border.Right, style);
			ApplyToSpecificBorderWidth(parsed.BottomValue, Border.Bottom, style);
			ApplyToSpecificBorderWidth(parsed.LeftValue, Border.Left, style);
		}
		#endregion


		#region Border width
		/// <summary>
		/// Keyword widths map to fixed point sizes, so "medium" gives 2.5pt; anything else goes to
		/// CssParser.ConvertUnit, and an empty result is later skipped.
		/// </summary>
		private static Unit ConvertBorderWidth(string value)
		{
			switch (value)
			{
				case "thin":
					return Unit.Point(1);

				case "medium":
					return Unit.Point(2.5);

				case "thick":
					return Unit.Point(4);

				default:
					return CssParser.ConvertUnit(value);
			}
		}
		#endregion

		private static void ApplyBorder(string shorthandValue, Drawing.Style style)
		{
			// The plain border shorthand writes only the Default entries.
			ApplyToSpecificBorder(shorthandValue, Border.Default, style);
		}

		private static void ApplyToSpecificBorder(string shorthandValue, Border border, Drawing.Style style)
		{
			// Every space-separated token is offered to all three appliers, and each keeps only
			// the tokens its converter accepts. A later accepted token overrides an earlier one
			// for the same property.
			string[] multiValue = shorthandValue.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
			
			foreach (string value in multiValue)
			{
				ApplyToSpecificBorderColor(value, border, style);
				ApplyToSpecificBorderStyle(value, border, style);
				ApplyToSpecificBorderWidth(value, border, style);
			}
		}

		#region Convert border properties
		private static Border ConvertBorder(string value)
		{
			switch (value)
			{
				case "top":
					return Border.Top;

				case "right":
					return Border.Right;

				case "bottom":
					return Border.Bottom;

				case "left":
					return Border.Left;

				default:
					return Border.Undefined;
			}
		}

		/// <summary>
		/// "hidden" maps to the same style as "none", and any other value gives Undefined.
		/// </summary>
		private static BorderStyle ConvertBorderStyle(string value)
		{
			switch (value)
			{
				case "none":
				case "hidden":
					return BorderStyle.None;

				case "dotted":
					return BorderStyle.Dotted;

				case "dashed":
					return BorderStyle.Dashed;

				case "solid":
					return BorderStyle.Solid;

				case "double":
					return BorderStyle.Double;

				case "groove":
					return BorderStyle.Groove;

				case "ridge":
					return BorderStyle.Ridge;

				case "inset":
					return BorderStyle.Inset;

				case "outset":
					return BorderStyle.Outset;

				default:
					return BorderStyle.Undefined;
			}
		}

		/// <summary>
		/// Maps the local enum onto the reporting BorderType; callers exclude Undefined, and any
		/// unmapped value throws.
		/// </summary>
		private static BorderType ConvertBorderType(BorderStyle value)
		{
			Debug.Assert(BorderStyle.Undefined != value);

			switch (value)
			{
				case BorderStyle.None:
					return BorderType.None;

				case BorderStyle.Dotted:
					return BorderType.Dotted;

				case BorderStyle.Dashed:
					return BorderType.Dashed;

				case BorderStyle.Solid:
					return BorderType.Solid;

				case BorderStyle.Double:
					return BorderType.Double;

				case BorderStyle.Groove:
					return BorderType.Groove;

				case BorderStyle.Ridge:
					return BorderType.Ridge;

				case BorderStyle.Inset:
					return BorderType.Inset;

				case BorderStyle.Outset:
					return BorderType.Outset;

				default:
					throw new Exception("Unknown BorderStyle");
			}
		}
		#endregion
	}
}
