// The report engine host stand-in: a length with its unit, as the host's style objects carry it.
using System;
using System.Globalization;
using System.Text.RegularExpressions;

namespace Telerik.Reporting.Drawing
{
    public enum UnitType
    {
        Pixel,
        Point,
        Pica,
        Inch,
        Mm,
        Cm
    }

    public struct Unit
    {
        static readonly Regex pattern = new Regex(@"^\s*([-+]?\d*\.?\d+)\s*(px|pt|pc|in|mm|cm)\s*$", RegexOptions.IgnoreCase);

        // Empty, the default value, means "no length" and compares unequal to every length.
        public static readonly Unit Empty = new Unit();
        public static readonly Unit Zero = new Unit(0, UnitType.Pixel);

        readonly float value;
        readonly UnitType type;
        readonly bool hasValue;

        public Unit(double value, UnitType type)
        {
            this.value = (float)value;
            this.type = type;
            this.hasValue = true;
        }

        /// <summary>
        /// Reads "12px", "1.5pt", "2pc", "1in", "10mm" or "2cm".
        /// </summary>
        public Unit(string text, IFormatProvider provider)
        {
            Match match = pattern.Match(text ?? string.Empty);
            if (!match.Success)
            {
                throw new FormatException("'" + text + "' is not a valid unit.");
            }

            this.value = float.Parse(match.Groups[1].Value, NumberStyles.Float, provider);
            this.type = ParseType(match.Groups[2].Value.ToLowerInvariant());
            this.hasValue = true;
        }

        public float Value
        {
            get { return this.value; }
        }

        public UnitType Type
        {
            get { return this.type; }
        }

        bool IsEmpty
        {
            get { return !this.hasValue; }
        }

        public static Unit Point(double value)
        {
            return new Unit(value, UnitType.Point);
        }

        /// <summary>
        /// Pixels are taken at 96 per inch.
        /// </summary>
        public float ToMm()
        {
            return this.value * MmPerUnit(this.type);
        }

        internal float ToPoints()
        {
            return this.ToMm() * 72 / 25.4f;
        }

        public static Unit operator *(Unit unit, double factor)
        {
            return unit.IsEmpty ? unit : new Unit(unit.value * factor, unit.type);
        }

        public static Unit operator /(Unit unit, double divisor)
        {
            return unit.IsEmpty ? unit : new Unit(unit.value / divisor, unit.type);
        }

        public static bool operator ==(Unit a, Unit b)
        {
            if (a.IsEmpty || b.IsEmpty)
            {
                return a.IsEmpty == b.IsEmpty;
            }

            return Math.Abs(a.ToMm() - b.ToMm()) < 1e-4f;
        }

        public static bool operator !=(Unit a, Unit b)
        {
            return !(a == b);
        }

        public override bool Equals(object obj)
        {
            return obj is Unit && this == (Unit)obj;
        }

        public override int GetHashCode()
        {
            return this.IsEmpty ? -1 : Math.Round(this.ToMm(), 3).GetHashCode();
        }

        public string ToString(IFormatProvider provider)
        {
            return this.IsEmpty ? string.Empty : this.value.ToString(provider) + Suffix(this.type);
        }

        public override string ToString()
        {
            return this.ToString(CultureInfo.InvariantCulture);
        }

        static UnitType ParseType(string suffix)
        {
            switch (suffix)
            {
                case "pt": return UnitType.Point;
                case "pc": return UnitType.Pica;
                case "in": return UnitType.Inch;
                case "mm": return UnitType.Mm;
                case "cm": return UnitType.Cm;
                default: return UnitType.Pixel;
            }
        }

        static string Suffix(UnitType type)
        {
            switch (type)
            {
                case UnitType.Point: return "pt";
                case UnitType.Pica: return "pc";
                case UnitType.Inch: return "in";
                case UnitType.Mm: return "mm";
                case UnitType.Cm: return "cm";
                default: return "px";
            }
        }

        static float MmPerUnit(UnitType type)
        {
            switch (type)
            {
                case UnitType.Point: return 25.4f / 72;
                case UnitType.Pica: return 25.4f / 6;
                case UnitType.Inch: return 25.4f;
                case UnitType.Mm: return 1;
                case UnitType.Cm: return 10;
                default: return 25.4f / 96;
            }
        }
    }
}
