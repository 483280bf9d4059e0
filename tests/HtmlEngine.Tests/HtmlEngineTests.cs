/*
 * Tests the HTML fragment engine in two stages. HtmlParser.Parse turns markup into an HtmlNode
 * tree whose nodes carry resolved Style values, and HtmlLayoutEngine.Layout places that tree into
 * a tree of LayoutElement boxes. The style tests read the parsed tree directly through Find. The
 * layout tests go through Layout, flatten the result with All, and filter it into text runs, line
 * boxes or list markers. Every fragment starts from the same 10 pt base style, so expected sizes
 * such as the clamped font size of 30 pt are three times that base.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Xml;
using Telerik.Reporting.Drawing;
using Telerik.Reporting.HtmlEngine;
using Xunit;

public class HtmlEngineTests
{
    /// <summary>
    /// A new Style is built on each call, so no test can alter the base of another; its 10 pt size
    /// is what relative sizes are measured against.
    /// </summary>
    static Style BaseStyle()
    {
        var style = new Style();
        style.Font.Name = "DejaVu Sans";
        style.Font.Size = Unit.Point(10);
        return style;
    }

    // Lays the fragment out the way a host does under Mono: on a Graphics in Pixel units.
    static LayoutElement Layout(string html, float width, float height = 1000, bool canGrow = true)
    {
        Style baseStyle = BaseStyle();
        HtmlNode root = HtmlParser.Parse(html, baseStyle);
        // The 1 x 1 bitmap only supplies a Graphics to measure text with; the available width and
        // height come from the rectangle passed to Layout.
        using (var bitmap = new Bitmap(1, 1))
        using (Graphics g = Graphics.FromImage(bitmap))
        {
            // Widths given to Layout are therefore pixels, which the 120.5 px and 300 px bounds in
            // the tests below rely on.
            g.PageUnit = GraphicsUnit.Pixel;
            // With canGrow false the height bounds the result, as the cut layout in
            // TextBreaksAtSpacesIntoLinesThatFitTheWidth shows.
            return HtmlLayoutEngine.Layout(g, new RectangleF(0, 0, width, height), baseStyle, root, canGrow);
        }
    }

    /// <summary>
    /// Pre-order, depth-first walk: a box comes before its children and children keep their order,
    /// so the lists built from it are in tree order.
    /// </summary>
    static IEnumerable<LayoutElement> All(LayoutElement element)
    {
        yield return element;
        foreach (LayoutElement child in element.ChildElements)
        {
            foreach (LayoutElement e in All(child))
            {
                yield return e;
            }
        }
    }

    static List<TextLayoutElement> Runs(LayoutElement box)
    {
        // Markers are left out so only the fragment's own text remains; Markers reads them
        // separately.
        return All(box).OfType<TextLayoutElement>().Where(e => !(e is ListItemMarkerLayoutElement)).ToList();
    }

    static List<LayoutElement> Lines(LayoutElement box)
    {
        // Line boxes are the elements whose Display is Line, so counting them gives the number of
        // laid-out lines.
        return All(box).Where(e => e.Display == Display.Line).ToList();
    }

    static List<string> Markers(LayoutElement box)
    {
        return All(box).OfType<ListItemMarkerLayoutElement>().Select(m => m.Text).ToList();
    }

    /// <summary>
    /// Returns the first node with that tag name in a depth-first search, or null if none matches;
    /// the tests pass tag names in upper case.
    /// </summary>
    static HtmlNode Find(HtmlNode node, string tag)
    {
        if (node.TagName == tag)
        {
            return node;
        }

        // FirstOrDefault stops at the first child subtree that yields a match, so earlier siblings
        // win over later ones.
        return node.ChildNodes.Select(child => Find(child, tag)).FirstOrDefault(found => found != null);
    }

    [Fact]
    public void LaysOutParagraphsListAndStyledText()
    {
        // Tags are read alike in every culture: Turkish upper-cases i to a dotted capital.
        CultureInfo culture = CultureInfo.CurrentCulture;
        // The culture is swapped only around the parse and layout and restored in finally, so a
        // failing layout cannot leave it set for later tests.
        CultureInfo.CurrentCulture = new CultureInfo("tr-TR");
        LayoutElement box;
        try
        {
            box = Layout(
                "<p>First <b>bold</b> and <i>italic</i></p><p style=\"color: red\">Second</p>" +
                "<ul><li>one</li><li>two</li></ul>", 400);
        }
        finally
        {
            CultureInfo.CurrentCulture = culture;
        }

        List<TextLayoutElement> runs = Runs(box);
        // Seven runs: the inline tags split the first paragraph into four, and the spaces stay
        // with the plain text around the tags.
        Assert.Equal(new[] { "First ", "bold", " and ", "italic", "Second", "one", "two" }, runs.Select(r => r.Text).ToArray());
        Assert.True(runs[1].Style.Font.Bold);
        Assert.True(runs[3].Style.Font.Italic);
        // Colors are compared by ARGB value, because Color equality also compares whether a colour
        // is named.
        Assert.Equal(Color.Red.ToArgb(), runs[4].Style.Color.ToArgb());
        Assert.Equal(new[] { "\u2022", "\u2022" }, Markers(box));

        // Runs of one line sit side by side; paragraphs and items stack downwards.
        Assert.True(runs[1].AbsoluteLeft >= runs[0].AbsoluteRight - 0.5f);
        // One top per block: both paragraphs and both list items; ascending and distinct means
        // each block sits below the one before.
        float[] tops = { runs[0].AbsoluteTop, runs[4].AbsoluteTop, runs[5].AbsoluteTop, runs[6].AbsoluteTop };
        Assert.Equal(tops.OrderBy(t => t), tops);
        Assert.Equal(4, tops.Distinct().Count());
        // The 0.01 slack allows for float rounding between the box height and the last run's
        // bottom.
        Assert.True(box.Measurements.Height + 0.01f >= runs[6].AbsoluteBottom);
    }

    [Fact]
    public void StyleAttributeSetsBordersPaddingFontAndAlignment()
    {
        HtmlNode root = HtmlParser.Parse(
            "<div style=\"border: 2px dashed #ff0000; padding: 1px 3px; text-align: right; font-size: 12pt; font-weight: bold; text-indent: -10px\">x</div>" +
            "<p style=\"border-left-style: dotted; padding-top: 4pt; padding-right: .5in; font-size: large; text-indent: 5mm\">y</p>" +
            "<span style=\"font: italic 10.5pt 'DejaVu Serif'\">z</span>", BaseStyle());

        // The border shorthand sets every side, so the asserts read top, left, bottom and right,
        // none of which it names separately.
        Style div = Find(root, "DIV").Style;
        Assert.Equal(BorderType.Dashed, div.BorderStyle.Top);
        Assert.Equal(BorderType.Dashed, div.BorderStyle.Left);
        Assert.Equal(new Unit("2px", null), div.BorderWidth.Bottom);
        Assert.Equal(Color.Red.ToArgb(), div.BorderColor.Right.ToArgb());
        // With two padding values the first gives top and bottom and the second gives left and
        // right.
        Assert.Equal(new Unit("1px", null), div.Padding.Top);
        Assert.Equal(new Unit("3px", null), div.Padding.Left);
        Assert.Equal(HorizontalAlign.Right, div.TextAlign);
        Assert.Equal(Unit.Point(12), div.Font.Size);
        Assert.True(div.Font.Bold);
        Assert.Equal(new Unit("-10px", null), div.TextIndent);

        Style p = Find(root, "P").Style;
        Assert.Equal(BorderType.Dotted, p.BorderStyle.Left);
        // A single-side property such as border-left-style sets only that side; the right border
        // stays None.
        Assert.Equal(BorderType.None, p.BorderStyle.Right);
        Assert.Equal(Unit.Point(4), p.Padding.Top);
        Assert.Equal(new Unit(".5in", null), p.Padding.Right);
        // Padding sides not given stay zero.
        Assert.Equal(Unit.Zero, p.Padding.Bottom);
        Assert.Equal(Unit.Point(12), p.Font.Size);
        Assert.Equal(new Unit("5mm", null), p.TextIndent);

        Style span = Find(root, "SPAN").Style;
        // The font shorthand gives style, size and a quoted family in one value.
        Assert.Equal(Unit.Point(10.5), span.Font.Size);
        Assert.True(span.Font.Italic);
    }

    [Fact]
    public void UnreadableValuesAreLeftOutAndUnknownTagsAreTransparent()
    {
        HtmlNode root = HtmlParser.Parse(
            "<span style=\"color: nosuchcolour; font-size: 14pt; text-align: justify; text: left; margin: 3px; a:b:c\"><blink>x</blink></span>" +
            "<font size=\"9\" color=\"blue\">y</font><span style=\"color: red\"/>z", BaseStyle());

        Style span = Find(root, "SPAN").Style;
        // An unreadable colour is dropped, leaving black, and justify is not taken, leaving Left;
        // the unknown and malformed declarations do not stop font-size from applying.
        Assert.Equal(Color.Black.ToArgb(), span.Color.ToArgb());
        Assert.Equal(HorizontalAlign.Left, span.TextAlign);
        Assert.Equal(Unit.Point(14), span.Font.Size);
        // The unknown blink tag leaves no node of its own, so its text becomes the span's only
        // child.
        Assert.Equal("x", ((HtmlTextNode)Find(root, "SPAN").ChildNodes.Single()).Text);

        // Sizes above 7 are clamped to 7, three times the base size.
        Style font = Find(root, "FONT").Style;
        Assert.Equal(Unit.Point(30), font.Font.Size);
        Assert.Equal(Color.Blue.ToArgb(), font.Color.ToArgb());

        // An empty tag with attributes holds nothing: the text after it stays outside.
        Assert.Empty(root.ChildNodes.Last(n => n.TagName == "SPAN").ChildNodes);
        // The last top-level node is the text z, not a child of the self-closed span.
        Assert.Equal("z", ((HtmlTextNode)root.ChildNodes.Last()).Text);
    }

    [Fact]
    public void NamedEntitiesAreExpandedFromTheEmbeddedDtd()
    {
        // Named entities beyond the XML ones are looked up in the embedded DTD; the last three are
        // the predefined XML entities.
        HtmlNode root = HtmlParser.Parse("caf&eacute; a&nbsp;b &euro;5 &alpha;&le;&beta; &lt;&amp;&gt;", BaseStyle());
        var text = new StringBuilder();
        root.GetPlainText(text);

        Assert.Equal("caf\u00E9 a\u00A0b \u20AC5 \u03B1\u2264\u03B2 <&>", text.ToString());
        // An undefined entity is not passed through as text but makes the parse throw an
        // XmlException.
        Assert.Throws<XmlException>(() => HtmlParser.Parse("&nosuchentity;", BaseStyle()));
    }

    [Fact]
    public void ListsAreNumberedAndBulletsFollowTheNestingLevel()
    {
        LayoutElement box = Layout(
            "<ol><li>a</li><li>b<ul><li>c<ul><li>d</li></ul></li></ul></li><li>e</li></ol>", 400);

        // A marker follows its item's content in the tree, so nested markers come first.
        Assert.Equal(new[] { "1.", "\u25AA", "\u25E6", "2.", "3." }, Markers(box));
        // The marker stands left of the item's content, in the list's marker column.
        ListItemMarkerLayoutElement marker = All(box).OfType<ListItemMarkerLayoutElement>().First();
        // The first run is the text of the first item, so the first marker must end left of it.
        TextLayoutElement content = Runs(box).First();
        Assert.True(marker.AbsoluteRight <= content.AbsoluteLeft);
        // Assert.Throws requires exactly Exception, not a subclass; Layout both parses and lays
        // out, so either step may be the one that throws.
        Assert.Throws<Exception>(() => Layout("<li>orphan</li>", 400));
    }

    [Fact]
    public void TextBreaksAtSpacesIntoLinesThatFitTheWidth()
    {
        string words = "alpha beta gamma delta epsilon zeta eta theta iota kappa lambda";
        // At 2000 px the whole sentence fits on one line.
        LayoutElement wide = Layout("<p>" + words + "</p>", 2000);
        LayoutElement narrow = Layout("<p>" + words + "</p>", 120);

        Assert.Single(Lines(wide));
        List<LayoutElement> lines = Lines(narrow);
        Assert.True(lines.Count > 3);
        // The half-pixel slack allows for float rounding of line widths.
        Assert.All(lines, line => Assert.True(line.Measurements.Width <= 120.5f));
        Assert.Equal(lines.Select(l => l.AbsoluteTop).OrderBy(t => t), lines.Select(l => l.AbsoluteTop));
        // No word is cut: every run is made of whole words.
        Assert.Equal(words, string.Join(" ", Runs(narrow).Select(r => r.Text.Trim())));

        // <br> ends a line; without room to grow the lines that do not fit are left out.
        Assert.Equal(2, Lines(Layout("one<br>two", 400)).Count);
        // The same text in a 120 x 40 box that may not grow keeps only the lines that end within
        // 40 px.
        LayoutElement cut = Layout("<p>" + words + "</p>", 120, 40, false);
        Assert.True(Lines(cut).Count < lines.Count);
        Assert.True(Runs(cut).Last().AbsoluteBottom <= 40);

        // A span broken over lines keeps its left padding on its first line only.
        List<TextLayoutElement> padded = Runs(Layout("<span style=\"padding-left: 20px\">" + words + "</span>", 120));
        // The precision argument compares to one decimal place; the second run starts a new line
        // at the block's left, 20 px left of the padded first run.
        Assert.Equal(20, padded[0].AbsoluteLeft - padded[1].AbsoluteLeft, 1);
    }

    [Fact]
    public void AlignmentShiftsLinesInsideTheBlock()
    {
        float left = Runs(Layout("<p>word</p>", 400)).Single().AbsoluteLeft;
        float center = Runs(Layout("<p style=\"text-align: center\">word</p>", 400)).Single().AbsoluteLeft;
        float right = Runs(Layout("<p style=\"text-align: right\">word</p>", 400)).Single().AbsoluteLeft;

        Assert.True(left < center && center < right);
        // In a 400 px block, a left edge beyond 300 px places the word near the right edge rather
        // than just right of the centre.
        Assert.True(right > 300);
    }
}
