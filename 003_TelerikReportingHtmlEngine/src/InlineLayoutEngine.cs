/*
 * Lays out an inline HTML node as a box placed in its container's current line. The engine is
 * itself an ILineManager: child engines report their boxes to it through AddItem, and it forwards
 * line queries up to its container. When a line fills up mid-element, CompleteLine closes the
 * current box without its right border and padding, hands it to the outer line, and opens a
 * continuation box without left border and padding. Block or list item children interrupt the
 * inline flow: the current line is flushed and the containing block lays them out directly.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class InlineLayoutEngine : NodeLayoutEngine, ILineManager, IDisposable
    {
        private readonly ILineManager lineManager;

        /// <summary>
        /// Set only while Layout runs, so that CompleteLine, called back by children, can start a
        /// continuation box with the same graphics and zoom.
        /// </summary>
        private Graphics Graphics
        {
            get;
            set;
        }

        private float Zoom
        {
            get;
            set;
        }

        public InlineLayoutEngine(HtmlNode source, NodeLayoutEngine containerEngine)
            : base(source, containerEngine)
        {
            // The container must implement ILineManager; the cast throws otherwise.
            this.lineManager = (ILineManager)containerEngine;
        }

        protected ILineManager LineManager
        {
            get { return this.lineManager; }
        }

        #region ILineManager Members

        bool ILineManager.ExistsCurrentLine
        {
            get { return this.LineManager.ExistsCurrentLine; }
        }

        float ILineManager.RemainingClientWidth
        {
            // Width left for children is the container's remaining width minus what this box
            // already holds, never below zero; e.g. 100 remaining and 30 used leaves 70, while 120
            // used leaves 0.
            get { return Math.Max(0, this.LineManager.RemainingClientWidth - this.LayoutElement.Measurements.Width); }
        }

        void ILineManager.NewLine()
        {
            this.LineManager.NewLine();
        }

        void ILineManager.CompleteLine()
        {
            if (this.LayoutElement.ChildElements.Count > 0) //empty contents?ignore
            {
                // The finished piece drops its right edge and is marked as not ending the element.
                // This happens before CompleteLayoutElement, so its width is computed without
                // them.
                this.LayoutElement.Style.BorderStyle.Right = BorderType.None;
                this.LayoutElement.Style.Padding.Right = Unit.Zero;
                this.LayoutElement.Measurements.BorderRight = 0;
                this.LayoutElement.Measurements.PaddingRight = 0;
                this.LayoutElement.IsEndElement = false; //the rest of the element is in the next line

                CompleteLayoutElement();

                this.LineManager.AddItem(this.LayoutElement);

                this.LayoutElement = null;
                this.InitializeLayoutElement(this.Graphics, this.Zoom);

                // The continuation box drops its left edge and starts with only its remaining
                // padding width, which AddItem then grows.
                this.LayoutElement.Style.BorderStyle.Left = BorderType.None;
                this.LayoutElement.Style.Padding.Left = Unit.Zero;
                this.LayoutElement.Measurements.BorderLeft = 0;
                this.LayoutElement.Measurements.PaddingLeft = 0;
                this.LayoutElement.IsStartElement = false; //the rest of the element is in the next line
                this.LayoutElement.Measurements.Width = this.LayoutElement.Measurements.PadLeft + this.LayoutElement.Measurements.PadRight;
            }

            // The outer line is completed even when this box is empty.
            this.LineManager.CompleteLine();
            this.PartialLayout = this.ParentEngine.PartialLayout;     //inline element cannot be partially layouted, so transfer information
        }

        /// <summary>
        /// Places children left to right from zero and aligns their baselines: a child's top is
        /// ClientBaseline minus its own baseline, e.g. ClientBaseline 12 and child baseline 9 give
        /// top 3. Width and height wrap the children plus padding.
        /// </summary>
        private void CompleteLayoutElement()
        {
            Debug.Assert(this.LayoutElement.ChildElements.Count > 0);

            float width = 0;
            float maxBottom = 0;

            foreach (LayoutElement childElement in this.LayoutElement.ChildElements)
            {
                childElement.Measurements.Left = width;
                childElement.Measurements.Top = this.LayoutElement.ClientBaseline - childElement.Baseline;
                width += childElement.Measurements.Width;
                maxBottom = Math.Max(maxBottom, childElement.Measurements.Bottom);
            }

            this.LayoutElement.Measurements.Width = this.LayoutElement.Measurements.PadLeft + width + this.LayoutElement.Measurements.PadRight;
            this.LayoutElement.Measurements.Height = this.LayoutElement.Measurements.PadTop + maxBottom + this.LayoutElement.Measurements.PadBottom;
        }

        BlockLayoutEngine ILineManager.GetContainingBlock()
        {
            return this.LineManager.GetContainingBlock();
        }

        /// <summary>
        /// Width grows by the child's width, and Baseline becomes the tallest child baseline plus
        /// PadTop, e.g. PadTop 2 with child baselines 10 and 12 gives 14.
        /// </summary>
        void ILineManager.AddItem(LayoutElement childElement)
        {
            this.LayoutElement.ChildElements.Add(childElement);
            Debug.Assert(childElement.Display == Display.Inline);
            this.LayoutElement.Measurements.Width += childElement.Measurements.Width;
            this.LayoutElement.Baseline = Math.Max(this.LayoutElement.Baseline, this.LayoutElement.Measurements.PadTop + childElement.Baseline);
        }
        #endregion

        /// <summary>
        /// Lays out children in source order and stops as soon as a nested layout reports that
        /// content no longer fits.
        /// </summary>
        public override void Layout(Graphics g, float zoom, float width, float maxBottom)
        {
            this.Graphics = g;
            this.Zoom = zoom;

            InitializeLayoutElement(g, zoom);
            this.LayoutElement.Measurements.Width = this.LayoutElement.Measurements.PadLeft + this.LayoutElement.Measurements.PadRight;

            foreach (HtmlNode node in this.Source.ChildNodes)
            {
                switch (node.Display)
                {
                    case Display.Inline:
                        {
                            // Child engines get this engine as container, so their boxes come back
                            // through AddItem and their line breaks through CompleteLine.
                            NodeLayoutEngine childEngine = NodeLayoutEngine.Create(node, this);
                            childEngine.Layout(g, zoom, 0, 0);
                        }
                        break;
                    case Display.Block:
                    case Display.ListItem:

                        {
                            ILineManager lineManager = this;
                            //If we have something in current line - flush it.
                            if (lineManager.ExistsCurrentLine)
                            {
                                lineManager.CompleteLine();

                                // If completing the line ran out of space, the block is not laid
                                // out and the loop stops.
                                if (this.PartialLayout)
                                {
                                    break;
                                }
                            }

                            BlockLayoutEngine containingBlock = lineManager.GetContainingBlock();
                            containingBlock.LayoutChildNode(g, zoom, node);
                            // Partial state is taken from the containing block, which did the
                            // block's layout.
                            this.PartialLayout = containingBlock.PartialLayout;
                        }

                        break;
                    default:
                        Debug.Fail("Node with unsupported Display: " + node.Display.ToString());
                        break;
                }

                if (PartialLayout)
                {
                    break;
                }
            }

            //flush the last element
            if (this.LayoutElement.ChildElements.Count != 0)
            {
                // Whatever remains after the last line break is finished and added to the outer
                // line as the final piece of this element.
                CompleteLayoutElement();
                this.LineManager.AddItem(this.LayoutElement);
            }

            // Cleared so the graphics object is not held after layout.
            this.Graphics = null;
        }

        #region IDisposable Members

        public void Dispose()
        {
        }

        #endregion
    }
}
