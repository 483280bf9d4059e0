/*
 * Applies CSS background declarations to a reporting style. Parse receives the property name split
 * into parts, with "background" first, and sends either the shorthand or one sub-property to its
 * Apply method. Names with more than two parts, or with an unknown second part, are ignored.
 */
using System;
using System.Drawing;
using System.Diagnostics;

namespace Telerik.Reporting.HtmlEngine
{
#pragma warning disable 612, 618
    static class CssBackgroundParser
    {
        public static void Parse(string[] names, string value, Drawing.Style style)
        {
            // Callers must pass the name already split, with "background" as its first part.
            Debug.Assert(names.Length >= 1);
            Debug.Assert("background" == names[0]);

            switch (names.Length)
            {
                case 1:
                    ApplyBackground(value, style);
                    break;

                case 2:
                    switch (names[1])
                    {
                        case "attachment":
                            ApplyBackgroundAttachment(value, style);
                            break;

                        case "color":
                            ApplyBackgroundColor(value, style);
                            break;

                        case "image":
                            ApplyBackgroundImage(value, style);
                            break;

                        case "position":
                            ApllyBackgroundPosition(value, style);
                            break;

                        case "repeat":
                            ApplyBackgroundRepeat(value, style);
                            break;
                    }
                    break;
            }
        }

        #region Apply properties in shorthands, used in BackgroundStyle
        /// <summary>
        /// Only colours that CssParser.ConvertColor recognises are applied; Color.Empty leaves the
        /// existing background colour as it was, which lets the shorthand offer every token here.
        /// </summary>
        public static void ApplyBackgroundColor(string value, Telerik.Reporting.Drawing.Style style)
        {
            Color color = CssParser.ConvertColor(value);
            if (color != Color.Empty)
            {
                style.BackgroundColor = color;
            }
        }

        private static void ApplyBackground(string shorthandValue, Drawing.Style style)
        {
            // Every space-separated token is offered to each sub-property, and each applier acts
            // only on tokens it recognises. Token order does not matter, except that a later match
            // for the same property overrides an earlier one.
            string[] multiValue = shorthandValue.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);

            foreach (string value in multiValue)
            {
                ApplyBackgroundAttachment(value, style);
                ApplyBackgroundColor(value, style);
                ApplyBackgroundImage(value, style);
                ApllyBackgroundPosition(value, style);
                ApplyBackgroundRepeat(value, style);
            }
        }

        private static void ApplyBackgroundImage(string value, Drawing.Style style)
        {
        }

        private static void ApplyBackgroundRepeat(string value, Drawing.Style style)
        {
            // Only these exact lowercase keywords are matched; any other value leaves the repeat
            // setting of style.BackgroundImage unchanged.
            switch (value)
            {
                case "no-repeat":
                    style.BackgroundImage.Repeat = Drawing.BackgroundRepeat.NoRepeat;
                    break;
                case "repeat":
                    style.BackgroundImage.Repeat = Drawing.BackgroundRepeat.Repeat;
                    break;
                case "repeat-x":
                    style.BackgroundImage.Repeat = Drawing.BackgroundRepeat.RepeatX;
                    break;
                case "repeat-y":
                    style.BackgroundImage.Repeat = Drawing.BackgroundRepeat.RepeatY;
                    break;
            }
        }

        private static void ApplyBackgroundAttachment(string value, Drawing.Style style)
        {
        }

        private static void ApllyBackgroundPosition(string value, Drawing.Style style)
        {
        }
        #endregion
    }
#pragma warning restore 612, 618
}
