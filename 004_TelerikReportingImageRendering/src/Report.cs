/*
 * Lays out a report's non-page sections as a vertical stack. Init creates a rendering element for
 * each child except page sections, places each directly below the previous one, and inserts
 * PageBreak elements for sections flagged with Before or After. A top-level report rounds its
 * width up to a whole number of page widths. A nested report, whose source has a parent, keeps its
 * measured width and keeps page breaks that a top-level report would drop. After vertical
 * calculation, Done records whether the report's bottom fits within the composition's current
 * bottom.
 */
using System.Collections.Generic;
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class Report : RenderingItem
    {
        private IList<RenderingElement> reportSections;
        private bool isNestedReport;

        /// <summary>
        /// Starts true and is recomputed by each vertical CalculateElement.
        /// </summary>
        public bool Done { get; set; }

        public override RoundedFloat Width
        {
            get
            {
                return base.Width;
            }
            set
            {
                if (!this.isNestedReport)
                {
                    value = MakePageWidth(Composition, value);
                }

                // The width only grows, so later smaller values, such as a section setting a
                // narrower width, are ignored.
                if (value > base.Width)
                {
                    base.Width = value;
                }
            }
        }

        /// <summary>
        /// For example, with page width 100, width 250 gives 2 + (int)(50/250 + 0.9999) = 3 pages,
        /// which is 300. Width 200 gives 2 + 0 = 200. Width 50 goes to the else branch and becomes
        /// 100.
        /// </summary>
        private static RoundedFloat MakePageWidth(IComposition composition, RoundedFloat width)
        {
            float pageWidth = (float)composition.CurrentWidth;

            if (width > pageWidth)
            {
                int pagesCount = (int)(width / pageWidth) + (int)((((float)width % pageWidth) / width) + 0.9999F);
                width = (RoundedFloat)(pagesCount * pageWidth);
            }
            else
            {
                width = (RoundedFloat)pageWidth;
            }

            return width;
        }

        public Report(ProcessingElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
            this.isNestedReport = source.Parent != null;
            Done = true;
        }

        internal override bool SupportsBorder
        {
            get
            {
                return false;
            }
        }

        internal override bool SupportsBackground
        {
            get
            {
                return this.Parent != null;
            }
        }

        /// <summary>
        /// A top-level report gets no keep-together adjustment. A nested report keeps its vertical
        /// start together with its first child.
        /// </summary>
        protected override Adjustment KeepTogether(Orientation orientation)
        {
            if (this.Parent == null)
            {
                return null;
            }

            if (Orientation.Horizontal == orientation)
            {
                return base.KeepTogether(orientation);
            }

            return KeepTogetherWithFirstChild(orientation);
        }

        protected override void CalculateElement(Orientation orientation, RoundedFloat maxDistance)
        {
            base.CalculateElement(orientation, maxDistance);
            if (Orientation.Vertical == orientation)
            {
                Done = this.AbsoluteBottom <= Composition.CurrentBottom;
            }
        }

        public override void Init()
        {
            // An element with an error gets the base initialisation instead of section layout.
            if (HasError)
            {
                base.Init();
            }
            else
            {
                Left = Source.Measurements.Left;
                Top = Source.Measurements.Top;
                Width = Source.Measurements.Width;
                Height = Source.Measurements.Height;

                Processing.Report report = (Processing.Report)Source;

                float top = 0;

                // Breaks requested by an After flag wait here until the next child is added, so
                // the decision to keep or drop them is made once per child.
                List<PageBreak> extraPageBreaks = new List<PageBreak>();
                foreach (var processingElement in report.ChildElements)
                {
                    if (processingElement is Processing.PageSection)
                    {
                        continue;
                    }

                    ProcessingElement source = processingElement;
                    RenderingElement childElement = this.Composition.CreateElement(source, this);

                    if(childElement is ReportSectionBase)
                    {
                        if (reportSections == null)
                            reportSections = new List<RenderingElement>(2);

                        reportSections.Add(childElement);
                    }

                    AddNext(childElement, extraPageBreaks, ref top);
                }

                // A nested report also keeps an After break on its last section, which is added at
                // the bottom. A top-level report drops it.
                if (isNestedReport)
                {
                    foreach (var extraPageBreak in extraPageBreaks)
                    {
                        AddNext(extraPageBreak, ref top);
                    }
                }

                // The horizontal item order is set to the vertical order built above.
                this.itemsHorzIndex = this.itemsVertIndex;
            }
        }

        /// <summary>
        /// For example, in a top-level report whose first section has Before, the break is queued
        /// but not added because Items is empty, then cleared. No blank page comes first. Two
        /// queued breaks in a row are also dropped when the last item is already a PageBreak.
        /// </summary>
        private void AddNext(RenderingElement element, IList<PageBreak> pageBreaksToAdd, ref float top)
        {
            if ((element.PageBreak & Telerik.Reporting.PageBreak.Before) != 0)
            {
                pageBreaksToAdd.Add(new PageBreak(this, Composition));
            }

            if(isNestedReport || (Items.Count > 0 && !(Items[Items.Count - 1] is PageBreak)))
            {
                foreach (var pageBreakToAdd in pageBreaksToAdd)
                {
                    AddNext(pageBreakToAdd, ref top);
                }
            }

            pageBreaksToAdd.Clear();

            AddNext(element, ref top);

            if ((element.PageBreak & Telerik.Reporting.PageBreak.After) != 0)
            {
                pageBreaksToAdd.Add(new PageBreak(this, Composition));
            }
        }

        /// <summary>
        /// Links the element to the nearest earlier visible item, if there is one. It then places
        /// the element at the running top and advances top by its height.
        /// </summary>
        private void AddNext(RenderingElement element, ref float top)
        {
            for (int count = Items.Count - 1; 0 <= count; count--)
            {
                if (Items[count].Visible)
                {
                    element.ItemsAbove.Add(count);
                    break;
                }
            }

            element.Top = (RoundedFloat)top;
            top += element.Height;

            this.Items.Add(element);
            this.ItemsVertIndex.Add(this.Items.Count - 1);
        }
    }
}
