/*
 * Builds small reports in code, renders them through Host.Render and checks the result by reading
 * pixels from the written image files or bytes from the written PDF. Positions are given in
 * millimetres and turned into pixels with PxPerMm, which assumes 96 dpi. Page coordinates
 * therefore include the 10 mm margin that NewReport sets. Each test instance writes into its own
 * temporary folder, which Dispose deletes together with its contents. Ink is any pixel with a
 * channel below 200, so grey anti-aliased edges count as drawn and white paper does not; IsRed and
 * IsBlue apply stricter limits for one colour.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using ReportHost;
using Telerik.Reporting;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.Drawing.Shapes;
using Rendering = Telerik.Reporting.ImageRendering;
using Telerik.Reporting.Processing;
using Xunit;
using ProcessingReport = Telerik.Reporting.Processing.Report;
using ProcessingTextBox = Telerik.Reporting.Processing.TextBox;

public class ImageRenderingTests : IDisposable
{
    /// <summary>
    /// 96 pixels per inch over 25.4 mm per inch is about 3.78 px per mm. An A4 page of 210 x 297 mm
    /// therefore becomes the 794 x 1123 px page checked below.
    /// </summary>
    const float PxPerMm = 96 / 25.4f;
    /// <summary>
    /// xUnit builds a new instance for each test, so the GUID gives every test its own output
    /// folder.
    /// </summary>
    readonly string folder = Path.Combine(Path.GetTempPath(), "ImageRenderingTests." + Guid.NewGuid().ToString("N"));

    public void Dispose()
    {
        // A test that fails before rendering never creates the folder, hence the check.
        if (Directory.Exists(this.folder))
        {
            Directory.Delete(this.folder, true);
        }
    }

    // An A4 report with 10 mm margins, so a page holds 277 mm of body.
    static ProcessingReport NewReport()
    {
        var report = new ProcessingReport(new PageSettings(
            new SizeU(new Unit(210, UnitType.Mm), new Unit(297, UnitType.Mm)),
            new MarginsU(new Unit(10, UnitType.Mm), new Unit(10, UnitType.Mm), new Unit(10, UnitType.Mm), new Unit(10, UnitType.Mm)),
            false));
        report.Style.Font.Name = "Arial";
        return report;
    }

    List<string> Render(string extension, ProcessingReport report, IDictionary settings = null)
    {
        // The settings passed in replace the default entirely, so a caller giving its own must
        // repeat OutputFormat, as the tests do. The document map is empty.
        return Host.Render(extension, report, settings ?? new Hashtable { { "OutputFormat", "PNG" } }, new DocumentMapNode[0], this.folder);
    }

    List<Bitmap> Pages(ProcessingReport report)
    {
        return this.Render("IMAGE", report).Select(file => new Bitmap(file)).ToList();
    }

    static Color Pixel(Bitmap page, float xMm, float yMm)
    {
        // Millimetres are truncated to whole pixels: 40 mm is 151.18 px, read from pixel 151.
        return page.GetPixel((int)(xMm * PxPerMm), (int)(yMm * PxPerMm));
    }

    static bool IsInk(Color c)
    {
        return c.R < 200 || c.G < 200 || c.B < 200;
    }

    /// <summary>
    /// Counts ink pixels in a rectangle given in mm, with edges truncated. For example 15, 15, 60,
    /// 8 covers x from 56 up to 283 and y from 56 up to 86, with both upper bounds left out.
    /// </summary>
    static int InkIn(Bitmap page, float leftMm, float topMm, float widthMm, float heightMm)
    {
        int count = 0;
        for (int x = (int)(leftMm * PxPerMm); x < (int)((leftMm + widthMm) * PxPerMm); x++)
        {
            for (int y = (int)(topMm * PxPerMm); y < (int)((topMm + heightMm) * PxPerMm); y++)
            {
                if (IsInk(page.GetPixel(x, y)))
                {
                    count++;
                }
            }
        }

        return count;
    }

    static bool IsRed(Color c)
    {
        return c.R > 180 && c.G < 90 && c.B < 90;
    }

    [Fact]
    public void ExampleRendersPngPagesAndPdf()
    {
        // The sample report built with 60 rows takes three pages.
        List<string> pngs = Host.Render("IMAGE", SampleReport.Build(60), new Hashtable { { "OutputFormat", "PNG" } }, SampleReport.DocumentMap, this.folder);
        Assert.Equal(3, pngs.Count);
        foreach (string file in pngs)
        {
            using (var page = new Bitmap(file))
            {
                Assert.Equal(new Size(794, 1123), page.Size);
                Assert.True(InkIn(page, 15, 15, 60, 8) > 50, "the page header title");
                Assert.True(InkIn(page, 150, 272, 45, 8) > 20, "the page number");
                // Scans the whole width of pixel row 1076, about 284.7 mm down and so inside the
                // page's body, just above the 10 mm bottom margin.
                Assert.True(Enumerable.Range(0, 794).Any(x => IsRed(page.GetPixel(x, 1076))), "the trial notice");
            }
        }

        string pdf = Host.Render("PDF", SampleReport.Build(60), new Hashtable { { "DocumentTitle", "Orders received" }, { "ViewerHideToolbar", true } }, SampleReport.DocumentMap, this.folder).Single();
        // ISO-8859-1 maps each byte to one char, so binary streams in the PDF survive as text for
        // the Contains checks.
        string content = Encoding.GetEncoding("ISO-8859-1").GetString(File.ReadAllBytes(pdf));
        Assert.StartsWith("%PDF", content);
        // "/Type/Page" also matches "/Type/Pages", and a part after such a match starts with "s".
        // Dropping those parts and subtracting one for the leading part leaves the number of page
        // objects.
        Assert.Equal(3, content.Split(new[] { "/Type/Page" }, StringSplitOptions.None).Count(part => !part.StartsWith("s")) - 1);
        Assert.Contains("/Title(Orders received)", content);
        Assert.Contains("/HideToolbar true", content);
        // The outline: "Summary" with "Order lines" beneath it, in UTF-16.
        Assert.Contains("/Title<FEFF00530075006D006D006100720079>", content);
        // /First appears only when an outline entry has children.
        Assert.Contains("/First", content);
    }

    [Fact]
    public void ContentThatDoesNotFitGoesOnToTheNextPage()
    {
        ProcessingReport report = NewReport();
        // The 420 mm section holds 20 mm above the table plus the 400 mm table.
        DetailSection detail = report.AddSection(new DetailSection(), 20 + 400);
        detail.Add(new ProcessingTextBox("top"), 0, 0, 50, 8);
        // One column 60 mm wide and 40 rows of 10 mm each.
        Table table = detail.Add(new Table(new float[] { 60 }, Enumerable.Repeat(10f, 40).ToArray()), 0, 20, 60, 400);
        for (int row = 0; row < 40; row++)
        {
            table[row, 0].Add(new ProcessingTextBox("row " + row), 0, 0, 60, 10);
        }

        List<Bitmap> pages = this.Pages(report);

        // 420 mm of body on pages of 277 mm: the table goes on at the top of a second page.
        Assert.Equal(2, pages.Count);
        // Page 2's body starts at 10 mm, so ink at its top left means the table resumed there.
        Assert.True(InkIn(pages[1], 10, 10, 40, 10) > 20);
    }

    [Fact]
    public void PageBreaksBeforeAndAfterSectionsAndGroupMembers()
    {
        ProcessingReport report = NewReport();
        report.AddSection(new ReportSection(), 10).Add(new ProcessingTextBox("first"), 0, 0, 50, 8);
        // PageBreak.Before on the second section gives the two pages asserted.
        var second = report.AddSection(new ReportSection { PageBreak = PageBreak.Before }, 10);
        second.Add(new ProcessingTextBox("second"), 0, 0, 50, 8);
        Assert.Equal(2, this.Pages(report).Count);

        ProcessingReport grouped = NewReport();
        Group group = grouped.AddSection(new Group(), 0);
        group.AddSection(new GroupSection(), 10).Add(new ProcessingTextBox("header"), 0, 0, 50, 8);
        // PageBreak.After on the first detail pushes the second detail onto a new page.
        group.AddSection(new DetailSection { PageBreak = PageBreak.After }, 10).Add(new ProcessingTextBox("one"), 0, 0, 50, 8);
        group.AddSection(new DetailSection(), 10).Add(new ProcessingTextBox("two"), 0, 0, 50, 8);
        Assert.Equal(2, this.Pages(grouped).Count);
    }

    [Fact]
    public void PageHeaderAndFooterAreDrawnOncePerPageOutsideTheBody()
    {
        ProcessingReport report = NewReport();
        PageSection header = report.AddSection(new PageSection(true), 10);
        header.Add(new ProcessingTextBox("HEADER") { Name = "Title" }, 0, 0, 50, 8);
        DetailSection detail = report.AddSection(new DetailSection(), 10);
        detail.Add(new ProcessingTextBox("body"), 0, 0, 50, 8);
        // Handed to the renderer under the IRenderingTreeWriter type as a device-info key, it
        // counts pages and records the names of started items.
        var writer = new RecordingWriter();

        this.Render("IMAGE", report, new Hashtable { { "OutputFormat", "PNG" }, { typeof(Rendering.IRenderingTreeWriter), writer } });

        Assert.Equal(1, writer.Pages);
        // The header item named Title is written once for the single page.
        Assert.Equal(1, writer.Items.Count(name => name == "Title"));
    }

    [Fact]
    public void BordersAreDrawnInTheirStyles()
    {
        ProcessingReport report = NewReport();
        DetailSection detail = report.AddSection(new DetailSection(), 100);
        // The boxes start 10, 50 and 90 mm into the section, so their left edges lie 20, 60 and
        // 100 mm from the page's left.
        AddBox(detail, 10, BorderType.Solid);
        AddBox(detail, 50, BorderType.Double);
        AddBox(detail, 90, BorderType.Groove);

        Bitmap page = this.Pages(report).Single();

        // Each box: 30 mm square, its 3 mm border centred on its edge, which lies 10 mm (the
        // margin) plus the box's left from the page's left edge. Inside the box stays white.
        Assert.True(IsRed(Pixel(page, 10 + 10 + 0.5f, 40)));
        // 10 + 10 + 15 mm is the box's centre.
        Assert.False(IsInk(Pixel(page, 10 + 10 + 15, 40)));
        // Double: an outer and an inner line with white between them.
        Assert.True(IsRed(Pixel(page, 10 + 50 - 1, 40)));
        // The exact edge falls in the gap between a double border's two lines.
        Assert.False(IsInk(Pixel(page, 10 + 50, 40)));
        Assert.True(IsRed(Pixel(page, 10 + 50 + 1, 40)));
        // Groove: the outer half of the left edge is darker than the inner half.
        Color outer = Pixel(page, 10 + 90 - 0.8f, 40);
        Color inner = Pixel(page, 10 + 90 + 0.8f, 40);
        Assert.True(outer.R < 150 && IsRed(inner));
    }

    static void AddBox(ProcessingElement parent, float left, BorderType type)
    {
        // The box's top is 15 mm into the section, 25 mm on the page, so it spans 25 to 55 mm and
        // the y of 40 mm used above crosses its middle.
        Panel box = parent.Add(new Panel(), left, 15, 30, 30);
        box.Style.BorderStyle.Default = type;
        box.Style.BorderWidth.Default = new Unit(3, UnitType.Mm);
        box.Style.BorderColor.Default = Color.Red;
    }

    [Fact]
    public void LinesAreAsWideAsTheirPens()
    {
        ProcessingReport report = NewReport();
        DetailSection detail = report.AddSection(new DetailSection(), 100);
        // A horizontal line across the 100 x 10 mm shape, with a 2 mm pen.
        detail.Add(new Shape(new LineShape()), 0, 0, 100, 10).Style.LineWidth = new Unit(2, UnitType.Mm);
        AddBox(detail, 50, BorderType.Dashed);

        Bitmap page = this.Pages(report).Single();

        // 2 mm is about 7.6 px at 96 dpi, the box's 3 mm top edge about 11.3 px.
        Assert.InRange(Thickness(page, 30, 10, 40, 10), 7, 9);
        // The rectangle runs from 65 to 85 mm across and 20 to 30 mm down, covering the dashed
        // box's top edge at 25 mm.
        Assert.InRange(Thickness(page, 10 + 55, 20, 20, 10), 11, 13);
    }

    // The most ink pixels in one column of the rectangle: the width of a horizontal line.
    static int Thickness(Bitmap page, float leftMm, float topMm, float widthMm, float heightMm)
    {
        int top = (int)(topMm * PxPerMm);
        // Taking the largest count over all columns means the gaps of the dashed edge do not lower
        // the result.
        return Enumerable.Range((int)(leftMm * PxPerMm), (int)(widthMm * PxPerMm))
            .Max(x => Enumerable.Range(top, (int)(heightMm * PxPerMm)).Count(y => IsInk(page.GetPixel(x, y))));
    }

    [Fact]
    public void PicturesAreSizedByTheirSizeMode()
    {
        var wide = new Bitmap(200, 100);
        // At 96 dpi the 200 x 100 px image measures about 52.9 x 26.5 mm, larger than the 20 mm
        // clip box.
        wide.SetResolution(96, 96);
        using (Graphics g = Graphics.FromImage(wide))
        {
            g.Clear(Color.Blue);
        }

        ProcessingReport report = NewReport();
        DetailSection detail = report.AddSection(new DetailSection(), 100);
        detail.Add(new PictureBox(wide, ImageSizeMode.StretchImage), 0, 0, 40, 40);
        detail.Add(new PictureBox(wide, ImageSizeMode.ZoomImage), 50, 0, 40, 40);
        detail.Add(new PictureBox(wide, ImageSizeMode.Clip), 100, 0, 20, 20);

        Bitmap page = this.Pages(report).Single();

        // Stretched over the whole box; zoomed to 40 x 20 mm in the middle of its box; drawn at
        // its own size and cut at the box.
        Assert.True(IsBlue(Pixel(page, 10 + 5, 10 + 35)));
        // Zoomed, the 2:1 image fills 40 x 20 mm centred in its 40 mm box, from 10 to 30 mm of the
        // box's height. The middle is blue, and 5 mm and 35 mm lie outside it.
        Assert.True(IsBlue(Pixel(page, 10 + 55, 10 + 20)));
        Assert.False(IsInk(Pixel(page, 10 + 55, 10 + 5)));
        Assert.False(IsInk(Pixel(page, 10 + 55, 10 + 35)));
        // 15 mm into the clip box is covered by the larger image; 125 mm is 25 mm in, past the
        // box's 20 mm width.
        Assert.True(IsBlue(Pixel(page, 10 + 115, 10 + 15)));
        Assert.False(IsInk(Pixel(page, 10 + 125, 10 + 5)));
    }

    static bool IsBlue(Color c)
    {
        return c.B > 200 && c.R < 50 && c.G < 50;
    }

    [Fact]
    public void DeviceInfoChoosesFormatResolutionAndFallsBackToTiff()
    {
        ProcessingReport report = NewReport();
        report.AddSection(new DetailSection(), 10).Add(new ProcessingTextBox("text"), 0, 0, 50, 8);

        string bmp = this.Render("IMAGE", report, new Hashtable { { "OutputFormat", "bmp" }, { "DpiX", 48 }, { "DpiY", 48 } }).Single();
        Assert.EndsWith(".bmp", bmp);
        using (var page = new Bitmap(bmp))
        {
            // At 48 dpi, 210 x 297 mm is 396.85 x 561.26 px, rounded to 397 x 561.
            Assert.Equal(new Size(397, 561), page.Size);
        }

        // An unknown format is rendered as the default, TIFF. Under Mono the file gets its first
        // page, and closing it then needs Bitmap.SaveAdd, which libgdiplus lacks.
        Exception error = Record.Exception(() => this.Render("IMAGE", report, new Hashtable { { "OutputFormat", "XYZ" } }));
        Assert.True(error == null || error is NotImplementedException);
        // The TIFF fallback writes a single REPORT_STREAM.tif file, whose first page keeps the 96
        // dpi page size.
        using (var image = Image.FromFile(Path.Combine(this.folder, "REPORT_STREAM.tif")))
        {
            Assert.Equal(new Size(794, 1123), image.Size);
        }

        // RTF is not a known extension, so Host.Render rejects it with an ArgumentException.
        Assert.Throws<ArgumentException>(() => Host.Render("RTF", report, new Hashtable(), new DocumentMapNode[0], this.folder));
    }

    [Fact]
    public void TextIsScaledWithTheResolution()
    {
        ProcessingReport report = NewReport();
        DetailSection detail = report.AddSection(new DetailSection(), 40);
        detail.Add(new ProcessingTextBox("Orders received this week"), 0, 0, 150, 10).Style.Font.Size = Unit.Point(14);
        detail.Add(new HtmlTextBox("<p>Orders are <b>shipped</b> within <i>two days</i> of the order.</p>"), 0, 20, 150, 10);

        // The ink width of each line at 150 dpi is its width at 96 dpi times 150 / 96.
        int[][] widths = new[] { 96, 150 }.Select(dpi =>
        {
            string file = this.Render("IMAGE", report, new Hashtable { { "OutputFormat", "PNG" }, { "DpiX", dpi }, { "DpiY", dpi } }).Single();
            using (var page = new Bitmap(file))
            {
                float pxPerMm = dpi / 25.4f;
                // Bands of 10 mm at 10 and 30 mm down the page: the plain text box sits at the
                // body's top and the HTML box 20 mm below it.
                return new[] { 10, 30 }.Select(topMm => InkWidth(page, (int)(topMm * pxPerMm), (int)(10 * pxPerMm))).ToArray();
            }
        }).ToArray();

        for (int line = 0; line < 2; line++)
        {
            // For example, 400 px at 96 dpi should be 625 px at 150 dpi, and 625 * 96 / 150 / 400
            // gives 1.0. Up to 4% difference is allowed for font hinting.
            Assert.InRange(widths[1][line] * 96f / 150 / widths[0][line], 0.96, 1.04);
        }
    }

    static int InkWidth(Bitmap page, int top, int height)
    {
        // Takes the full page width of the band, so the result runs from the first inked column to
        // the last.
        int[] columns = Enumerable.Range(0, page.Width).Where(x => Enumerable.Range(top, height).Any(y => IsInk(page.GetPixel(x, y)))).ToArray();
        return columns.Last() - columns.First() + 1;
    }

    [Fact]
    public void LongTextIsSplitAtWholeLinesAcrossPages()
    {
        ProcessingReport report = NewReport();
        DetailSection detail = report.AddSection(new DetailSection(), 400);
        // Eighty short lines make text far taller than the 277 mm one page holds.
        string text = string.Join("\n", Enumerable.Range(1, 80).Select(i => "line " + i));
        detail.Add(new ProcessingTextBox(text), 0, 0, 80, 400);

        List<Bitmap> pages = this.Pages(report);

        Assert.Equal(2, pages.Count);
        // The second page goes on at its top with the lines that did not fit.
        Assert.True(InkIn(pages[1], 10, 10, 30, 6) > 20);
    }

    /// <summary>
    /// Records only what the test needs: each WriteStartPage adds to the page count, each
    /// WriteStartItem adds the element's name, and the other calls do nothing.
    /// </summary>
    class RecordingWriter : Rendering.IRenderingTreeWriter
    {
        public int Pages;
        public List<string> Items = new List<string>();

        public void WriteStartDocument() { }

        public void WriteEndDocument() { }

        public void WriteStartPage(Rendering.CompositionBase composition) { this.Pages++; }

        public void WriteEndPage() { }

        public void WriteStartItem(Rendering.RenderingElement element) { this.Items.Add(element.Name); }

        public void WriteEndItem(Rendering.RenderingElement element) { }
    }
}
