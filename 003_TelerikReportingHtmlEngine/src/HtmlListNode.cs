/*
 * Abstract base for block-level list nodes; it gives each list its nesting depth, and subclasses
 * supply the marker for each item.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal abstract class HtmlListNode : HtmlNode
    {
        public abstract string GetListItemSymbol();


        /// <summary>
        /// Returns the nearest ancestor list, or null; the node itself is not considered.
        /// </summary>
        public static HtmlListNode GetParentListNode(HtmlNode node)
        {
            for (HtmlNode parent = node.Parent; parent != null; parent = parent.Parent)
            {
                if (parent is HtmlListNode)
                {
                    return (HtmlListNode)parent;
                }
            }

            return null;
        }

        protected HtmlListNode(string tagName)
            : base(Display.Block, tagName)
        {
        }

        /// <summary>
        /// -1 marks the depth as not yet computed.
        /// </summary>
        private int listLevel = -1;

        /// <summary>
        /// A top-level list is 0 and each enclosing list adds one, so a list inside an item of a
        /// top-level list is 1. The value is cached, so it reflects the tree at first read.
        /// </summary>
        public int ListLevel
        {
            get
            {
                if (listLevel < 0)
                {
                    HtmlListNode parent = GetParentListNode(this);

                    if (parent == null)
                    {
                        listLevel = 0;
                    }
                    else
                    {
                        listLevel = 1 + parent.ListLevel;
                    }
                }

                return listLevel;
            }
        }
    }
}
