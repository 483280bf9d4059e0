/*
 * Applies the text-related CSS declarations that CssParser routes here ("color", "text-align" and
 * "text-indent") to a Style, and leaves the style untouched for any value it cannot read.
 */
using System.Diagnostics;
using System.Drawing;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal static class CssTextParser
    {
        public static void Parse(string[] names, string value, Style style)
        {
            // names holds the hyphen-separated parts of the property name, e.g. ["text", "align"].
            Debug.Assert(names.Length != 0);
            switch (names[0])
            {
                case "color":
                    ApplyColor(value, style);
                    break;
                case "text":
                    // A bare "text" and any other text-* name, such as text-decoration, fall
                    // through without changing the style.
                    if (names.Length < 2)
                        break;
                    switch (names[1])
                    {
                        case "align":
                            ApplyTextAlign(value, style);
                            break;
                        case "indent":
                            ApplyTextIndent(value, style);
                            break;
                    }
                    break;
            }
        }

        private static void ApplyTextAlign(string value, Style style)
        {
            // Only left, right and center are mapped, and values arrive already lowercased. Other
            // values, such as justify, leave TextAlign as it was.
            switch (value)
            {
                case "left":
                    style.TextAlign = HorizontalAlign.Left;
                    break;
                case "right":
                    style.TextAlign = HorizontalAlign.Right;
                    break;
                case "center":
                    style.TextAlign = HorizontalAlign.Center;
                    break;
            }
        }

        /// <summary>
        /// For values such as "2em" or "10%", ConvertUnit returns Unit.Empty and the existing
        /// indent is kept.
        /// </summary>
        private static void ApplyTextIndent(string value, Style style)
        {
            Unit unit = CssParser.ConvertUnit(value);

            if (Unit.Empty == unit)
            {
                return;
            }

            style.TextIndent = unit;
        }

        /// <summary>
        /// As with alignment, an unreadable colour keeps the current style.Color.
        /// </summary>
        private static void ApplyColor(string value, Style style)
        {
            Color color = CssParser.ConvertColor(value);

            if (color != Color.Empty)
                style.Color = color;
        }

    }
}
