// The report engine host stand-in: the processed report that a rendering extension draws. Items are
// placed with Add (millimetres inside the parent's client area); the neighbour lists the renderer
// uses for pagination are worked out from those places.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Drawing.Shapes;

namespace Telerik.Reporting.Processing
{
    public class Measurements
    {
        public float Left { get; internal set; }

        public float Top { get; internal set; }

        public float Width { get; internal set; }

        public float Height { get; internal set; }

        public float PadLeft { get; internal set; }

        public float PadRight { get; internal set; }

        public float PadTop { get; internal set; }

        public float PadBottom { get; internal set; }

        public float Right { get { return this.Left + this.Width; } }

        public float Bottom { get { return this.Top + this.Height; } }
    }

    public class ProcessingElement
    {
        readonly List<ProcessingElement> childElements = new List<ProcessingElement>();

        public ProcessingElement()
        {
            this.Style = new Style();
            this.Measurements = new Measurements();
        }

        public string Name { get; set; }

        public string BookmarkId { get; set; }

        public string Error { get; set; }

        public bool HasError
        {
            get { return this.Error != null; }
        }

        public Style Style { get; private set; }

        public Measurements Measurements { get; private set; }

        public ProcessingElement Parent { get; private set; }

        public IList<ProcessingElement> ChildElements
        {
            get { return this.childElements; }
        }

        public Report Report
        {
            get { return this as Report ?? this.Parent?.Report; }
        }

        /// <summary>
        /// Siblings that end above this item and share some of its width. Sections of a report or
        /// group have none: the renderer stacks them itself.
        /// </summary>
        public IList<int> ItemsAbove
        {
            get { return this.Siblings((s, e) => s.Bottom <= e.Top + 1e-3f && s.Left < e.Right && e.Left < s.Right); }
        }

        /// <summary>
        /// Siblings that end left of this item and share some of its height.
        /// </summary>
        public IList<int> ItemsLeft
        {
            get { return this.Siblings((s, e) => s.Right <= e.Left + 1e-3f && s.Top < e.Bottom && e.Top < s.Bottom); }
        }

        /// <summary>
        /// The children's indices from top to bottom.
        /// </summary>
        public IList<int> ItemsVertIndex
        {
            get { return this.SortedChildren(m => m.Top, m => m.Left); }
        }

        /// <summary>
        /// The children's indices from left to right.
        /// </summary>
        public IList<int> ItemsHorzIndex
        {
            get { return this.SortedChildren(m => m.Left, m => m.Top); }
        }

        /// <summary>
        /// Places child in this element's client area and takes its padding from its style; its
        /// style inherits this element's font, colour and alignment.
        /// </summary>
        public T Add<T>(T child, float left, float top, float width, float height) where T : ProcessingElement
        {
            child.Parent = this;
            child.Style.Parent = this.Style;
            Measurements m = child.Measurements;
            m.Left = left;
            m.Top = top;
            m.Width = width;
            m.Height = height;
            m.PadLeft = child.Style.Padding.Left.ToMm();
            m.PadRight = child.Style.Padding.Right.ToMm();
            m.PadTop = child.Style.Padding.Top.ToMm();
            m.PadBottom = child.Style.Padding.Bottom.ToMm();
            this.childElements.Add(child);
            child.OnPlaced();
            return child;
        }

        /// <summary>
        /// Adds a section below the ones added before, as wide as this element; this element and
        /// the groups and report that hold it grow by its height.
        /// </summary>
        protected T Stack<T>(T section, float height) where T : ProcessingElement
        {
            float top = this.Measurements.Height;
            for (ProcessingElement e = this; e is Report || e is Group; e = e.Parent)
            {
                e.Measurements.Height += height;
            }

            return this.Add(section, 0, top, this.Measurements.Width, height);
        }

        /// <summary>
        /// Called once the item has its place and size.
        /// </summary>
        protected virtual void OnPlaced()
        {
        }

        public virtual StringFormat CreateStringFormat()
        {
            var format = new StringFormat();
            format.Alignment = ToStringAlignment((int)this.Style.TextAlign);
            format.LineAlignment = ToStringAlignment((int)this.Style.VerticalAlign);
            var text = this as ITextContainer;
            if (text != null && !text.Multiline)
            {
                format.FormatFlags |= StringFormatFlags.NoWrap;
            }

            return format;
        }

        static StringAlignment ToStringAlignment(int align)
        {
            return align == 0 ? StringAlignment.Near : align == 1 ? StringAlignment.Center : StringAlignment.Far;
        }

