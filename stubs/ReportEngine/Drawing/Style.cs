// The report engine host stand-in: the style of a report item or HTML node. Font, colour, alignment
// and text indent that are not set are read from Parent; padding, borders and background are not.
using System.Drawing;

namespace Telerik.Reporting.Drawing
{
    public class Style
    {
        Color? color;
        HorizontalAlign? textAlign;
        VerticalAlign? verticalAlign;
        Unit? textIndent;

        public Style()
        {
            this.Font = new Font(this);
            this.Padding = new Padding();
            this.BorderStyle = new BorderStyle();
            this.BorderWidth = new BorderWidth();
            this.BorderColor = new BorderColor();
            this.BackgroundImage = new BackgroundStyle();
            this.BackgroundColor = Color.Empty;
            this.LineWidth = Unit.Point(1);
        }

        public Style Parent { get; set; }

        public Font Font { get; private set; }

        public Padding Padding { get; private set; }

        public BorderStyle BorderStyle { get; private set; }

        public BorderWidth BorderWidth { get; private set; }

        public BorderColor BorderColor { get; private set; }

        public BackgroundStyle BackgroundImage { get; private set; }

        public Color BackgroundColor { get; set; }

        public LineStyle LineStyle { get; set; }

        public Unit LineWidth { get; set; }

        public Color Color
        {
            get { return this.color ?? (this.Parent != null ? this.Parent.Color : Color.Black); }
            set { this.color = value; }
        }

        public HorizontalAlign TextAlign
        {
            get { return this.textAlign ?? (this.Parent != null ? this.Parent.TextAlign : HorizontalAlign.Left); }
            set { this.textAlign = value; }
        }

        public VerticalAlign VerticalAlign
        {
            get { return this.verticalAlign ?? (this.Parent != null ? this.Parent.VerticalAlign : VerticalAlign.Top); }
            set { this.verticalAlign = value; }
        }

        public Unit TextIndent
        {
            get { return this.textIndent ?? (this.Parent != null ? this.Parent.TextIndent : Unit.Zero); }
            set { this.textIndent = value; }
        }

        /// <summary>
        /// Fills target with the values that source shows, inherited ones included, as objects of
        /// its own, so later changes to either side do not reach the other.
        /// </summary>
        public static void Copy(Style source, Style target, bool font, bool box)
        {
            target.color = source.Color;
            target.textAlign = source.TextAlign;
            target.verticalAlign = source.VerticalAlign;
            target.textIndent = source.TextIndent;
            if (font)
            {
                target.Font.Name = source.Font.Name;
                target.Font.Size = source.Font.Size;
                target.Font.Bold = source.Font.Bold;
                target.Font.Italic = source.Font.Italic;
                target.Font.Underline = source.Font.Underline;
            }

            if (box)
            {
                target.BackgroundColor = source.BackgroundColor;
                target.BackgroundImage.CopyFrom(source.BackgroundImage);
                target.Padding.CopyFrom(source.Padding);
                target.BorderStyle.CopyFrom(source.BorderStyle);
                target.BorderWidth.CopyFrom(source.BorderWidth);
                target.BorderColor.CopyFrom(source.BorderColor);
            }
        }
    }

    public class Font
    {
        readonly Style owner;
        string name;
        Unit? size;
        bool? bold;
        bool? italic;
        bool? underline;

        internal Font(Style owner)
        {
            this.owner = owner;
        }

        Font Inherited
        {
            get { return this.owner.Parent != null ? this.owner.Parent.Font : null; }
        }

        public string Name
        {
            get { return this.name ?? (this.Inherited != null ? this.Inherited.Name : "Arial"); }
            set { this.name = value; }
        }

        public Unit Size
        {
            get { return this.size ?? (this.Inherited != null ? this.Inherited.Size : Unit.Point(10)); }
            set { this.size = value; }
        }

        public bool Bold
        {
            get { return this.bold ?? (this.Inherited != null && this.Inherited.Bold); }
            set { this.bold = value; }
        }

        public bool Italic
        {
            get { return this.italic ?? (this.Inherited != null && this.Inherited.Italic); }
            set { this.italic = value; }
        }

        public bool Underline
        {
            get { return this.underline ?? (this.Inherited != null && this.Inherited.Underline); }
            set { this.underline = value; }
        }

