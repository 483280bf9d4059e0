/*
 * Turns an HTML fragment into a tree of HtmlNode objects for layout. The static Parse first wraps
 * the input so it reads as one XML document. It then streams the text through an XmlReader that
 * has a DTD context and a resolver for the DTD and three entity files. ParseHtmlNode walks the
 * reader's nodes while keeping a current parent: supported start tags push a new child node, their
 * end tags pop back, and text and whitespace become leaf nodes. Each supported node that closes,
 * and the root at the end, is normalized so a block's children are all inline or all block.
 * Unsupported tags add no node, and their contents flow into the nearest supported ancestor.
 */
using System.IO;
using System.Xml;
using Telerik.Reporting.Drawing;
using System.Text.RegularExpressions;

namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlParser
    {
        /// <summary>
        /// File names of the XHTML DTD and its entity sets; each is registered under a urn: URI in
        /// CreateXhtmlResolver, and the DTD name is also the system id in CreateXhtmlContext.
        /// </summary>
        private const string xhtmlStrict = "xhtml1-strict.dtd";
        private const string xhtmlLat1 = "xhtml-lat1.ent";
        private const string xhtmlSpecial = "xhtml-special.ent";
        private const string xhtmlSymbol = "xhtml-symbol.ent";
        private readonly string html;
        /// <summary>
        /// Caller's style: the root node inherits from it, and style and size attributes are parsed
        /// against it.
        /// </summary>
        private readonly Style baseStyle;

        private HtmlParser(string html, Style style)
        {
            this.html = html;
            this.baseStyle = style;
        }

        /// <summary>
        /// A new parser is made for each call, so html and baseStyle stay fixed for the whole walk.
        /// </summary>
        public static HtmlNode Parse(string html, Style style)
        {
            HtmlParser parser = new HtmlParser(html, style);

            return parser.Parse();
        }

        private HtmlNode Parse()
        {
            XmlReaderSettings readerSettings = new XmlReaderSettings();
            readerSettings.ValidationType = ValidationType.None;
            readerSettings.IgnoreComments = true;
            // Whitespace is kept so that gaps between tags reach ParseHtmlNode as Whitespace
            // nodes, where they decide whether a space survives between inline elements.
            readerSettings.IgnoreWhitespace = false;
            // DTD processing is allowed, and the DTD and entity files are supplied through the
            // resolver built in CreateXhtmlResolver.
            readerSettings.XmlResolver = CreateXhtmlResolver();
            readerSettings.ProhibitDtd = false;

            // The context declares a document type html with the strict DTD as its system id,
            // giving the reader a DTD even though the text holds no DOCTYPE.
            XmlParserContext context = CreateXhtmlContext();

            // Both readers are disposed once the tree is built; a fragment that is not well-formed
            // makes XmlReader throw an XmlException out of Parse.
            using (TextReader textReader = new StringReader(MakeXmlCompliant(html)))
            {
                using (XmlReader reader = XmlReader.Create(textReader, readerSettings, context))
                {
                    return this.ParseHtmlNode(reader);
                }
            }
        }

        internal static string MakeXmlCompliant(string xml)
        {
            // Every whitespace run and every non-breaking space becomes one space, e.g. "a\r\n  b"
            // becomes "a b".
            xml = Regex.Replace(xml, "\\s+|\\u00A0", " ", RegexOptions.Multiline);
            // Only the exact bare tags <br> and <hr>, in any letter case, are rewritten as
            // self-closing.
            xml = Regex.Replace(xml, "<br>", "<br />", RegexOptions.IgnoreCase | RegexOptions.CultureInvariant);
            xml = Regex.Replace(xml, "<hr>", "<hr />", RegexOptions.IgnoreCase | RegexOptions.CultureInvariant);
            // Wrapping gives the reader a single root element, e.g. "<b>x</b> y" becomes
            // "<html><b>x</b> y</html>"; text that already starts with "<html" and ends with
            // "html>" is left as it is.
            if (!xml.StartsWith("<html") || !xml.EndsWith("html>"))
            {
                xml = "<html>" + xml + "</html>";
            }

            return xml;
        }

        /// <summary>
        /// Builds a context with a fresh name table and an empty namespace manager, no base URI and
        /// no xml:space setting, and then sets the doctype name and system id.
        /// </summary>
        private static XmlParserContext CreateXhtmlContext()
        {
            NameTable nt = new NameTable();
            XmlNamespaceManager nsmgr = new XmlNamespaceManager(nt);
            XmlParserContext context =
                new XmlParserContext(null, nsmgr, null, XmlSpace.None)
                {
                    DocTypeName = "html",
                    SystemId = xhtmlStrict
                };

            return context;
        }

        /// <summary>
        /// Registers the DTD and its three entity files with a KnownResourceXmlResolver, each under
        /// "urn:" plus its file name, with the HtmlParser type and the file name passed alongside.
        /// </summary>
        private static XmlResolver CreateXhtmlResolver()
        {
            KnownResourceXmlResolver knownXhtmlResourceResolver = new KnownResourceXmlResolver();
            knownXhtmlResourceResolver.AddResource(new System.Uri("urn:" + xhtmlStrict), typeof(HtmlParser), xhtmlStrict);
            knownXhtmlResourceResolver.AddResource(new System.Uri("urn:" + xhtmlLat1), typeof(HtmlParser), xhtmlLat1);
            knownXhtmlResourceResolver.AddResource(new System.Uri("urn:" + xhtmlSpecial), typeof(HtmlParser), xhtmlSpecial);
            knownXhtmlResourceResolver.AddResource(new System.Uri("urn:" + xhtmlSymbol), typeof(HtmlParser), xhtmlSymbol);

            return knownXhtmlResourceResolver;
        }

        /// <summary>
        /// Builds the tree in one forward pass. curParent is the node that receives new children;
        /// StartElement may return a deeper node and EndElement a shallower one, so the reader's
        /// nesting drives the walk without a separate stack.
        /// </summary>
        private HtmlNode ParseHtmlNode(XmlReader reader)
        {
            // The root is an anonymous block with an empty tag name that parents the whole
            // fragment; setting its style parent to baseStyle lets every node inherit the caller's
            // style.
            HtmlNode curParent = new HtmlNode(Display.Block, string.Empty);
            curParent.Style.Parent = this.baseStyle;
            while (reader.Read())
            {
                switch (reader.NodeType)
                {
                    case XmlNodeType.Element:
                        curParent = this.StartElement(curParent, reader);
                        break;
                    case XmlNodeType.EndElement:
                        curParent = this.EndElement(curParent, reader);
                        break;
                    case XmlNodeType.Whitespace:
                        // IsStartElement calls MoveToContent, which moves the reader off the
                        // whitespace onto the next element or end tag. That node must be handled
                        // here, because the loop's next Read would step past it.
                        if (reader.IsStartElement() || reader.IsEmptyElement)
                        {
                            // Before a start tag the space is kept when the parent is not a block,
                            // or when the parent's last child is not a block. For example,
                            // "<b>a</b> <i>b</i>" keeps the gap, while "</p> <p>" inside a block
                            // adds nothing.
                            if (curParent.Display != Display.Block ||
                                (curParent.ChildNodes.Count > 0 &&
                                !(curParent.ChildNodes[curParent.ChildNodes.Count - 1].Display == Display.Block)))
                            {
                                curParent.ChildNodes.Add(new HtmlWhitespaceNode());
                            }

                            curParent = this.StartElement(curParent, reader);
                        }
                        else
                        {
                            // Before an end tag a space is kept only inside non-block parents,
                            // e.g. the space after </i> in "<b><i>a</i> </b>".
                            if (!(curParent.Display == Display.Block))
                            {
                                curParent.ChildNodes.Add(new HtmlWhitespaceNode());
                            }

                            curParent = this.EndElement(curParent, reader);
                        }

                        break;
                    case XmlNodeType.Text:
                        string text = reader.Value;
                        // Leading spaces are dropped from text that opens a block, e.g. "<p>
                        // hi</p>" yields "hi"; text in any other position keeps its leading space.
                        if (curParent.Display == Display.Block && curParent.ChildNodes.Count == 0)
                        {
                            text = text.TrimStart(' ');
                        }

                        curParent.ChildNodes.Add(new HtmlTextNode(text));
                        break;
                }
            }

            // The html element is not supported, so the root is never closed by an end tag; the
            // assertion checks that every supported element was closed, and the root gets its
            // anonymous-node pass here.
            System.Diagnostics.Debug.Assert(curParent.Parent == null);
            InsertAnonymousNodes(curParent);
            return curParent;
        }

        /// <summary>
        /// Pops the current node for supported tags only, matching StartElement, which pushed only
        /// those; the closing node's children are normalized first, while all of them are known.
        /// </summary>
        private HtmlNode EndElement(HtmlNode parent, XmlReader reader)
        {
            bool supportedElement = IsSupportedElement(reader.Name);
            if (supportedElement)
            {
                InsertAnonymousNodes(parent);
                parent = parent.Parent;
            }

            return parent;
        }

        /// <summary>
        /// Case-insensitive list of tags that get their own node. It must stay in step with
        /// CreateElement, which returns null for any name it does not handle.
        /// </summary>
        private static bool IsSupportedElement(string name)
        {
            switch (name.ToUpperInvariant())
            {
                case "BODY":
                case "P":
                case "DIV":
                case "CENTER":
                case "SPAN":
                case "FONT":
                case "B":
                case "STRONG":
                case "U":
                case "I":
                case "EM":
                case "BR":
                case "UL":
                case "OL":
                case "LI":
                case "A":
                    return true;

                default:
                    return false;
            }
        }

        /// <summary>
        /// Adds a node for a supported tag and returns it as the new parent, unless the element is
        /// empty: the reader gives no end tag for an element such as &lt;br /&gt;, so it must not
        /// be pushed. Unsupported tags return the old parent, so their content attaches to the
        /// nearest supported ancestor and their attributes are ignored.
        /// </summary>
        private HtmlNode StartElement(HtmlNode parent, XmlReader reader)
        {
            string tagName = reader.Name;
            bool supportedElement = IsSupportedElement(tagName);

            HtmlNode node = null;
            if (supportedElement)
            {
                node = CreateElement(tagName);
                parent.ChildNodes.Add(node);
                this.ParseAttributes(node, reader);
                // ParseAttributes leaves the reader on an attribute; it must move back to the
                // element before IsEmptyElement is read below.
                reader.MoveToElement();
            }

            if (!reader.IsEmptyElement)
            {
                if (supportedElement)
                {
                    parent = node;
                }
            }

            return parent;
        }

        /// <summary>
        /// Attribute names are compared in lower case, and any name not listed is skipped. Inside
        /// the do-while, continue jumps to the MoveToNextAttribute condition, so each attribute is
        /// visited once.
        /// </summary>
        private void ParseAttributes(HtmlNode node, XmlReader reader)
        {
            if (reader.MoveToFirstAttribute())
            {
                do
                {
                    string value = reader.Value;
                    string name = reader.Name.ToLowerInvariant();

                    switch (name)
                    {
                        case "text":
                        case "color":
                            CssParser.ApplyColor(value, node.Style);
                            continue;
                        case "bgcolor":
                            CssBackgroundParser.ApplyBackgroundColor(value, node.Style);
                            continue;
                        case "style":
                            CssParser.ParseStyleAttribute(value, node.Style, this.baseStyle);
                            continue;
                        case "size":
                            CssFontParser.ApplySizeTagAttribute(value, node.Style, this.baseStyle);
                            continue;
                        case "face":
                            CssFontParser.ApplyFontFamily(value, node.Style);
                            continue;
                        case "name":
                        case "href":
                        case "target":
                            // These values do not affect style; they are stored unparsed in
                            // node.Attributes under the lower-case name.
                            node.Attributes[name] = value;
                            continue;
                    }
                }
                while (reader.MoveToNextAttribute());
            }
        }

        /// <summary>
        /// Maps an upper-cased tag name to a node with its display type and default style. BODY, P,
        /// DIV and CENTER become blocks, the list tags get their own node types, and the rest are
        /// inline; HTML and unknown names return null.
        /// </summary>
        private static HtmlNode CreateElement(string name)
        {
            HtmlNode result = null;

            name = name.ToUpperInvariant();
            switch (name)
            {
                case "HTML":
                    break;

                case "BODY":
                case "P":
                case "DIV":
                    result = new HtmlNode(Display.Block, name);
                    break;

                case "CENTER":
                    result = new HtmlNode(Display.Block, name);
                    result.Style.TextAlign = HorizontalAlign.Center;
                    break;

                case "SPAN":
                case "FONT":
                    result = new HtmlNode(Display.Inline, name);
                    break;

                case "B":
                case "STRONG":
                    result = new HtmlNode(Display.Inline, name);
                    result.Style.Font.Bold = true;
                    break;

                case "U":
                    result = new HtmlNode(Display.Inline, name);
                    result.Style.Font.Underline = true;
                    break;

                case "I":
                case "EM":
                    result = new HtmlNode(Display.Inline, name);
                    result.Style.Font.Italic = true;
                    break;

                case "BR":
                    result = new HtmlNode(Display.Inline, name);
                    break;

                case "UL":
                    result = new HtmlUnorderedListNode();
                    break;

                case "OL":
                    result = new HtmlOrderedListNode();
                    break;

                case "LI":
                    result = new HtmlListItemNode();
                    break;
                     
                // Links start with blue underlined text; StartElement parses attributes after
                // this, so color or style attributes can replace these settings.
                case "A":
                    result = new HtmlNode(Display.Inline, name);
                    result.Style.Color = System.Drawing.Color.Blue;
                    result.Style.Font.Underline = true;
                    break;
            }

            return result;
        }

        /// <summary>
        /// Keeps a block or list item from holding a mix of inline and block children by wrapping
        /// each run of consecutive inline children in an anonymous block with an empty tag. For
        /// example, [text, P, B, I] becomes [anon(text), P, anon(B, I)]. Children that are neither
        /// inline nor block neither join nor end a run.
        /// </summary>
        private static void InsertAnonymousNodes(HtmlNode node)
        {
            if (Display.Block == node.Display || Display.ListItem == node.Display)
            {
                bool hasInlineChildren = false;
                bool hasBlockChildren = false;
                // The scan stops as soon as both kinds have been seen.
                foreach (HtmlNode childNode in node.ChildNodes)
                {
                    if (Display.Block == childNode.Display)
                    {
                        hasBlockChildren = true;

                        if (hasInlineChildren)
                        {
                            break;
                        }
                    }
                    else if (childNode.Display == Display.Inline)
                    {
                        hasInlineChildren = true;

                        if (hasBlockChildren)
                        {
                            break;
                        }
                    }
                }

                if (hasBlockChildren & hasInlineChildren)
                {
                    // The children are copied because the loop below inserts into and removes from
                    // node.ChildNodes while walking them.
                    HtmlNode[] children = new HtmlNode[node.ChildNodes.Count];
                    node.ChildNodes.CopyTo(children, 0);

                    HtmlNode newNode = null;
                    foreach (HtmlNode childNode in children)
                    {
                        if (childNode.Display == Display.Inline)
                        {
                            if (newNode == null)
                            {
                                newNode = new HtmlNode(Display.Block, string.Empty);
                                // The anonymous block takes the place of the run's first inline
                                // child, and the later members of the same run are moved into it.
                                node.ChildNodes.Insert(node.ChildNodes.IndexOf(childNode), newNode);
                            }

                            node.ChildNodes.Remove(childNode);
                            newNode.ChildNodes.Add(childNode);
                        }
                        else if (Display.Block == childNode.Display)
                        {
                            // A block child ends the run, so the next inline child starts a new
                            // anonymous block.
                            if (newNode != null)
                            {
                                newNode = null;
                            }
                        }
                    }
                }
            }
        }
    }
}