        IList<int> Siblings(Func<Measurements, Measurements, bool> match)
        {
            var result = new List<int>();
            if (this.Parent != null && !(this.Parent is Report) && !(this.Parent is Group))
            {
                IList<ProcessingElement> siblings = this.Parent.ChildElements;
                for (int i = 0; i < siblings.Count; i++)
                {
                    if (siblings[i] != this && match(siblings[i].Measurements, this.Measurements))
                    {
                        result.Add(i);
                    }
                }
            }

            return result;
        }

        IList<int> SortedChildren(Func<Measurements, float> first, Func<Measurements, float> second)
        {
            return Enumerable.Range(0, this.childElements.Count)
                .OrderBy(i => first(this.childElements[i].Measurements))
                .ThenBy(i => second(this.childElements[i].Measurements))
                .ToList();
        }
    }

    public class Report : ProcessingElement
    {
        /// <summary>
        /// The body is as wide as the paper less the margins.
        /// </summary>
        public Report(PageSettings pageSettings)
        {
            this.PageSettings = pageSettings;
            this.ColumnCount = 1;
            this.ColumnSpacing = Unit.Zero;
            SizeU paper = pageSettings.PaperSize;
            float paperWidth = pageSettings.Landscape ? paper.Height.ToMm() : paper.Width.ToMm();
            this.Measurements.Width = paperWidth - pageSettings.Margins.Left.ToMm() - pageSettings.Margins.Right.ToMm();
        }

        public PageSettings PageSettings { get; private set; }

        public int ColumnCount { get; set; }

        public Unit ColumnSpacing { get; set; }

        public PageSection PageHeader { get; private set; }

        public PageSection PageFooter { get; private set; }

        /// <summary>
        /// Adds a section below the ones added before, as wide as the report. A page header or
        /// footer is kept as such instead.
        /// </summary>
        public T AddSection<T>(T section, float height) where T : ProcessingElement
        {
            var pageSection = section as PageSection;
            if (pageSection == null)
            {
                return this.Stack(section, height);
            }

            if (pageSection.IsHeader)
            {
                this.PageHeader = pageSection;
            }
            else
            {
                this.PageFooter = pageSection;
            }

            return this.Add(section, 0, 0, this.Measurements.Width, height);
        }
    }

    public class ReportSection : ProcessingElement
    {
        public bool KeepTogether { get; set; }

        public PageBreak PageBreak { get; set; }
    }

    public class DetailSection : ReportSection
    {
    }

    public class GroupSection : ReportSection
    {
        public bool PrintOnEveryPage { get; set; }
    }

    public class PageSection : ProcessingElement
    {
        public PageSection(bool isHeader)
        {
            this.IsHeader = isHeader;
            this.PrintOnFirstPage = true;
            this.PrintOnLastPage = true;
        }

        public bool IsHeader { get; private set; }

        public Unit Height
        {
            get { return new Unit(this.Measurements.Height, UnitType.Mm); }
        }

        public bool PrintOnFirstPage { get; set; }

        public bool PrintOnLastPage { get; set; }
    }

    /// <summary>
    /// A group holds its header, its details or inner groups, and its footer, stacked in that order.
    /// </summary>
    public class Group : ProcessingElement
    {
        public GroupSection GroupHeader { get; private set; }

        public GroupSection GroupFooter { get; private set; }

        public GroupKeepTogether GroupKeepTogether { get; set; }

        /// <summary>
        /// Adds the header first, then details or inner groups, then the footer.
        /// </summary>
        public T AddSection<T>(T section, float height) where T : ProcessingElement
        {
            var groupSection = section as GroupSection;
            if (groupSection != null)
            {
                if (this.ChildElements.Count == 0)
                {
                    this.GroupHeader = groupSection;
                }
                else
                {
                    this.GroupFooter = groupSection;
                }
            }

            return this.Stack(section, height);
        }
    }

    public class Panel : ProcessingElement
    {
        public bool KeepTogether { get; set; }
    }

    public class SubReport : ProcessingElement
    {
        public bool KeepTogether { get; set; }
    }

    public class Shape : ProcessingElement
    {
        public Shape(ShapeBase shapeType)
        {
            this.ShapeType = shapeType;
        }

        public ShapeBase ShapeType { get; private set; }
    }

    public class PictureBox : ProcessingElement
    {
        readonly Image image;

        public PictureBox(Image image, ImageSizeMode sizing)
        {
            this.image = image;
            this.Sizing = sizing;
        }

        public ImageSizeMode Sizing { get; private set; }

        /// <summary>
        /// A new copy on every call; the renderer disposes it.
        /// </summary>
        public Image GetImage()
        {
            return (Image)this.image.Clone();
        }
    }
}
