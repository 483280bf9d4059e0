// The processed report of the 004 example, built through the report engine host stand-in.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Drawing.Shapes;
using Telerik.Reporting.Processing;

namespace ReportHost
{
    public static class SampleReport
    {
        /// <summary>
        /// The ids "summary" and "lines" are the BookmarkId values set on the intro text box and
        /// the table below, which ties each document map entry to its item.
        /// </summary>
        public static readonly DocumentMapNode[] DocumentMap =
        {
            new DocumentMapNode("summary", "Summary", new DocumentMapNode("lines", "Order lines"))
        };

        /// <summary>
        /// An A4 report: page header and footer, a summary section with a text box, an HTML text
        /// box, a picture, a shape and a check box, and a detail section with a table of rows
        /// order lines, long enough to go on over the following pages.
        /// </summary>
        public static Report Build(int rows)
        {
            // A4 page, 210 × 297 mm, with 15 mm margins on every side.
            var report = new Report(new PageSettings(
                new SizeU(new Unit(210, UnitType.Mm), new Unit(297, UnitType.Mm)),
                new MarginsU(new Unit(15, UnitType.Mm), new Unit(15, UnitType.Mm), new Unit(15, UnitType.Mm), new Unit(15, UnitType.Mm)),
                false));
            report.Name = "Orders";
            report.Style.Font.Name = "Arial";
            report.Style.Font.Size = Unit.Point(10);
            float width = report.Measurements.Width;

            // Header 12 mm high: the 8 mm title, then the rule at 9 mm that is 2 mm high and ends
            // at 11 mm, inside the section.
            PageSection header = report.AddSection(new PageSection(true), 12);
            TextBox title = header.Add(new TextBox("Orders received"), 0, 0, width, 8);
            title.Style.Font.Size = Unit.Point(14);
            title.Style.Font.Bold = true;
            Shape rule = header.Add(new Shape(new LineShape()), 0, 9, width, 2);
            rule.Style.Color = Color.SteelBlue;
            rule.Style.LineWidth = Unit.Point(2);

            PageSection footer = report.AddSection(new PageSection(false), 10);
            // Left empty here; Host's SetPageNumber fills it for each page with "Page n of m",
            // finding it by the exact name "PageNumber".
            TextBox pageNumber = footer.Add(new TextBox(string.Empty), 0, 2, width, 6);
            pageNumber.Name = "PageNumber";
            pageNumber.Style.TextAlign = HorizontalAlign.Right;

            // Summary 75 mm high; its lowest item, the check box at 60 mm with a height of 6 mm,
            // ends at 66 mm.
            ReportSection summary = report.AddSection(new ReportSection(), 75);
            var intro = new TextBox("Summary of the orders received this week, with every order line listed below.");
            intro.BookmarkId = "summary";
            intro.Style.BackgroundColor = Color.FromArgb(235, 242, 250);
            intro.Style.Padding.Left = intro.Style.Padding.Top = Unit.Point(3);
            SetBorder(intro.Style, BorderType.Solid, Color.SteelBlue);
            summary.Add(intro, 0, 0, 110, 12);
            summary.Add(new HtmlTextBox(
                "<p>Orders are <b>shipped</b> within <i>two days</i> &mdash; prices in &euro;.</p>" +
                "<ul><li>Express delivery</li><li style=\"color: green\">Free returns</li></ul>"), 0, 15, 110, 30);
            summary.Add(new PictureBox(CreateLogo(), ImageSizeMode.ZoomImage), 130, 0, 30, 30);
            Shape ellipse = summary.Add(new Shape(new EllipseShape()), 130, 35, 40, 20);
            ellipse.Style.BackgroundColor = Color.Gold;
            ellipse.Style.Color = Color.DarkOrange;
            summary.Add(new CheckBox("All orders confirmed", true), 0, 60, 80, 6);

            // Height grows with the rows: 60 rows give 10 + 7 × 61 = 437 mm, more than one 297 mm
            // page holds.
            DetailSection detail = report.AddSection(new DetailSection(), 10 + 7 * (rows + 1));
            // The column widths 30 + 90 + 30 + 30 add up to the table's 180 mm width, which is
            // also 210 mm less two 15 mm margins; the table starts 5 mm into the section.
            var table = detail.Add(new Table(new float[] { 30, 90, 30, 30 }, RowHeights(rows + 1, 7)), 0, 5, 180, 7 * (rows + 1));
            table.BookmarkId = "lines";
            // Row 0 is the heading row, repeated at the top of each page the table continues on.
            table.ColumnHeaderRowCount = 1;
            table.ColumnHeadersPrintOnEveryPage = true;
            string[] headings = { "Order", "Item", "Quantity", "Price" };
            // Runs to rows inclusive: row 0 holds the headings and rows 1 to rows hold order
            // lines, rows + 1 in all, which matches the row heights above.
            for (int row = 0; row <= rows; row++)
            {
                for (int column = 0; column < 4; column++)
                {
                    string text = row == 0 ? headings[column] : CellText(row, column);
                    TableCell cell = table[row, column];
                    var box = new TextBox(text);
                    box.Style.Padding.Left = Unit.Point(2);
                    box.Style.VerticalAlign = VerticalAlign.Middle;
                    box.Style.Font.Bold = row == 0;
                    box.Style.BackgroundColor = row == 0 ? Color.LightSteelBlue : Color.Empty;
                    // The box fills its whole cell, column width by the 7 mm row height.
                    cell.Add(box, 0, 0, table.Columns[column].Width, 7);
                    SetBorder(cell.Style, BorderType.Solid, Color.Gray);
                }
            }

            return report;
        }

