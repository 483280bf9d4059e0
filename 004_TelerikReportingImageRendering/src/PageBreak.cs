/*
 * Zero-size marker that Group inserts between its items where a page break is needed. During
 * vertical calculation it moves to the next page unless it already sits at the top of the current
 * one, which is what starts the new page. As a group item it never repeats and requests no break
 * of its own.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class PageBreak : RenderingElement, IGroupItem
    {
        /// <summary>
        /// Tolerance: a marker within this distance of the page top counts as already at the top,
        /// so no empty page is produced.
        /// </summary>
        const float PageBreakHeight = 0.01F;

        #region OVERRIDES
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
        #endregion

        public PageBreak(RenderingElement parent, IComposition composition)
			: base(null, parent, composition)
        {
            this.Height = 0;
            this.Width = 0;
        }

        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (orientation == Orientation.Vertical)
            {
                RoundedFloat top = CurrentPageTop;
                // With the page top at 200, a marker at 200.005 stays where it is, while one at
                // 230 moves to the next page.
                if (AbsoluteTop - top > PageBreakHeight)
                {
                    return MoveToTopOfNextPage();
                }
            }
            return null;
        }

        #region IGroupItem Members

        bool IGroupItem.PrintOnEveryPage
        {
            get { return false; }
        }

        Telerik.Reporting.PageBreak IGroupItem.PageBreak
        {
            get { return Telerik.Reporting.PageBreak.None; }
        }
 
        #endregion
    }
}
