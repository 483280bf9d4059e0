/*
 * Turns an inline CSS style attribute into settings on a reporting Style. The text is lowercased
 * and split into "name: value" declarations, and each declaration is routed to a per-family parser
 * such as CssTextParser. The first hyphen-separated part of the name picks the parser. The other
 * public methods are shared helpers those parsers call to read shorthand lists of one to four
 * values, colours, lengths and percentages. baseStyle is passed only to the font parser.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using Telerik.Reporting.Drawing;
using System.Globalization;
using System.Text.RegularExpressions;

namespace Telerik.Reporting.HtmlEngine
{
    internal static class CssParser
    {
        /// <summary>
        /// Declarations are applied to style in the order written, so a later declaration of the
        /// same property overwrites an earlier one.
        /// </summary>
        public static void ParseStyleAttribute(string attributeValue, Style style, Style baseStyle)
        {
            if (string.Empty != attributeValue)
            {
                // Lowercasing the whole text, values included, is what lets every parser compare
                // against lowercase literals such as "center" or "rgb(".
                attributeValue = attributeValue.Trim().ToLower(CultureInfo.InvariantCulture);

                string[] nameValueSet = attributeValue.Split(new char[] { ';' }, StringSplitOptions.RemoveEmptyEntries);

                foreach (string nameValue in nameValueSet)
                {
                    // A declaration that splits into anything other than exactly two parts is
                    // ignored, including one with no colon and one whose value itself holds a
                    // colon.
                    string[] nameValueParts = nameValue.Trim().Split(new char[] { ':' }, StringSplitOptions.RemoveEmptyEntries);

                    if (2 != nameValueParts.Length)
                        continue;

                    string name = nameValueParts[0].Trim();
                    string value = nameValueParts[1].Trim();

                    // A part made only of spaces survives the split but is empty after trimming,
                    // so it is caught here.
                    if (string.Empty == name || string.Empty == value)
                        continue;

                    CssPropertyToStyle(name, value, style, baseStyle);
                }
            }
        }

        /// <summary>
        /// Spaces are removed and the name is split on hyphens, so "font-size" becomes ["font",
        /// "size"]. Only the first part picks the parser, which receives all parts. Names with an
        /// unlisted first part are dropped.
        /// </summary>
        private static void CssPropertyToStyle(string name, string value, Style style, Style baseStyle)
        {
            //Strip all spaces
            string[] nameParts = name.Replace(" ", "").Split(new char[] { '-' }, StringSplitOptions.RemoveEmptyEntries);

            // A name made only of hyphens leaves no parts.
            if (nameParts.Length == 0)
                return;

            switch (nameParts[0])
            {
                case "background":
                    CssBackgroundParser.Parse(nameParts, value, style);
                    break;

                case "border":
                    CssBorderParser.Parse(nameParts, value, style);
                    break;

                // Both a bare "color" and any "text-..." name go to the text parser.
                case "color":
                case "text":
                    CssTextParser.Parse(nameParts, value, style);
                    break;

                case "font":
                    CssFontParser.Parse(nameParts, value, style, baseStyle);
                    break;

                case "padding":
                    CssPaddingParser.Parse(nameParts, value, style);
                    break;
            }
        }

        /// <summary>
        /// Reads the CSS box shorthand order top, right, bottom, left. For "1px 2px", top and
        /// bottom get method("1px") and right and left get method("2px"). With three values the
        /// middle one serves both right and left. A single value goes only to DefaultValue. Zero or
        /// more than four tokens leave the result as new ParsedValues&lt;T&gt; made it.
        /// </summary>
        public static ParsedValues<T> ParseMultiValue<T>(string multiValue, ConvertMethod<T> method)
        {
            string[] values = multiValue.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);

            ParsedValues<T> convertedValues = new ParsedValues<T>();

            switch (values.Length)
            {
                case 1:
                    convertedValues.DefaultValue = method(values[0]);
                    break;
                case 2:
                    {
                        T topAndBottomValues = method(values[0]);
                        T rightAndLeftValues = method(values[1]);

                        convertedValues.TopValue = topAndBottomValues;
                        convertedValues.RightValue = rightAndLeftValues;
                        convertedValues.BottomValue = topAndBottomValues;
                        convertedValues.LeftValue = rightAndLeftValues;
                    }
                    break;
                case 3:
                    {
                        T rightAndLeftValues = method(values[1]);

                        convertedValues.TopValue = method(values[0]);
                        convertedValues.RightValue = rightAndLeftValues;
                        convertedValues.BottomValue = method(values[2]);
                        convertedValues.LeftValue = rightAndLeftValues;
                    }
                    break;
                case 4:
                    {
                        convertedValues.TopValue = method(values[0]);
                        convertedValues.RightValue = method(values[1]);
                        convertedValues.BottomValue = method(values[2]);
                        convertedValues.LeftValue = method(values[3]);
                    }
                    break;
            }

            return convertedValues;
        }

        /// <summary>
        /// Returns Color.Empty for null, empty or unconvertible text, and callers treat Color.Empty
        /// as "no colour". Three-digit hex doubles each digit, so "#f0a" becomes "#ff00aa".
        /// "rgb(1,2,3)" is reduced to "1,2,3" before the framework Color converter reads it with
        /// the invariant culture.
        /// </summary>
        public static Color ConvertColor(string text)
        {
            if (string.IsNullOrEmpty(text))
                return Color.Empty;

            text = text.Trim();

            if (text.StartsWith("#") && text.Length == 4)
            {
                text = string.Format("#{0}{0}{1}{1}{2}{2}", text[1], text[2], text[3]);
            }
            else if (text.StartsWith("rgb(") && text.EndsWith(")"))
            {
                // Substring(4, Length - 5) drops the leading "rgb(" and the closing ")".
                text = text.Substring(4, text.Length - 5);
            }

            Color color = Color.Empty;

            TypeConverter converter = TypeDescriptor.GetConverter(typeof(Color));

            if (converter.CanConvertFrom(typeof(string)))
            {
                // Any converter exception is swallowed, so an unreadable name leaves color as
                // Color.Empty.
                try
                {
                    color = (Color)converter.ConvertFrom(null, CultureInfo.InvariantCulture, text);
                }
                catch (Exception)
                {
                }
            }

            return color;
        }

        /// <summary>
        /// An unreadable colour leaves style.Color unchanged instead of clearing it.
        /// </summary>
        public static void ApplyColor(string value, Style style)
        {
            Color color = CssParser.ConvertColor(value);

            if (color != Color.Empty)
                style.Color = color;
        }

        /// <summary>
        /// Percent and em lengths return Unit.Empty, which callers treat as "not set". value must
        /// not be null, since EndsWith is called on it.
        /// </summary>
        public static Unit ConvertUnit(string value)
        {
            if (value.EndsWith("%") || value.EndsWith("em"))
            {
                return Unit.Empty;
            }

            // Matches a whole value of a number (optional sign and decimals, or a leading dot) and
            // any letters after it, so a colour such as "#ff0000" is not read as a length. A bare
            // number is taken as pixels, e.g. "12" becomes "12px". Otherwise the full original
            // text is handed to Unit.
            Regex sizeValueRegex = new Regex("^([-+]?(?:\\d+\\.?(?:\\d+)?|\\.\\d+))(\\w*)$");
            Match match = sizeValueRegex.Match(value);

            if (match.Success)
            {
                string val = match.Groups[1].Value;
                string unit = match.Groups[2].Value;

                // A value that already has a suffix, such as "1.5cm", is passed whole; a bare "12"
                // becomes "12px".
                if (string.IsNullOrEmpty(unit))
                    value = val + "px";

                return new Unit(value, CultureInfo.InvariantCulture);
            }

            return Unit.Empty;
        }

        /// <summary>
        /// Searches, unanchored, for the first number followed by percent signs: "50%" gives 50 and
        /// "width 12.5%" gives 12.5. No sign is captured, so "-20%" gives 20. With no match it
        /// returns NaN, which callers must test with float.IsNaN, because NaN compares unequal to
        /// everything, itself included.
        /// </summary>
        public static float ConvertPercent(string value)
        {
            Regex sizeValueRegex = new Regex("(\\d+\\.?(?:\\d+)?)(%+)");
            Match match = sizeValueRegex.Match(value);

            if (match.Success)
            {
                string val = match.Groups[1].Value;

                return float.Parse(val, CultureInfo.InvariantCulture);
            }
            
            return float.NaN;
        }
    }
}
