/*
 * Base node of the HTML tree used for layout. Each node carries a display kind, a tag name,
 * attributes and its own Style, and owns its child collection. Adding a child through ChildNodes
 * sets its parent and chains its Style to this node's Style, so the style tree follows the node
 * tree; removing one undoes both links. Disposing a node disposes its whole subtree. ToString
 * renders an indented tag dump, and GetPlainText gathers text from descendants.
 */
using System;
using System.Text;
using Telerik.Reporting.Drawing;
using System.Collections.Specialized;
using System.Collections.ObjectModel;

namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlNode: IDisposable
    {
        readonly Display display;
        readonly string tagName;
        HtmlNode parent;
        NodeCollection childNodes;
        Telerik.Reporting.Drawing.Style style;
        readonly System.Collections.Specialized.StringDictionary attributes;


        public Display Display
        {
            get { return display; }
        }

        public Telerik.Reporting.Drawing.Style Style
        {
            get { return style; }
        }

        public HtmlNode Parent
        {
            get { return parent; }
        }

        public NodeCollection ChildNodes
        {
            get { return childNodes; }
        }

        public string TagName
        {
            get { return tagName; }
        }

        public System.Collections.Specialized.StringDictionary Attributes
        {
            get { return attributes; }
        }

        internal HtmlNode(Display display, string tagName)
        {
            this.display = display;
            this.tagName = tagName;

            // The collection is given this node as owner so its insert and remove hooks can update
            // the parent and style links.
            this.childNodes = new NodeCollection(this);
            this.style = new Telerik.Reporting.Drawing.Style();
            this.attributes = new System.Collections.Specialized.StringDictionary();
        }

        #region IDisposable Members

        /// <summary>
        /// Explicit implementation: callers must cast to IDisposable, as Dispose(bool) does for
        /// each child.
        /// </summary>
        void IDisposable.Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }

        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                // Children are disposed first, recursively, and then the links are cleared.
                // Afterwards ChildNodes and Style are null, so the node can no longer be used.
                this.childNodes.ForEach(delegate(HtmlNode node)
                {
                    ((IDisposable)node).Dispose();
                });
                this.parent = null;

                this.ChildNodes.Clear();
                this.childNodes = null;

                this.style = null;
            }
        }

        #endregion

        #region ToString

        /// <summary>
        /// Each node starts on a new line, indented two spaces per depth. Untagged nodes show as
        /// ANONYMOUSBLOCK, '#' is removed from tag names, and a node with no children is written as
        /// self-closing.
        /// </summary>
        public override string ToString()
        {
            string indent = new string(' ', Level * 2);
            string tag = string.IsNullOrEmpty(TagName) ? "ANONYMOUSBLOCK" : TagName;
            tag = tag.Replace("#", string.Empty);
            string textRepresentation = "\r\n" + indent + "<" + tag;

            textRepresentation += PropertiesToString();

            string children = ChildrenToString();
            if (!string.IsNullOrEmpty(children))
            {
                textRepresentation += ">" + children + "\r\n" + indent + "</" + tag + ">";
            }
            else
            {
                textRepresentation += "/>";
            }

            return textRepresentation;
        }

        /// <summary>
        /// Color is written only if not black, BackgroundColor only if set, TextAlign only if not
        /// Left and TextIndent only if not zero. Border style, border width, font and padding are
        /// written whenever their ToString is non-empty. The method is virtual so subclasses can
        /// add their own properties.
        /// </summary>
        protected virtual string PropertiesToString()
        {
            Telerik.Reporting.Drawing.Style style = Style;
            System.Text.StringBuilder builder = new System.Text.StringBuilder();
            if (System.Drawing.Color.Black != style.Color)
            {
                builder.AppendFormat(" Color='{0}'", style.Color);
            }

            if (System.Drawing.Color.Empty != style.BackgroundColor)
            {
                builder.AppendFormat(" BgColor='{0}'", style.BackgroundColor);
            }

            string strPropertyValue = style.BorderStyle.ToString();
            if (!string.IsNullOrEmpty(strPropertyValue))
            {
                builder.AppendFormat(" BorderStyle='{0}'", strPropertyValue);
            }

            strPropertyValue = style.BorderWidth.ToString();
            if (!string.IsNullOrEmpty(strPropertyValue))
            {
                builder.AppendFormat(" BorderWidth='{0}'", strPropertyValue);
            }

            strPropertyValue = style.Font.ToString();
            if (!string.IsNullOrEmpty(strPropertyValue))
            {
                builder.AppendFormat(" Font='{0}'", strPropertyValue);
            }

            strPropertyValue = style.Padding.ToString();
            if (!string.IsNullOrEmpty(strPropertyValue))
            {
                builder.AppendFormat(" Padding='{0}'", strPropertyValue);
            }

            if (HorizontalAlign.Left != style.TextAlign)
            {
                builder.AppendFormat(" TextAlign='{0}'", style.TextAlign);
            }

            // TextIndent is formatted with the invariant culture so the dump does not vary by
            // locale.
            strPropertyValue = style.TextIndent.ToString(System.Globalization.CultureInfo.InvariantCulture);
            if (style.TextIndent != Unit.Zero)
            {
                builder.AppendFormat(" TextIndent='{0}'", strPropertyValue);
            }

            return builder.ToString();
        }

        private string ChildrenToString()
        {
            string children = string.Empty;
            foreach (HtmlNode node in ChildNodes)
            {
                children += node.ToString();
            }

            return children;
        }

        /// <summary>
        /// Walks up to the root on every read, with the root at 0, so the cost grows with depth.
        /// </summary>
        private int Level
        {
            get
            {
                HtmlNode parent = Parent;
                if (null != parent)
                {
                    return 1 + parent.Level;
                }

                return 0;
            }
        }

        #endregion

        /// <summary>
        /// The base node has no text of its own; it appends its descendants' text in document
        /// order, and subclasses override this to add theirs.
        /// </summary>
        public virtual void GetPlainText(StringBuilder builder)
        {
            foreach (HtmlNode node in ChildNodes)
            {
                node.GetPlainText(builder);
            }
        }

        /// <summary>
        /// Called by NodeCollection after an insert; linking Style.Parent chains the child's style
        /// to this node's style.
        /// </summary>
        private void OnElementAdded(HtmlNode element)
        {
            element.parent = this;
            element.Style.Parent = this.Style;
        }

        private void OnElementRemoved(HtmlNode element)
        {
            element.Style.Parent = null;
            element.parent = null;
        }

        /// <summary>
        /// A collection whose InsertItem and RemoveItem overrides notify the owner, keeping the
        /// Parent and Style.Parent links in step with membership.
        /// </summary>
        internal class NodeCollection : Collection<HtmlNode>
        {
            private readonly HtmlNode owner;

            internal NodeCollection(HtmlNode owner)
            {
                this.owner = owner;
            }

            internal void ForEach(Action<HtmlNode> action)
            {
                if (action == null)
                    throw new ArgumentNullException("action");

                foreach (HtmlNode e in this)
                {
                    action.Invoke(e);
                }
            }

            protected override void InsertItem(int index, HtmlNode element)
            {
                // The item is inserted before the hook runs.
                base.InsertItem(index, element);
                owner.OnElementAdded(element);
            }

            protected override void RemoveItem(int index)
            {
                // The element is read before removal, because afterwards index no longer refers to
                // it.
                HtmlNode element = this[index];
                base.RemoveItem(index);
                owner.OnElementRemoved(element);
            }
        }
    }
}
