/*
 * Lays out one report group across pages. It stacks the group's header, content items (details and
 * nested groups) and footer top to bottom, and inserts zero-height PageBreak markers where an item
 * asks for a break and its position allows one. During vertical page calculation it decides
 * whether the group must move to a new page so that its header, repeating sections and first
 * detail stay together. It also works out how far repeating header and footer sections must shift
 * to appear on a continuation page; BeginRender applies those shifts and EndRender removes them.
 * Nested groups read the parent's repeating heights as reserved space.
 */
using System.Collections.Generic;
using System.Diagnostics;

using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class Group : RenderingElement, IGroupItem
    {
        private GroupSection header;
        private GroupSection footer;
        /// <summary>
        /// First detail section found in this group or in any nested group. PropagateFirstDetail
        /// sets it once, and Init checks it.
        /// </summary>
        private ReportSectionBase firstDetailInGroup;

        public GroupSection Header
        {
            get { return header; }
        }

        public GroupSection Footer
        {
            get { return footer; }
        }
        #region IGroupItem Members

        /// <summary>
        /// A group as a whole never repeats, so a parent group's PageBreak scan stops at it.
        /// </summary>
        bool IGroupItem.PrintOnEveryPage
        {
            get { return false; }
        }

        #endregion

        /// <summary>
        /// The group keeps no width of its own. Reading or writing it goes to the report's width,
        /// so a group always spans the report.
        /// </summary>
        public override RoundedFloat Width
        {
            get
            {
                return Report.Width;
            }
            set
            {
                Report.Width = value;
            }
        }

        /// <summary>
        /// Combines the break requests at the group's edges. Before is taken from the leading items
        /// up to and including the first one that does not repeat on every page; After is taken the
        /// same way from the trailing items. A repeating header without breaks followed by a detail
        /// with Before yields Before, while a non-repeating header stops the scan before the detail
        /// is examined.
        /// </summary>
        public override Telerik.Reporting.PageBreak PageBreak
        {
            get
            {
                Telerik.Reporting.PageBreak pageBreak = Telerik.Reporting.PageBreak.None;
                for (int i = 0; i < Items.Count; i++)
                {
                    IGroupItem groupItem = Items[i] as IGroupItem;
                    Debug.Assert(groupItem != null);
                    if ((groupItem.PageBreak & Telerik.Reporting.PageBreak.Before) != 0)
                        pageBreak |= Telerik.Reporting.PageBreak.Before;
                    if (!groupItem.PrintOnEveryPage)
                        break;
                }
                for (int i = Items.Count - 1; i >= 0; i--)
                {
                    IGroupItem groupItem = Items[i] as IGroupItem;
                    Debug.Assert(groupItem != null);
                    if ((groupItem.PageBreak & Telerik.Reporting.PageBreak.After) != 0)
                        pageBreak |= Telerik.Reporting.PageBreak.After;
                    if (!groupItem.PrintOnEveryPage)
                        break;
                }
                return pageBreak;
            }
        }

        /// <summary>
        /// Vertical shifts that move a repeating header to the current page top and a repeating
        /// footer to the current position. CalculateElement computes them, BeginRender applies them
        /// and EndRender undoes them.
        /// </summary>
        private RoundedFloat fixedHeaderVertOffset = 0F;
        private RoundedFloat fixedFooterVertOffset = 0F;

        public Group(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
		{            
		}
        public override void Init()
        {
            Left = Source.Measurements.Left;
            Top = Source.Measurements.Top;
            Width = Source.Measurements.Width;
            Height = Source.Measurements.Height;
            CreateChildItems();
            // Each group is expected to hold at least one detail, registered either directly or by
            // a nested group walking up through PropagateFirstDetail.
            Debug.Assert(firstDetailInGroup != null);
        }
        /// <summary>
        /// Space at the top of each page already taken by the parent group's repeating header; zero
        /// when the parent is not a group.
        /// </summary>
        protected override float ReservedTop
        {
            get
            {
                Group gp = Parent as Group;
                if (gp != null)
                    return gp.RepeatingHeaderHeight;
                return 0F;
            }
        }
        protected override float ReservedBottom
        {
            get
            {
                Group gp = Parent as Group;
                if (gp != null)
                    return gp.RepeatingFooterHeight;
                return 0F;
            }
        }
        /// <summary>
        /// Returns the header height, or zero when the header is missing, hidden or not repeating,
        /// or when it and a repeating footer together do not fit strictly inside the page. On a
        /// page 10 high, a header of 3 and a footer of 4 need 7, so 3 is returned. A header of 6
        /// and a footer of 5 need 11, so both repeating heights drop to zero.
        /// </summary>
        internal RoundedFloat RepeatingHeaderHeight
        {
            get
            {
                if (header != null && header.Visible && header.PrintOnEveryPage)
                {
                    RoundedFloat HeightToFit = header.Height;
                    if (footer != null && footer.Visible && footer.PrintOnEveryPage)
                    {
                        HeightToFit += footer.Height;
                    }
                    if (CurrentPageBottom - CurrentPageTop > HeightToFit)
                        return header.Height;
                }
                return RoundedFloat.Zero;
            }
        }
        /// <summary>
        /// Mirrors RepeatingHeaderHeight for the footer with the same combined fit test, so when
        /// both sections repeat they are reserved or dropped together.
        /// </summary>
        internal RoundedFloat RepeatingFooterHeight
        {
            get
            {
                if (footer != null && footer.Visible && footer.PrintOnEveryPage)
                {
                    RoundedFloat HeightToFit = footer.Height;
                    if (header != null && header.Visible && header.PrintOnEveryPage)
                    {
                        HeightToFit += header.Height;
                    }
                    if (CurrentPageBottom - CurrentPageTop > HeightToFit)
                        return footer.Height;
                }
                return RoundedFloat.Zero;
            }
        }
        /// <summary>
        /// True when the header repeats and the group began above the current page and runs into
        /// it, making this page a continuation of the group.
        /// </summary>
        private bool HasHeaderOnCurrentPage
        {
            get
            {
                return RepeatingHeaderHeight > RoundedFloat.Zero &&
                    AbsoluteTop < CurrentPageTop &&
                    CurrentPageTop < AbsoluteBottom;
            }
        }
        /// <summary>
        /// True when the footer repeats and the group overlaps the current page at all.
        /// </summary>
        private bool HasFooterOnCurrentPage
        {
            get
            {
                return RepeatingFooterHeight > RoundedFloat.Zero && 
                    AbsoluteTop < CurrentPageBottom &&
                    CurrentPageTop < AbsoluteBottom;
            }
        }
		/// <summary>
		/// Moves the whole group to the next page when the block that must stay together, as
		/// computed by CalculateMinDistance, would cross the page bottom. It moves only if that
		/// block fits on an empty page or a keep-together mode is set; otherwise the group stays
		/// and breaks. For example, page bottom 100, group top 90 and a block of 15 reach 105, so
		/// the group moves. The horizontal orientation never gets an adjustment here.
		/// </summary>
		protected override Adjustment KeepTogether(Orientation orientation)
		{
			if (Orientation.Vertical == orientation)
			{
				RoundedFloat top = CurrentPageTop;
				RoundedFloat bottom = CurrentPageBottom;
                RoundedFloat localHeight = bottom - top;
                bool keepWithFirstDetail = (GroupKeepTogether == GroupKeepTogether.FirstDetail);
				RoundedFloat minDistance = CalculateMinDistance(Orientation.Vertical, ref keepWithFirstDetail);
				if (bottom < AbsoluteTop + minDistance)
				{
					if (localHeight >= minDistance || GroupKeepTogether != GroupKeepTogether.None)
						return this.MoveToTopOfNextPage();
				}
			}
			return null;
		}
        
        private GroupKeepTogether GroupKeepTogether
        {
            get
            {
                return ((Processing.Group)Source).GroupKeepTogether;
            }
        }

        /// <summary>
        /// Height that must fit below the group top for the group to stay on this page; with All
        /// this is the whole group height. Otherwise it adds the header (when it repeats, keeps
        /// together or must stay with the first detail), then any repeating footer, then the first
        /// item after the header, skipping one page break. A nested group adds its own minimum
        /// recursively, and a detail adds its full height if it keeps together, or 1 if it may
        /// break. Example: a plain header of 2 with FirstDetail, a repeating footer of 1 and a
        /// breakable detail give 2+1+1 = 4.
        /// </summary>
        private RoundedFloat CalculateMinDistance(Orientation orientation, ref bool keepWithFirstDetail)
        {
            RoundedFloat minDistance = 0F;
            if ( Orientation.Vertical == orientation)
            {
                if (GroupKeepTogether == GroupKeepTogether.All)
                {
                    minDistance = this.Height;
                }
                else
                {
                    // keep the group header, first detail, group footer together
                    keepWithFirstDetail = keepWithFirstDetail || GroupKeepTogether == GroupKeepTogether.FirstDetail;
                    int itemIndex = 0;
                    if (header != null)
                    {
                        itemIndex++;
                        // keep together with the first detail even if the group header 
                        // doesn't fit in the remaining part of the page
                        if (header.PrintOnEveryPage || header.ShouldKeepTogether || keepWithFirstDetail)
                        {
                            minDistance += header.Height;
                        }
                        if (header.PrintOnEveryPage)
                            keepWithFirstDetail = true;
                    }
                    else
                    {
                        keepWithFirstDetail = true;
                    }
                    if (footer != null && footer.PrintOnEveryPage)
                    {
                        minDistance += footer.Height;
                    }
                    if (Items.Count > itemIndex)
                    {
                        if (Items[itemIndex] is PageBreak)
                        {
                            itemIndex++;
                        }
                        Group gp = Items[itemIndex] as Group;
                        if (gp != null)
                        {
                            // The ref flag carries the keep-with-first-detail decision down into
                            // the nested group's own calculation.
                            minDistance += gp.CalculateMinDistance(orientation, ref keepWithFirstDetail);
                        }
                        else if (keepWithFirstDetail)
                        {
                            // check the first detail size
                            DetailSection detail = (DetailSection)Items[itemIndex];
                            if (detail.ShouldKeepTogether)
                            {
                                minDistance += detail.Height;
                            }
                            else
                            {
                                // if the detail is 'breakable' keep just the detailStart by adding 1
                                // the group decision to move to another page creates a new page/panel 
                                // and the last one could break on the all elements inside
                                minDistance += 1;
                            }
                        }
                    }
                }
            }
            return minDistance;
        }

		/// <summary>
		/// Vertical pass: recomputes the repeating-section shifts for this page. The header shift
		/// is the distance from its laid-out top to the page top. The footer shift puts the footer
		/// at the composition's current vertical position, which then advances by the footer height
		/// so that later content starts below it. Horizontal pass: widens the header and footer to
		/// the group width and never narrows them.
		/// </summary>
		protected override void CalculateElement(Orientation orientation, RoundedFloat maxDistance)
		{
            base.CalculateElement(orientation, maxDistance);
            if (orientation == Orientation.Vertical)
            {
                // Reset on every vertical pass so that a shift from an earlier page is not applied
                // again.
                fixedHeaderVertOffset = 0F;
                fixedFooterVertOffset = 0F;
                if (HasHeaderOnCurrentPage)
                {
                    fixedHeaderVertOffset = CurrentPageTop - header.AbsoluteTop;
                }
                if (HasFooterOnCurrentPage && AbsoluteTop < CurrentPageBottom && CurrentPageBottom < AbsoluteBottom)
                {
                    fixedFooterVertOffset = Composition.CurrentTop + Composition.CurrentVertPosition - footer.AbsoluteTop;
                    Composition.CurrentVertPosition += footer.Height;
                }
            }
            else
            {// Stretch
                if (Header != null && Width > Header.Width)
                {
                    Header.Expand(Width - Header.Width, 0F);
                }
                if (Footer != null && Width > Footer.Width)
                {
                    Footer.Expand(Width - Footer.Width, 0F);
                }
            }
		}

        #region Rendering
        protected override void BeginRender()
        {
            base.BeginRender();
            // The shifts hold only while this page renders.
            if (fixedHeaderVertOffset != 0)
            {
                header.Offset(0F, fixedHeaderVertOffset);
            }
            if (fixedFooterVertOffset != 0)
            {
                footer.Offset(0F, fixedFooterVertOffset);
            }
        }
        /// <summary>
        /// Undoes the BeginRender shifts so both sections are back at their laid-out positions when
        /// later pages are calculated.
        /// </summary>
        protected override void EndRender()
        {
            if (fixedHeaderVertOffset != 0)
            {
                header.Offset(0F, -fixedHeaderVertOffset);
            }
            if (fixedFooterVertOffset != 0)
            {
                footer.Offset(0F, -fixedFooterVertOffset);
            }
            base.EndRender();
        }
        #endregion

        #region Create Children
        /// <summary>
        /// Builds the child list in source order. The first and last content children (anything
        /// other than a group section) are found first, because they may break toward the group's
        /// edges only when a non-repeating header or footer stands between them and the edge. A
        /// non-repeating header may break after itself, a non-repeating footer before itself, and
        /// other content on either side; repeating sections get no allowed break.
        /// </summary>
        private void CreateChildItems()
        {
            float top = 0;
            Processing.Group group = (Processing.Group)Source;
            IList<ProcessingElement> elements = Source.ChildElements;
            ProcessingElement first = null;
            ProcessingElement last = null;
            for (int i = 0; i < elements.Count; i++)
            {
                ProcessingElement element = elements[i];
                if (!(element is Processing.GroupSection))
                {
                    first = element;
                    break;
                }
            }
            for (int i = elements.Count - 1; i >= 0; i--)
            {
                ProcessingElement element = elements[i];
                if (!(element is Processing.GroupSection))
                {
                    last = element;
                    break;
                }
            }
            Processing.GroupSection groupHeader = group.GroupHeader;
            Processing.GroupSection groupFooter = group.GroupFooter;
            for (int i = 0; i < elements.Count; i++)
            {
                ProcessingElement element = elements[i];
                Telerik.Reporting.PageBreak pageBreak = Telerik.Reporting.PageBreak.None;
                if (element == groupHeader)
                {
                    if (!groupHeader.PrintOnEveryPage)
                    {
                        pageBreak = Telerik.Reporting.PageBreak.After;
                    }
                }
                else if (element == groupFooter)
                {
                    if (!groupFooter.PrintOnEveryPage)
                    {
                        pageBreak = Telerik.Reporting.PageBreak.Before;
                    }
                }
                else
                {
                    // Before is allowed unless this is the first content child with no
                    // non-repeating header ahead of it; After follows the same rule toward the
                    // footer.
                    if (element != first || (groupHeader != null && !groupHeader.PrintOnEveryPage))
                        pageBreak |= Telerik.Reporting.PageBreak.Before;
                    if (element != last || (groupFooter != null && !groupFooter.PrintOnEveryPage))
                        pageBreak |= Telerik.Reporting.PageBreak.After;
                }
                RenderingElement item = AddNext(
                    Composition.CreateElement(element, this), pageBreak, ref top);
                if (element == groupHeader)
                {
                    header = (GroupSection)item;
                }
                else if (element == groupFooter)
                {
                    footer = (GroupSection)item;
                }
                else if (element is Telerik.Reporting.Processing.DetailSection)
                {
                    PropagateFirstDetail((ReportSectionBase)item);
                }
            }
            // Because edge breaks are allowed only next to a non-repeating header or footer, no
            // marker lands at either end of the list.
            Debug.Assert(!(Items[0] is PageBreak));
            Debug.Assert(!(Items[Items.Count - 1] is PageBreak));
            // Horizontal traversal reuses the item order that AddNext built for the vertical one.
            itemsHorzIndex = itemsVertIndex;
        }

        /// <summary>
        /// Walks from this group up through every ancestor and gives this detail to each group that
        /// has none yet, so the earliest detail in source order wins at every level.
        /// </summary>
        private void PropagateFirstDetail(ReportSectionBase detail)
        {
            for (RenderingElement element = this; element != null; element = element.Parent )
            {
                if (element is Group && ( (Group)element).firstDetailInGroup == null )
                {
                    ((Group)element).firstDetailInGroup = detail;
                }
            }
        }

        /// <summary>
        /// Appends the element below the items already added, at the running offset top, and
        /// advances top by the element's height. A break is inserted on a side only when the caller
        /// allows that side and the element itself requests it. ItemsAbove receives the index of
        /// the nearest visible item already added, if there is one.
        /// </summary>
        private RenderingElement AddNext(RenderingElement element, Telerik.Reporting.PageBreak allowed, ref float top)
        {
            if ((allowed & Telerik.Reporting.PageBreak.Before) != 0)
            {
                if ((element.PageBreak & Telerik.Reporting.PageBreak.Before) != 0)
                {
                    AddPageBreak(ref top);
                }
            }
            for (int i = Items.Count - 1; i >= 0; i--)
            {
                if (Items[i].Visible)
                {
                    element.ItemsAbove.Add(i);
                    break;
                }
            }
            element.Top = top;
            top += element.Height;
            Items.Add(element);
            ItemsVertIndex.Add(Items.Count - 1);
            if ((allowed & Telerik.Reporting.PageBreak.After) != 0)
            {
                if ((element.PageBreak & Telerik.Reporting.PageBreak.After) != 0)
                {
                    AddPageBreak(ref top);
                }
            }
            return element;
        }

        /// <summary>
        /// Skips the marker when the last item is already a break, so an After on one item and a
        /// Before on the next yield one break. The marker is added with no allowed breaks, so
        /// AddNext does not recurse.
        /// </summary>
        private void AddPageBreak(ref float top)
        {
            if (Items.Count > 0 && Items[Items.Count - 1] is PageBreak)
                return;
            AddNext(new PageBreak(this, Composition), Telerik.Reporting.PageBreak.None, ref top);
        }
        #endregion
	}
}