        public FontStyle Style
        {
            get
            {
                return (this.Bold ? FontStyle.Bold : FontStyle.Regular)
                    | (this.Italic ? FontStyle.Italic : FontStyle.Regular)
                    | (this.Underline ? FontStyle.Underline : FontStyle.Regular);
            }
        }

        /// <summary>
        /// A new GDI font on every call; the caller disposes it.
        /// </summary>
        public System.Drawing.Font ToGdiFont()
        {
            return new System.Drawing.Font(this.Name, this.Size.ToPoints(), this.Style, GraphicsUnit.Point);
        }

        public static explicit operator System.Drawing.Font(Font font)
        {
            return font.ToGdiFont();
        }

        /// <summary>
        /// The values set on this font itself, e.g. "Size=12pt Bold".
        /// </summary>
        public override string ToString()
        {
            return Join(this.name != null ? "Name=" + this.name : null,
                this.size.HasValue ? "Size=" + this.size.Value : null,
                this.bold == true ? "Bold" : null,
                this.italic == true ? "Italic" : null,
                this.underline == true ? "Underline" : null);
        }

        internal static string Join(params string[] parts)
        {
            return string.Join(" ", System.Array.FindAll(parts, p => p != null));
        }
    }

    public class Padding
    {
        public Padding()
        {
            this.Left = this.Right = this.Top = this.Bottom = Unit.Zero;
        }

        public Unit Left { get; set; }

        public Unit Right { get; set; }

        public Unit Top { get; set; }

        public Unit Bottom { get; set; }

        internal void CopyFrom(Padding source)
        {
            this.Left = source.Left;
            this.Right = source.Right;
            this.Top = source.Top;
            this.Bottom = source.Bottom;
        }

        public override string ToString()
        {
            return this.Left == Unit.Zero && this.Right == Unit.Zero && this.Top == Unit.Zero && this.Bottom == Unit.Zero
                ? string.Empty
                : string.Format("{0} {1} {2} {3}", this.Top, this.Right, this.Bottom, this.Left);
        }
    }

    /// <summary>
    /// Four sides and a Default; a side that was never set shows the Default.
    /// </summary>
    public class BorderSides<T> where T : struct
    {
        T? left, right, top, bottom;

        protected BorderSides(T defaultValue)
        {
            this.Default = defaultValue;
        }

        public T Default { get; set; }

        public T Left
        {
            get { return this.left ?? this.Default; }
            set { this.left = value; }
        }

        public T Right
        {
            get { return this.right ?? this.Default; }
            set { this.right = value; }
        }

        public T Top
        {
            get { return this.top ?? this.Default; }
            set { this.top = value; }
        }

        public T Bottom
        {
            get { return this.bottom ?? this.Default; }
            set { this.bottom = value; }
        }

        bool IsSet
        {
            get { return this.left.HasValue || this.right.HasValue || this.top.HasValue || this.bottom.HasValue; }
        }

        internal void CopyFrom(BorderSides<T> source)
        {
            this.Default = source.Default;
            this.left = source.left;
            this.right = source.right;
            this.top = source.top;
            this.bottom = source.bottom;
        }

        /// <summary>
        /// Empty while nothing differs from the initial value.
        /// </summary>
        protected string ToString(T initial)
        {
            if (!this.IsSet && this.Default.Equals(initial))
            {
                return string.Empty;
            }

            return this.IsSet
                ? string.Format("{0} {1} {2} {3}", this.Top, this.Right, this.Bottom, this.Left)
                : this.Default.ToString();
        }
    }

    public class BorderStyle : BorderSides<BorderType>
    {
        public BorderStyle()
            : base(BorderType.None)
        {
        }

        public override string ToString()
        {
            return this.ToString(BorderType.None);
        }
    }

    public class BorderWidth : BorderSides<Unit>
    {
        public BorderWidth()
            : base(Unit.Point(1))
        {
        }

        public override string ToString()
        {
            return this.ToString(Unit.Point(1));
        }
    }

    public class BorderColor : BorderSides<Color>
    {
        public BorderColor()
            : base(Color.Black)
        {
        }

        public override string ToString()
        {
            return this.ToString(Color.Black);
        }
    }

    public class BackgroundStyle
    {
        public Image ImageData { get; set; }

        public BackgroundRepeat Repeat { get; set; }

        internal void CopyFrom(BackgroundStyle source)
        {
            this.ImageData = source.ImageData;
            this.Repeat = source.Repeat;
        }
    }
}
