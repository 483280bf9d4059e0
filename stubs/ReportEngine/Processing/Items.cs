// The report engine host stand-in: processed text items, tables and HTML text boxes. An HTML text box
// is laid out by the HTML engine (003) when it is placed, and carries the boxes, lines and text runs
// of that layout as its children.
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.HtmlEngine;
using Telerik.Reporting.Processing.Compatibility;

namespace Telerik.Reporting.Processing
{
    public interface ITextContainer
    {
        string Text { get; }

        bool NeedTextLines { get; }

        bool Multiline { get; }

        double Angle { get; }
    }

    public class TextItemBase : ProcessingElement
    {
        public double Angle { get; set; }
    }

    public class TextBox : TextItemBase, ITextContainer
    {
        public TextBox(string text)
        {
            this.Text = text;
            this.Multiline = true;
        }

        public string Text { get; set; }

        public bool CanGrow { get; set; }

        public bool Multiline { get; set; }

        public bool KeepTogether { get; set; }

        /// <summary>
        /// True when the text comes as TextLine children, as rotated text does.
        /// </summary>
        public bool NeedTextLines
        {
            get { return this.ChildElements.Count > 0; }
        }
    }

    /// <summary>
    /// One line of text, placed inside its parent text item.
    /// </summary>
    public class TextLine : ProcessingElement
    {
        public TextLine(string text)
        {
            this.Text = text;
        }

        public string Text { get; private set; }

        public RectangleF TextBounds
        {
            get { return new RectangleF(this.Measurements.Left, this.Measurements.Top, this.Measurements.Width, this.Measurements.Height); }
        }

        public RectangleF TextBoundingRect
        {
            get { return this.TextBounds; }
        }
    }

    /// <summary>
    /// A check square at the left, as high as the item, and the text as a line beside it.
    /// </summary>
    public class CheckBox : TextItemBase
    {
        public CheckBox(string text, bool value)
        {
            this.Text = text;
            this.Value = value;
        }

        public string Text { get; private set; }

        public bool Value { get; private set; }

        public bool Multiline
        {
            get { return false; }
        }

        public RectangleF CheckRectangle
        {
            get
            {
                float size = this.Measurements.Height - this.Measurements.PadTop - this.Measurements.PadBottom;
                return new RectangleF(0, 0, size, size);
            }
        }

        public RectangleF TextRectangle
        {
            get
            {
                RectangleF check = this.CheckRectangle;
                float width = this.Measurements.Width - this.Measurements.PadLeft - this.Measurements.PadRight;
                return new RectangleF(check.Right + 1, 0, width - check.Right - 1, check.Height);
            }
        }

        protected override void OnPlaced()
        {
            RectangleF text = this.TextRectangle;
            this.Add(new TextLine(this.Text), text.X, text.Y, text.Width, text.Height);
        }

        /// <summary>
        /// A new 64 x 64 image at 96 dpi of the check glyph on every call; the renderer disposes it.
        /// </summary>
        public Image GetImage()
        {
            var image = new Bitmap(64, 64);
            image.SetResolution(96, 96);
            using (Graphics g = Graphics.FromImage(image))
            using (var pen = new Pen(this.Style.Color, 5))
            {
                g.SmoothingMode = SmoothingMode.AntiAlias;
                g.Clear(Color.White);
                g.DrawRectangle(pen, 4, 4, 56, 56);
                if (this.Value)
                {
                    g.DrawLines(pen, new[] { new PointF(16, 32), new PointF(28, 46), new PointF(50, 16) });
                }
            }

            return image;
        }
    }

    public class TableRow
    {
        public int Index { get; internal set; }

        public float Height { get; internal set; }
    }

    public class TableColumn
    {
        public int Index { get; internal set; }

        public float Width { get; internal set; }
    }

    public class TableCell : ProcessingElement
    {
        public TableRow Row { get; internal set; }

        public TableColumn Column { get; internal set; }

        public int RowSpan { get; internal set; }

        public int ColumnSpan { get; internal set; }

        public TableCell MergeTarget { get; internal set; }

        public KeepTogetherType KeepTogether { get; set; }
    }

    /// <summary>
    /// A grid of cells, one for every row and column; place the table, then fill its cells.
    /// </summary>
    public class Table : ProcessingElement
    {
        readonly float[] columnWidths;
        readonly float[] rowHeights;

