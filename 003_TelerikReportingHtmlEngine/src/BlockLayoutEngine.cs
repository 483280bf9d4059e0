/*
 * Lays out a block-level HTML node. Layout places the block below the last element already in its
 * parent engine, then walks the child nodes in order: block and list-item children are laid out
 * recursively and stacked, and inline children get their own engine with this block as container.
 * The ILineManager members build horizontal lines of inline elements: NewLine opens a line,
 * AddItem appends to it, and CompleteLine positions it and adds it to this block unless it passes
 * childMaxBottom. Once PartialLayout is set, the remaining children are skipped. Complete then
 * closes any open line and derives the block's height and baseline from its first and last
 * children.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Diagnostics;

namespace Telerik.Reporting.HtmlEngine
{
    /// <summary>
    /// Calculates the actual size and position of an element with Display property set to Block.
    /// </summary>
    class BlockLayoutEngine : NodeLayoutEngine, ILineManager
    {
        /// <summary>
        /// Fraction of the font's line spacing used as the left and right padding of each line; a
        /// line spacing of 12 gives a padding of about 2.
        /// </summary>
        private const float linePaddingMultiplier = 0.16666667f;

        /// <summary>
        /// Line being filled by AddItem; null when no line is open, which is exactly what
        /// ExistsCurrentLine tests.
        /// </summary>
        private LayoutElement currentLine;
        /// <summary>
        /// Vertical limit for children, measured from this block's content top; set in Layout from
        /// the caller's maxBottom and passed on unchanged to block children.
        /// </summary>
        private float childMaxBottom;
        /// <summary>
        /// -1 marks the padding as not yet computed; InitializeLinePadding sets it once, and
        /// NewLine asserts that it has been set.
        /// </summary>
        private float linePadding = -1;


        ///<summary>Initializes a new instance of <see cref="BlockLayoutEngine"/> enabling layout processing for the specified node.</summary>
        public BlockLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
        }

        ///<summary>Gets the width available for child elements on the current line. Valid only if <see cref="ILineManager.ExistsCurrentLine"/> property is true.</summary>
        float ILineManager.RemainingClientWidth
        {
            get
            {
                Debug.Assert(((ILineManager)this).ExistsCurrentLine);

                // Client width minus what the line already uses, including its indent; client
                // width 200, line width 150 and indent 10 leave 40.
                return this.LayoutElement.Measurements.ClientWidth - (currentLine.Measurements.Width + currentLine.Measurements.TextIndent);
            }
        }

        ///<summary>Gets whether an unfinished line currently exists.</summary>
        bool ILineManager.ExistsCurrentLine
        {
            get
            {
                return this.currentLine != null;
            }
        }

        ///<summary>Creates a new line. The previous line, if one exists, must be finished first.</summary>
        void ILineManager.NewLine()
        {
            Debug.Assert(!((ILineManager)this).ExistsCurrentLine);
            Debug.Assert(this.linePadding != -1);

            float topMargin = 0f;
            float topBorder = 0;

            // A new line starts at the bottom plus bottom margin of the last element already added
            // to this block, or at 0 when the block has none.
            IList<LayoutElement> siblings = this.LayoutElement.ChildElements;
            if (siblings.Count > 0)
            {
                topBorder = siblings[siblings.Count - 1].Measurements.Bottom;
                topMargin = siblings[siblings.Count - 1].Measurements.MarginBottom;
            }

            // The line has no source node; its width starts as the two paddings and grows with
            // each item.
            currentLine = new LayoutElement(null);
            currentLine.Display = Display.Line;

            currentLine.Measurements.PaddingLeft = linePadding;
            currentLine.Measurements.PaddingRight = linePadding;
            currentLine.Measurements.Width = 2f * linePadding;
            currentLine.Measurements.Top = topBorder + topMargin;

            // Only a line opened while the block still has no children gets the block's text
            // indent.
            if (this.LayoutElement.ChildElements.Count == 0)
            {
                currentLine.Measurements.TextIndent = this.LayoutElement.Measurements.TextIndent;
            }
        }

        ///<summary>Adds an element to the right end of the current line. The element is laid out later.</summary>
        void ILineManager.AddItem(LayoutElement childElement)
        {
            Debug.Assert((childElement.Display == Display.Inline));
            Debug.Assert(((ILineManager)this).ExistsCurrentLine);

            currentLine.ChildElements.Add(childElement);
            // Width accumulates, while height and baseline take the maximum over all items, so the
            // line fits its tallest item and the lowest baseline.
            currentLine.Measurements.Width += childElement.Measurements.Width;

            currentLine.Measurements.Height = Math.Max(currentLine.Measurements.Height, childElement.Measurements.Height);
            currentLine.Baseline = Math.Max(currentLine.Baseline, childElement.Baseline);
        }

        ///<summary>Finalizes the layout of the current line.</summary>
        void ILineManager.CompleteLine()
        {
            Debug.Assert(((ILineManager)this).ExistsCurrentLine);

            // A line with no items is neither positioned nor added, but currentLine is still
            // cleared below.
            if (currentLine.ChildElements.Count > 0)
            {
                // The indent is counted in the width here because the items are placed starting at
                // it.
                currentLine.Measurements.Width += currentLine.Measurements.TextIndent;
          
                float x = currentLine.Measurements.TextIndent;
                foreach (LayoutElement childElement in currentLine.ChildElements)
                {
                    childElement.Measurements.Left = x;
                    // Aligns baselines: an item with baseline 8 on a line with baseline 12 gets
                    // Top 4.
                    childElement.Measurements.Top = currentLine.Baseline - childElement.Baseline;
                    x += childElement.Measurements.Width;
                }

                float refinedLeft = 0f;

                // Alignment shifts the whole line within the client width; Left and any other
                // value keep 0, and Math.Max stops a line wider than the client area from moving
                // left. With client width 200 and line width 120, Right gives 80 and Center gives
                // 40.
                switch (this.LayoutElement.Style.TextAlign)
                {
                    case Drawing.HorizontalAlign.Left:
                        refinedLeft += 0f;
                        break;
                    case Drawing.HorizontalAlign.Right:
                        refinedLeft += Math.Max(0, this.LayoutElement.Measurements.ClientWidth - currentLine.Measurements.Width);
                        break;
                    case Drawing.HorizontalAlign.Center:
                        refinedLeft += Math.Max(0, (this.LayoutElement.Measurements.ClientWidth - currentLine.Measurements.Width) / 2);
                        break;
                }

                currentLine.Measurements.Left = refinedLeft;

                // A line ending below childMaxBottom is dropped and marks the layout partial only
                // when ContainsLine also returns true; otherwise it is added even though it
                // overflows.
                if (currentLine.Measurements.Bottom > childMaxBottom && ContainsLine())
                {
                    PartialLayout = true;
                }
                else
                {
                    this.LayoutElement.ChildElements.Add(currentLine);
                }
            }

            currentLine = null;
        }

        ///<summary>Gets <see cref="BlockLayoutEngine"/> owning this Line Manager.</summary>
        BlockLayoutEngine ILineManager.GetContainingBlock()
        {
            return this;
        }

        /// <summary>
        /// Perform layout calculation.
        /// Sets the Top, Width and Height properties of the current 
        /// </summary>
        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            // Both must run before any child or line is created, because NewLine asserts that the
            // line padding is set.
            InitializeLayoutElement(g, zoom);
			InitializeLinePadding(g, zoom);

            float topMargin = 0f;
            float topBorder = 0;

            bool isFirstElement = false;

            // The block is placed after the last element of the parent's block, in the same way
            // NewLine places lines.
            if (ParentEngine != null)
            {
                IList<LayoutElement> siblings = this.ParentEngine.LayoutElement.ChildElements;
                if (siblings.Count > 0)
                {
                    topBorder = siblings[siblings.Count - 1].Measurements.Bottom;
                    topMargin = siblings[siblings.Count - 1].Measurements.MarginBottom;
                }
                else
                {
                    // The first child of a block whose engine has no parent gets no top margin.
                    if (ParentEngine.ParentEngine == null)
                    {
                        isFirstElement = true;
                    }
                }
            }

            if (isFirstElement)
            {
                topMargin = 0;
            }
            else
            {
                // Otherwise adjacent margins collapse to the larger one: a previous bottom margin
                // of 10 and an own top margin of 6 give a gap of 10.
                topMargin = Math.Max(topMargin, this.LayoutElement.Measurements.MarginTop);
            }
            this.LayoutElement.Measurements.Top = topBorder + topMargin;

            this.LayoutElement.Measurements.Width = width;
            // Converts maxBottom to this block's content coordinates: maxBottom 500, Top 100 and
            // PadTop 5 leave 395 for children.
            childMaxBottom = maxBottom - this.LayoutElement.Measurements.Top - this.LayoutElement.Measurements.PadTop;

            foreach (HtmlNode childNode in this.Source.ChildNodes)
            {
                // Stops at the first child that did not fit, so later children are not laid out at
                // all.
                if (PartialLayout)
                {
                    break;
                }

                switch (childNode.Display)
                {
                    case Display.Block:
                    case Display.ListItem:
                        LayoutChildNode(g, zoom, childNode);
                        break;

                    case Display.Inline:
                        NodeLayoutEngine childEngine = NodeLayoutEngine.Create(childNode, this);
                        // Inline nodes are laid out with zero width and zero height limit, and their
                        // element is not added to this block here.
                        childEngine.Layout(g, zoom, 0, 0);
                        break;

                    default:
                        Debug.Fail("Node with unsupported Display: " + childNode.Display.ToString());
                        break;
                }
            }

            // Runs even after a partial layout, so an open line is closed and the block is still
            // sized.
            Complete();
        }

        private void InitializeLinePadding(Graphics g, float zoom)
        {
            // Computed only once per engine; the font is zoomed so the padding scales with zoom,
            // and it is disposed once its metrics have been read.
            if (linePadding == -1)
            {
                using (Font font = GraphicalUtility.CreateZoomedFont(LayoutElement.Style.Font, zoom))
                {
                    FontInfo info = FontInfo.Create(font, g.PageUnit, g.DpiX);
                    linePadding = info.DrawLineSpacing * linePaddingMultiplier;
                }
            }
        }

        ///<summary>Updates the current <see cref="Telerik.Reporting.HtmlEngine.BlockLayoutEngine"/> by creating a <see cref="NodeLayoutEngine"/> for the <paramref name="childNode"/>.</summary>
        public void LayoutChildNode(Graphics g, float zoom, HtmlNode childNode)
        {
            // Lays out a block child at the full client width under the shared childMaxBottom and
            // copies its partial flag. The child's element is kept only if its height is positive,
            // so empty blocks do not move later siblings. Calling this after a partial layout
            // violates the assert.
            Debug.Assert(!PartialLayout);

            NodeLayoutEngine childEngine = NodeLayoutEngine.Create(childNode, this);
            childEngine.Layout(g, zoom, this.LayoutElement.Measurements.ClientWidth, childMaxBottom);
            PartialLayout = childEngine.PartialLayout;

            if (childEngine.LayoutElement.Measurements.Height > 0f)
            {
                this.LayoutElement.ChildElements.Add(childEngine.LayoutElement);
            }
        }

        private void Complete()
        {
            // Completing the open line first makes it the last child, so it counts in the height
            // computed below.
            ILineManager lineManager = this;
            if (lineManager.ExistsCurrentLine)
            {
                lineManager.CompleteLine();
            }

            IList<LayoutElement> childElements = this.LayoutElement.ChildElements;
            if (childElements.Count > 0)
            {
                LayoutElement firstElement = childElements[0];
                LayoutElement lastElement = childElements[childElements.Count - 1];

                // The last child's bottom margin counts toward the height, except in the engine
                // that has no parent.
                float bottomMargin = lastElement.Measurements.MarginBottom;
                if (ParentEngine == null)
                {
                    bottomMargin = 0;
                }

                // PadTop 4, a last child with bottom 90 and margin 6, and PadBottom 4 give a
                // height of 104.
                this.LayoutElement.Measurements.Height = this.LayoutElement.Measurements.PadTop + (lastElement.Measurements.Bottom + bottomMargin) + this.LayoutElement.Measurements.PadBottom;
                // The block's baseline is the first child's baseline, shifted by that child's top
                // and the block's top padding.
                this.LayoutElement.Baseline = this.LayoutElement.Measurements.PadTop + firstElement.Measurements.Top + firstElement.Baseline;
            }
        }
    }
}