        static float[] RowHeights(int count, float height)
        {
            float[] heights = new float[count];
            for (int i = 0; i < count; i++)
            {
                heights[i] = height;
            }

            return heights;
        }

        static string CellText(int row, int column)
        {
            switch (column)
            {
                // Row 1 gives "SO-1001".
                case 0: return "SO-" + (1000 + row);
                // The shelf letter cycles A to F: row 7 gives 7 % 6 = 1, which is 'B'.
                case 1: return "Item " + row + ", shelf " + (char)('A' + row % 6);
                // Quantities run from 1 to 5.
                case 2: return (1 + row % 5).ToString();
                // Prices are 9.5 times 1 to 7: row 3 gives 9.5 × 4 = "38.00 EUR"; the invariant
                // culture keeps '.' as the decimal separator on every machine.
                default: return (9.5 * (1 + row % 7)).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture) + " EUR";
            }
        }

        static void SetBorder(Style style, BorderType type, Color color)
        {
            // Setting Default gives all four sides the same 1 pt border.
            style.BorderStyle.Default = type;
            style.BorderColor.Default = color;
            style.BorderWidth.Default = Unit.Point(1);
        }

        /// <summary>
        /// A 120 x 120 pixel logo at 96 dpi.
        /// </summary>
        static Image CreateLogo()
        {
            var logo = new Bitmap(120, 120);
            // At 96 dpi the 120 px logo measures 31.75 mm square, against the 30 mm box it is
            // placed in.
            logo.SetResolution(96, 96);
            using (Graphics g = Graphics.FromImage(logo))
            using (var brush = new LinearGradientBrush(new Rectangle(0, 0, 120, 120), Color.SteelBlue, Color.LightSkyBlue, 45f))
            {
                g.SmoothingMode = SmoothingMode.AntiAlias;
                g.Clear(Color.White);
                // A 110 px circle with a 5 px margin, then a white 40 × 50 rectangle whose centre
                // (60, 60) is the image centre.
                g.FillEllipse(brush, 5, 5, 110, 110);
                g.FillRectangle(Brushes.White, 40, 35, 40, 50);
            }

            return logo;
        }
    }
}
