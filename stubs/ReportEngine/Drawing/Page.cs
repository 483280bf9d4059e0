// The report engine host stand-in: the paper size, orientation and margins of a report.
namespace Telerik.Reporting.Drawing
{
    public class SizeU
    {
        public SizeU(Unit width, Unit height)
        {
            this.Width = width;
            this.Height = height;
        }

        public Unit Width { get; private set; }

        public Unit Height { get; private set; }
    }

    public class MarginsU
    {
        public MarginsU(Unit left, Unit right, Unit top, Unit bottom)
        {
            this.Left = left;
            this.Right = right;
            this.Top = top;
            this.Bottom = bottom;
        }

        public Unit Left { get; private set; }

        public Unit Right { get; private set; }

        public Unit Top { get; private set; }

        public Unit Bottom { get; private set; }
    }

    public class PageSettings
    {
        public PageSettings(SizeU paperSize, MarginsU margins, bool landscape)
        {
            this.PaperSize = paperSize;
            this.Margins = margins;
            this.Landscape = landscape;
        }

        public SizeU PaperSize { get; private set; }

        public MarginsU Margins { get; private set; }

        public bool Landscape { get; private set; }
    }
}