        public Table(float[] columnWidths, float[] rowHeights)
        {
            this.columnWidths = columnWidths;
            this.rowHeights = rowHeights;
            this.Columns = new List<TableColumn>();
            this.Rows = new List<TableRow>();
        }

        public IList<TableColumn> Columns { get; private set; }

        public IList<TableRow> Rows { get; private set; }

        public int ColumnHeaderRowCount { get; set; }

        public int RowHeaderColumnCount { get; set; }

        public bool ColumnHeadersPrintOnEveryPage { get; set; }

        public bool RowHeadersPrintOnEveryPage { get; set; }

        public bool KeepTogether { get; set; }

        public TableCell this[int row, int column]
        {
            get { return (TableCell)this.ChildElements[row * this.Columns.Count + column]; }
        }

        protected override void OnPlaced()
        {
            for (int c = 0; c < this.columnWidths.Length; c++)
            {
                this.Columns.Add(new TableColumn { Index = c, Width = this.columnWidths[c] });
            }

            float top = 0;
            for (int r = 0; r < this.rowHeights.Length; r++)
            {
                var row = new TableRow { Index = r, Height = this.rowHeights[r] };
                this.Rows.Add(row);
                float left = 0;
                foreach (TableColumn column in this.Columns)
                {
                    this.Add(new TableCell { Row = row, Column = column, RowSpan = 1, ColumnSpan = 1 }, left, top, column.Width, row.Height);
                    left += column.Width;
                }

                top += row.Height;
            }
        }
    }

    public class HtmlTextBox : ProcessingElement
    {
        const float MmPerPixel = 25.4f / 96;
        readonly string html;

        public HtmlTextBox(string html)
        {
            this.html = html;
        }

        public bool KeepTogether { get; set; }

        /// <summary>
        /// Lays the HTML out in the item's client width at 96 pixels per inch, grows the item to
        /// the height of the content, and adds the laid out boxes as children.
        /// </summary>
        protected override void OnPlaced()
        {
            Measurements m = this.Measurements;
            HtmlNode root = HtmlParser.Parse(this.html, this.Style);
            using (var bitmap = new Bitmap(1, 1))
            using (Graphics g = Graphics.FromImage(bitmap))
            {
                g.PageUnit = GraphicsUnit.Pixel;
                var bounds = new RectangleF(0, 0, (m.Width - m.PadLeft - m.PadRight) / MmPerPixel, (m.Height - m.PadTop - m.PadBottom) / MmPerPixel);
                LayoutElement box = HtmlLayoutEngine.Layout(g, bounds, this.Style, root, true);
                m.Height = System.Math.Max(m.Height, box.Measurements.Height * MmPerPixel + m.PadTop + m.PadBottom);
                AddLayout(this, box);
            }
        }

        static void AddLayout(ProcessingElement parent, LayoutElement element)
        {
            ProcessingElement child;
            var text = element as TextLayoutElement;
            if (text != null)
            {
                child = new HtmlTextElement(text.Text);
            }
            else if (element.Display == Display.Line)
            {
                child = new HtmlLineElement();
            }
            else
            {
                child = new HtmlBoxElement();
            }

            if (element.Style != null)
            {
                Style.Copy(element.Style, child.Style, true, true);
            }

            HtmlEngine.Measurements m = element.Measurements;
            parent.Add(child, m.Left * MmPerPixel, m.Top * MmPerPixel, m.Width * MmPerPixel, m.Height * MmPerPixel);
            child.Measurements.PadLeft = m.PadLeft * MmPerPixel;
            child.Measurements.PadRight = m.PadRight * MmPerPixel;
            child.Measurements.PadTop = m.PadTop * MmPerPixel;
            child.Measurements.PadBottom = m.PadBottom * MmPerPixel;
            foreach (LayoutElement childElement in element.ChildElements)
            {
                AddLayout(child, childElement);
            }
        }
    }

    /// <summary>
    /// A laid out HTML box: a block, an inline element or a list item.
    /// </summary>
    public class HtmlBoxElement : ProcessingElement
    {
    }

    /// <summary>
    /// One laid out line of HTML content.
    /// </summary>
    public class HtmlLineElement : ProcessingElement
    {
    }

    /// <summary>
    /// A run of HTML text in one style.
    /// </summary>
    public class HtmlTextElement : ProcessingElement
    {
        public HtmlTextElement(string text)
        {
            this.Text = text;
        }

        public string Text { get; private set; }
    }
}
