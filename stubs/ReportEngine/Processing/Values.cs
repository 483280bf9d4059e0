// The report engine host stand-in: the measures of the processed report, in millimetres. Comparisons
// allow a thousandth of a millimetre, so positions that were added up in another order still meet.
using System;
using System.Drawing;

namespace Telerik.Reporting.Processing
{
    public struct RoundedFloat : IComparable<RoundedFloat>
    {
        const float Epsilon = 1e-3f;

        public static readonly RoundedFloat Zero = new RoundedFloat(0);
        public static readonly RoundedFloat MinValue = new RoundedFloat(float.MinValue);

        readonly float value;

        public RoundedFloat(float value)
        {
            this.value = value;
        }

        public static implicit operator RoundedFloat(float value)
        {
            return new RoundedFloat(value);
        }

        public static implicit operator float(RoundedFloat value)
        {
            return value.value;
        }

        public static explicit operator RoundedFloat(double value)
        {
            return new RoundedFloat((float)value);
        }

        public static RoundedFloat Max(RoundedFloat a, RoundedFloat b)
        {
            return a > b ? a : b;
        }

        public static RoundedFloat Min(RoundedFloat a, RoundedFloat b)
        {
            return a < b ? a : b;
        }

        public static RoundedFloat operator +(RoundedFloat a, RoundedFloat b) { return new RoundedFloat(a.value + b.value); }

        public static RoundedFloat operator -(RoundedFloat a, RoundedFloat b) { return new RoundedFloat(a.value - b.value); }

        public static RoundedFloat operator -(RoundedFloat a) { return new RoundedFloat(-a.value); }

        public static RoundedFloat operator *(RoundedFloat a, RoundedFloat b) { return new RoundedFloat(a.value * b.value); }

        public static RoundedFloat operator /(RoundedFloat a, RoundedFloat b) { return new RoundedFloat(a.value / b.value); }

        public static bool operator ==(RoundedFloat a, RoundedFloat b) { return a.CompareTo(b) == 0; }

        public static bool operator !=(RoundedFloat a, RoundedFloat b) { return a.CompareTo(b) != 0; }

        public static bool operator <(RoundedFloat a, RoundedFloat b) { return a.CompareTo(b) < 0; }

        public static bool operator >(RoundedFloat a, RoundedFloat b) { return a.CompareTo(b) > 0; }

        public static bool operator <=(RoundedFloat a, RoundedFloat b) { return a.CompareTo(b) <= 0; }

        public static bool operator >=(RoundedFloat a, RoundedFloat b) { return a.CompareTo(b) >= 0; }

        public int CompareTo(RoundedFloat other)
        {
            if (Math.Abs(this.value - other.value) < Epsilon || this.value == other.value)
            {
                return 0;
            }

            return this.value < other.value ? -1 : 1;
        }

        public override bool Equals(object obj)
        {
            return obj is RoundedFloat && this == (RoundedFloat)obj;
        }

        public override int GetHashCode()
        {
            return Math.Round(this.value / Epsilon).GetHashCode();
        }

        public override string ToString()
        {
            return this.value.ToString(System.Globalization.CultureInfo.InvariantCulture);
        }
    }

    public struct SizeRF
    {
        public SizeRF(RoundedFloat width, RoundedFloat height)
            : this()
        {
            this.Width = width;
            this.Height = height;
        }

        public RoundedFloat Width { get; set; }

        public RoundedFloat Height { get; set; }
    }

    public struct RectangleRF
    {
        public RectangleRF(RoundedFloat x, RoundedFloat y, RoundedFloat width, RoundedFloat height)
            : this()
        {
            this.X = x;
            this.Y = y;
            this.Width = width;
            this.Height = height;
        }

        public RoundedFloat X { get; set; }

        public RoundedFloat Y { get; set; }

        public RoundedFloat Width { get; set; }

        public RoundedFloat Height { get; set; }

        public RoundedFloat Left { get { return this.X; } }

        public RoundedFloat Top { get { return this.Y; } }

        public RoundedFloat Right { get { return this.X + this.Width; } }

        public RoundedFloat Bottom { get { return this.Y + this.Height; } }

        public bool IsEmpty
        {
            get { return this.Width <= RoundedFloat.Zero || this.Height <= RoundedFloat.Zero; }
        }

        public void Offset(RoundedFloat dx, RoundedFloat dy)
        {
            this.X += dx;
            this.Y += dy;
        }

        public bool IntersectsWith(RectangleRF rect)
        {
            return rect.X < this.Right && this.X < rect.Right && rect.Y < this.Bottom && this.Y < rect.Bottom;
        }

        /// <summary>
        /// The common part of both rectangles, or an empty rectangle when they do not meet.
        /// </summary>
        public static RectangleRF Intersect(RectangleRF a, RectangleRF b)
        {
            RoundedFloat left = RoundedFloat.Max(a.X, b.X);
            RoundedFloat top = RoundedFloat.Max(a.Y, b.Y);
            RoundedFloat right = RoundedFloat.Min(a.Right, b.Right);
            RoundedFloat bottom = RoundedFloat.Min(a.Bottom, b.Bottom);
            if (right < left || bottom < top)
            {
                return new RectangleRF();
            }

            return new RectangleRF(left, top, right - left, bottom - top);
        }

        public static implicit operator RectangleF(RectangleRF rect)
        {
            return new RectangleF(rect.X, rect.Y, rect.Width, rect.Height);
        }

        public static implicit operator RectangleRF(RectangleF rect)
        {
            return new RectangleRF(rect.X, rect.Y, rect.Width, rect.Height);
        }

        public override string ToString()
        {
            return string.Format("{{X={0} Y={1} Width={2} Height={3}}}", this.X, this.Y, this.Width, this.Height);
        }
    }
}
