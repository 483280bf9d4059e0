/*
 * Draws the border of one rectangle edge by edge. The constructor resolves a line style for each
 * edge from the report style, limited to the allowed edges. It then asks BorderSegmentFactory for
 * one segment per allowed edge whose style draws something. Draw pushes the bounds outward by half
 * of each present edge's width and hands each segment its position and the two extents it runs
 * between. Segments hold drawing resources, so Dispose must be called once the border is no longer
 * drawn.
 */
using System;
using System.Drawing;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.ImageRendering.Borders
{
    /// <summary>Represents a border of a rectangle.</summary>
    internal class Border : IDisposable
    {
        #region enum Edge
        ////<summary>Specifies the edges of the rectangle to draw.</summary>
        [Flags]
        internal enum Edge
        {
            ////<summary>Do not draw</summary>
            None = 0,
            ////<summary>Draw the top edge</summary>
            Top = 1,
            ////<summary>Draw the bottom edge</summary>
            Bottom = 2,
            ////<summary>Draw the left edge</summary>
            Left = 4,
            ////<summary>Draw the right edge</summary>
            Right = 8,
        } 
        #endregion

        #region Members
        private BorderSegment top;
        private BorderSegment bottom;
        private BorderSegment left;
        private BorderSegment right;

        private RectangleF bounds;
        private BorderStyle borderStyle; 
        #endregion
            
        #region Constructor

        /// <summary>
        /// An edge missing from allowed gets no segment. A segment also stays null when the factory
        /// returns null, for example for a None line type. Draw and Dispose both check these null
        /// fields.
        /// </summary>
        internal Border(
            Style style,
            RectangleF bounds,
            Edge allowed,
            CanvasBase canvas)
        {
            this.borderStyle = new BorderStyle(style, allowed);

            if ((allowed & Edge.Top) != 0)
            {
                this.top = BorderSegmentFactory.Create(canvas, Edge.Top, this.borderStyle);
            }
            if ((allowed & Edge.Bottom) != 0)
            {
                this.bottom = BorderSegmentFactory.Create(canvas, Edge.Bottom, this.borderStyle);
            }
            if ((allowed & Edge.Left) != 0)
            {
                this.left = BorderSegmentFactory.Create(canvas, Edge.Left, this.borderStyle);
            }
            if ((allowed & Edge.Right) != 0)
            {
                this.right = BorderSegmentFactory.Create(canvas, Edge.Right, this.borderStyle);
            }

            this.bounds = bounds;
        } 
        #endregion

        #region IDisposable Members
        ////<summary>Releases the managed resources used by the drawing tools in the collection.</summary>
        public void Dispose()
        {
            // A using block on a null reference skips disposal, so edges that never got a segment
            // are passed over. Each field is then cleared, so a later Draw finds no segment to
            // draw.
            using (this.top)
            {
                this.top = null;
            }
            using (this.bottom)
            {
                this.bottom = null;
            }
            using (this.left)
            {
                this.left = null;
            }
            using (this.right)
            {
                this.right = null;
            }
        } 
        #endregion

        #region Operations

        internal void Draw(CanvasBase canvas, RectangleF parentClipBounds)
        {
            float x = this.bounds.Left;
            float y = this.bounds.Top;
            float right = this.bounds.Right;
            float bottom = this.bounds.Bottom;

            // Example of the half-width expansion: with bounds.Left = 10 and a left width of 2, x
            // becomes 9. LineSegment then adds back half its own width, so the stroke is centred
            // on 10 and covers 9 to 11.
            if (null != this.left)
                x -= this.borderStyle.Left.Width / 2;
            if (null != this.right)
                right += this.borderStyle.Right.Width / 2;

            if (null != this.top)
                y -= this.borderStyle.Top.Width / 2;
            if (null != this.bottom)
                bottom += this.borderStyle.Bottom.Width / 2;


            // Vertical edges run from the expanded top to the expanded bottom, and horizontal ones
            // from the expanded left to the expanded right. Each stroke therefore reaches into the
            // corners where two edges meet.
            if (null != this.left)
                this.left.Draw(canvas, x, y, bottom, parentClipBounds);
            if (null != this.right)
                this.right.Draw(canvas, right, y, bottom, parentClipBounds);
            if (null != this.top)
                this.top.Draw(canvas, y, x, right, parentClipBounds);
            if (null != this.bottom)
                this.bottom.Draw(canvas, bottom, x, right, parentClipBounds);
        } 
        #endregion
    }
}
