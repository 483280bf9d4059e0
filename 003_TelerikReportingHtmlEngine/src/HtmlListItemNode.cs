/*
 * An LI node that finds its enclosing list and asks that list, once, for the marker to show,
 * caching both results.
 */
using System;
using System.Collections.Generic;

namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlListItemNode : HtmlNode
    {

        public HtmlListItemNode()
            : base(Display.ListItem, "LI")
        {
        }

        private HtmlListNode parentList;

        /// <summary>
        /// Finds the nearest ancestor list, which need not be the direct parent, and caches it
        /// after the first lookup. It throws when there is none, so the item must sit inside a list
        /// before this is read.
        /// </summary>
        public HtmlListNode ParentList
        {
            get
            {
                if (parentList == null)
                {
                    for (HtmlNode p = Parent; p != null; p = p.Parent)
                    {
                        if (p is HtmlListNode)
                        {
                            parentList = (HtmlListNode)p;
                            break;
                        }
                    }

                    if (parentList == null)
                    {
                        throw new Exception("List item must be in a list.");
                    }
                }

                return parentList;
            }
        }


        private string itemSymbol = null;

        /// <summary>
        /// The symbol is cached because GetListItemSymbol can advance the list's state. An ordered
        /// list hands out the next number on each call, so items are numbered in the order their
        /// ItemSymbol is first read, not in tree order.
        /// </summary>
        public string ItemSymbol
        {
            get
            {
                if (itemSymbol == null)
                {
                    System.Diagnostics.Debug.Assert(Parent != null);                    

                    itemSymbol = ParentList.GetListItemSymbol();
                }

                return itemSymbol;
            }
        }        
    }
}
