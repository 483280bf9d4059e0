/*
 * Applies CSS padding declarations to a reporting style. The padding shorthand is parsed by
 * CssParser.ParseMultiValue and applied first as a default for all four sides, then as per-side
 * values, while padding-<side> sets just that side. Values that convert to Unit.Empty, and unknown
 * side names, leave the style unchanged.
 */
using System.Diagnostics;
using System;

using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
	static class CssPaddingParser
	{
		/// <summary>
		/// Undefined marks an unrecognised side name; Default stands for all four sides at once.
		/// </summary>
		private enum PaddingDirection : int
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
			Debug.Assert("padding" == names[0]);

			switch (names.Length)
			{
				case 1:
					ApplyPadding(value, style);
					break;

				case 2:
					PaddingDirection paddingDirection = ConvertPadding(names[1]);
					if (paddingDirection == PaddingDirection.Undefined)
					{
						return;
					}
					ApplyToSpecificPadding(value, paddingDirection, style);
					return;
			}
		}

		#region Apply concrete padding properties

		private static void ApplyToSpecificPadding(string value, PaddingDirection paddingDirection, Drawing.Style style)
		{
			Unit width = CssParser.ConvertUnit(value);
			ApplyToSpecificPadding(width, paddingDirection, style);
		}
		private static void ApplyToSpecificPadding(Unit width, PaddingDirection paddingDirection, Drawing.Style style)
		{
			// A value that CssParser.ConvertUnit could not read arrives as Unit.Empty and is
			// skipped.
			if (Unit.Empty == width)
			{
				return;
			}

			Drawing.Padding stylePadding = style.Padding;

			switch (paddingDirection)
			{
                // Padding has no Default member of its own, so Default writes all four sides.
                case PaddingDirection.Default:
                    stylePadding.Top = width;
                    stylePadding.Right = width;
                    stylePadding.Bottom = width;
                    stylePadding.Left = width;
					break;

				case PaddingDirection.Top:
					stylePadding.Top = width;
					break;

				case PaddingDirection.Right:
					stylePadding.Right = width;
					break;

				case PaddingDirection.Bottom:
					stylePadding.Bottom = width;
					break;

				case PaddingDirection.Left:
					stylePadding.Left = width;
					break;
			}
		}
		#endregion

		#region Apply padding properties
		private static void ApplyPadding(string multiValue, Drawing.Style style)
		{
			// The default is applied before the sides, so any non-empty side value overrides it
			// for that side.
			ParsedValues<Unit> parsed = CssParser.ParseMultiValue<Unit>(multiValue, CssParser.ConvertUnit);

			ApplyToSpecificPadding(parsed.DefaultValue, PaddingDirection.Default, style);
			ApplyToSpecificPadding(parsed.TopValue, PaddingDirection.Top, style);
			ApplyToSpecificPadding(parsed.RightValue, PaddingDirection.Right, style);
			ApplyToSpecificPadding(parsed.BottomValue, PaddingDirection.Bottom, style);
			ApplyToSpecificPadding(parsed.LeftValue, PaddingDirection.Left, style);
		}
		#endregion


		#region Convert padding properties
		private static PaddingDirection ConvertPadding(string value)
		{
			switch (value)
			{
				case "top":
					return PaddingDirection.Top;

				case "right":
					return PaddingDirection.Right;

				case "bottom":
					return PaddingDirection.Bottom;

				case "left":
					return PaddingDirection.Left;

				default:
					return PaddingDirection.Undefined;
			}
		}
		#endregion
	}
}
