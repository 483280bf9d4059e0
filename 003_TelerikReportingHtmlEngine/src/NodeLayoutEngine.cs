/*
 * Base for the engines that turn HTML nodes into layout elements. Create picks an engine subclass
 * from a node's display kind and tag name, and it passes in the parent engine so that each engine
 * can reach its container. Subclasses implement Layout and call InitializeLayoutElement to build
 * their element from the node's style, display, tag and attributes. ContainsLine walks up the
 * parent chain to tell whether any enclosing element already has children.
 */
using System;
using System.Drawing;
using System.Diagnostics;
using System.Collections.Specialized;
using System.Diagnostics.CodeAnalysis;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal abstract class NodeLayoutEngine
    {
        #region Properties
        protected HtmlNode Source { get; set; }

        public LayoutElement LayoutElement { get; protected set; }

        [SuppressMessage("Microsoft.Naming", "CA1709:IdentifiersShouldBeCasedCorrectly")]
        public NodeLayoutEngine ParentEngine { get; private set; }
        /// <summary>
        /// TextLayoutEngine checks its parent's flag after each chunk of text; once the flag is
        /// set, it stops and sets its own.
        /// </summary>
        public bool PartialLayout { get; set; }
        #endregion

        #region Constructors
        protected NodeLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
        {
            this.Source = source;
            this.ParentEngine = containerEngine;
        }
        #endregion

        #region Methods
        public abstract void Layout(Graphics g, float zoom, float width, float maxBottom);

        /// <summary>
        /// Builds the element only on the first call, so later calls keep the existing element and
        /// its measurements. Without a source node, the element gets a null style, Block display,
        /// an empty tag name and no attributes.
        /// </summary>
        protected void InitializeLayoutElement(Graphics g, float zoom)
        {
            if (this.LayoutElement == null)
            {
                Style style = this.Source == null ? null : this.Source.Style;
                this.LayoutElement = new LayoutElement(style);
                this.LayoutElement.Measurements.Init(style, g.PageUnit, g.DpiX, zoom);

                this.LayoutElement.Display = this.Source == null ? Display.Block : this.Source.Display;
                this.LayoutElement.TagName = this.Source == null ? "" : this.Source.TagName;

                if (this.Source != null)
                {
                    StringDictionary sourceAttributes = this.Source.Attributes;
                    StringDictionary attributes = this.LayoutElement.Attributes;

                    // Attributes are copied entry by entry into the element's own dictionary.
                    foreach (string key in sourceAttributes.Keys)
                    {
                        attributes[key] = sourceAttributes[key];
                    }
                }
            }
        }

        /// <summary>
        /// Tag names are matched exactly and case-sensitively against uppercase names, so a block
        /// node tagged "p" gets a plain BlockLayoutEngine. Nodes with Display.Line fall through to
        /// the final branch and throw NotImplementedException.
        /// </summary>
        public static NodeLayoutEngine Create(HtmlNode source, NodeLayoutEngine parentEngine)
        {
            if (Display.Block == source.Display)
            {
                if ("P" == source.TagName)
                {
                    return new ParagraphLayoutEngine(source, parentEngine);
                }
                else if ("UL" == source.TagName || "OL" == source.TagName)
                {
                    return new ListLayoutEngine(source, parentEngine);
                }
                else
                    return new BlockLayoutEngine(source, parentEngine);
            }
            else if (source.Display == Display.Inline)
            {
                if (source is HtmlWhitespaceNode)
                {
                    return new WhitespaceNodeLayoutEngine(source, parentEngine);
                }
                else if (source is HtmlTextNode)
                {
                    return new TextLayoutEngine(source, parentEngine);
                }
                else if ("BR" == source.TagName)
                {
                    return new BreakNodeLayoutEngine(source, parentEngine);
                }
                else
                    return new InlineLayoutEngine(source, parentEngine);
            }
            else if (Display.ListItem == source.Display)
            {
                Debug.Assert(source is HtmlListItemNode);
                return new ListItemLayoutEngine(source, parentEngine);
            }
            else
                throw new NotImplementedException("unknown node.");
        }

        /// <summary>
        /// Returns true if this engine's element, or the element of any ancestor engine, has at
        /// least one child element; reaching the root without finding children gives false. Every
        /// element on that path must already exist.
        /// </summary>
        protected bool ContainsLine()
        {
            if (this.LayoutElement.ChildElements.Count > 0)
            {
                return true;
            }
            else if (this.ParentEngine == null)
            {
                return false;
            }
            else
                return this.ParentEngine.ContainsLine();
        }
        #endregion

    }
}
