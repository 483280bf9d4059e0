/*
 * Lays out and draws a tree of report elements onto image pages, one page and one orientation at a
 * time. Init copies an element's measurements from its processing element and creates its children
 * through the composition. CalculatePage then runs top-down: NewPage sets the parent origin and
 * reserved margins, AdjustPosition pushes the element past earlier siblings and applies any page
 * move left from the previous pass, KeepTogether may shift it, children are computed in sorted
 * order, and CalculateElement grows it and marks it to continue on the next page. RenderToPage
 * walks the same tree again and draws background, content, children and border, clipped to the
 * current page minus reserved margins.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Collections.ObjectModel;
using Telerik.Reporting.Processing;
using Telerik.Reporting.ImageRendering.Borders;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.ImageRendering
{
	internal abstract class RenderingElement : IDisposable
	{
		#region Members

		/// <summary>
		/// Children in the order Init created them; every sorted index list of this element, and
		/// the itemsAbove/itemsLeft lists of its children, refer to positions in this list.
		/// </summary>
		private IList<RenderingElement> items;
		private RenderingElement parent;
		private IComposition composition;
		private RoundedFloat width = RoundedFloat.Zero;
		private ProcessingElement source;
		/// <summary>
		/// Absolute origin of the parent's client area for the current pass, set by NewPage,
		/// KeepTogether or RenderToPage; AbsoluteTop adds it to Top.
		/// </summary>
		private RoundedFloat parentTop;
		private RoundedFloat parentLeft;
		/// <summary>
		/// Indices into Parent.Items of siblings that this element must stay below; null until Init
		/// copies them from the source, and the ItemsAbove getter creates an empty list on demand.
		/// </summary>
		internal IList<int> itemsAbove = null;
		internal IList<int> itemsLeft = null;
		/// <summary>
		/// Indices into this element's own items, giving the order in which children are calculated
		/// vertically, so that siblings above are placed before those that depend on them.
		/// </summary>
		internal IList<int> itemsVertIndex = null;
		internal IList<int> itemsHorzIndex = null;
		/// <summary>
		/// Shift and growth applied to this element during the current pass; NewPage resets them to
		/// zero, and siblings subtract them from Right or Bottom to recover the edge before the
		/// shift.
		/// </summary>
		private RoundedFloat offsetX;
		private RoundedFloat offsetY;
		/// <summary>
		/// Space kept free at each page edge, accumulated from all ancestors plus this element's
		/// own Reserved* value; it shrinks the CurrentPage* bounds.
		/// </summary>
		protected RoundedFloat reservedTopSpace;
		protected RoundedFloat reservedBottomSpace;
		protected RoundedFloat reservedLeftSpace;
		protected RoundedFloat reservedRightSpace;

		/// <summary>
		/// Cached result of the walk up to the enclosing Report element.
		/// </summary>
		private RenderingElement report;
		/// <summary>
		/// Set by the first non-counting BeginRender, so the bookmark is registered only once even
		/// when the element is drawn on several pages.
		/// </summary>
		private bool bookmarked = false;

		#endregion

		#region Properties

		/// <summary>
		/// Pending page move decided in one pass and consumed by AdjustVerticalPosition in the
		/// next; VerticalStateOffset is the position relative to the new page top.
		/// </summary>
		internal VerticalState VerticalState
		{
			get;
			set;
		}

		internal RoundedFloat VerticalStateOffset
		{
			get;
			set;
		}

		/// <summary>
		/// Horizontal counterpart of VerticalState, consumed by AdjustHorizontalPosition.
		/// </summary>
		internal HorizontalState HorizontalState
		{
			get;
			set;
		}

		internal RoundedFloat HorizontalStateOffset
		{
			get;
			set;
		}

		/// <summary>
		/// Creates the list on first access, so callers never see null here, although the field
		/// itself can still be null.
		/// </summary>
		internal IList<int> ItemsAbove
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				if (itemsAbove == null)
				{
					itemsAbove = new List<int>();
				}
				return itemsAbove;
			}
		}

		internal IList<int> ItemsLeft
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				if (itemsLeft == null)
				{
					itemsLeft = new List<int>();
				}
				return itemsLeft;
			}
		}

		internal IList<int> ItemsVertIndex
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				if (itemsVertIndex == null)
				{
					itemsVertIndex = new List<int>();
				}
				return itemsVertIndex;
			}
		}

		internal IList<int> ItemsHorzIndex
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				if (itemsHorzIndex == null)
				{
					itemsHorzIndex = new List<int>();
				}
				return itemsHorzIndex;
			}
		}

		/// <summary>
		/// Left for horizontal layout.
		/// </summary>
		public RoundedFloat Left
		{
			get;
			set;
		}

		/// <summary>
		/// Top for vertical layout.
		/// </summary>
		public RoundedFloat Top
		{
			get;
			set;
		}

		/// <summary>
		/// Virtual so that subclasses can compute their width; the constructor writes the field
		/// directly and Init uses the setter.
		/// </summary>
		public virtual RoundedFloat Width
		{
			get
			{
				return this.width;
			}
			set
			{
				this.width = value;
			}
		}

		public RoundedFloat Height
		{
			get;
			set;
		}

		public RoundedFloat Bottom
		{
			get
			{
				return Top + Height;
			}
		}

		public RoundedFloat Right
		{
			get
			{
				return Left + Width;
			}
		}

		/// <summary>
		/// Only meaningful after a pass has set parentTop and parentLeft, since both absolute
		/// coordinates depend on them.
		/// </summary>
		public RectangleRF AbsoluteBounds
		{
			get
			{
				return new RectangleRF(AbsoluteLeft, AbsoluteTop, Width, Height);
			}
		}

		/// <summary>
		/// Top is relative to the parent's client area; adding parentTop gives page-space
		/// coordinates. Example: parentTop 100 and Top 20 give 120.
		/// </summary>
		public RoundedFloat AbsoluteTop
		{
			get
			{
				return Top + parentTop;
			}
		}

		public RoundedFloat AbsoluteBottom
		{
			get
			{
				return AbsoluteTop + Height;
			}
		}

		public RoundedFloat AbsoluteLeft
		{
			get
			{
				return Left + parentLeft;
			}
		}

		public RoundedFloat AbsoluteRight
		{
			get
			{
				return AbsoluteLeft + Width;
			}
		}

		/// <summary>
		/// Returns the total space occupied on top side of this item
		/// </summary>
		protected virtual float ReservedTop
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				return 0f;
			}
		}

		/// <summary>
		/// Returns the total space occupied on bottom side of this item
		/// </summary>
		protected virtual float ReservedBottom
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				return 0f;
			}
		}

		/// <summary>
		/// Returns the total space occupied on left side of this item
		/// </summary>
		protected virtual float ReservedLeft
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				return 0f;
			}
		}

		/// <summary>
		/// Returns the total space occupied on right side of this item
		/// </summary>
		protected virtual float ReservedRight
		{
			[System.Diagnostics.DebuggerStepThrough]
			get
			{
				return 0f;
			}
		}

		public RoundedFloat PadLeft
		{
			get;
			set;
		}

		public RoundedFloat PadRight
		{
			get;
			set;
		}

		public RoundedFloat PadTop
		{
			get;
			set;
		}

		public RoundedFloat PadBottom
		{
			get;
			set;
		}

		/// <summary>
		/// Client coordinates start at 0,0 inside the padding; RectangleToAbsolute converts them to
		/// page coordinates.
		/// </summary>
		public RectangleRF ClientRectangle
		{
			get
			{
				return new RectangleRF(0, 0, ClientSize.Width, ClientSize.Height);
			}
		}

		/// <summary>
		/// Example: Width 100, PadLeft 5 and PadRight 10 give a client width of 85.
		/// </summary>
		public SizeRF ClientSize
		{
			get
			{
				return new SizeRF(Width - PadLeft - PadRight, Height - PadTop - PadBottom);
			}
		}

		public IComposition Composition
		{
			get
			{
				return this.composition;
			}
		}

		public IList<RenderingElement> Items
		{
			get
			{
				return this.items;
			}
		}

		public RenderingElement Parent
		{
			get
			{
				return this.parent;
			}
		}

		/// <summary>
		/// Walks up the Parent chain until it reaches an element of type Report, caching the result
		/// on each element it passes through.
		/// </summary>
		protected RenderingElement Report
		{
			get
			{
				if (this is Report)
					return this;
				if (this.report == null)
				{
					this.report = this.Parent.Report;
				}
				return this.report;
			}
		}

		public virtual Telerik.Reporting.PageBreak PageBreak
		{
			get
			{
				return Telerik.Reporting.PageBreak.None;
			}
		}

		/// <summary>
		/// Errors come only from the source; an element without a source never reports one.
		/// </summary>
		public bool HasError
		{
			get
			{
				if (this.source != null)
				{
					return this.source.HasError;
				}
				return false;
			}
		}

		public string Error
		{
			get
			{
				if (this.source != null)
				{
					return this.source.Error;
				}
				return string.Empty;
			}
		}

		/// <summary>
		/// Gets/Sets a value indicating whether item is visible.
		/// </summary>
		public bool Visible
		{
			get;
			set;
		}

		internal virtual bool SupportsBackground
		{
			get
			{
				return true;
			}
		}

		internal virtual bool SupportsBorder
		{
			get
			{
				return true;
			}
		}

        /// <summary>
        /// Page bounds shrunk by the reserved space. Example: composition CurrentTop 0 and
        /// reservedTopSpace 20 give 20.
        /// </summary>
        protected RoundedFloat CurrentPageTop
        {
            get 
            { 
                return this.composition.CurrentTop + this.reservedTopSpace; 
            }
        }

        /// <summary>
        /// Example: CurrentBottom 500 and reservedBottomSpace 30 give 470, so content is cut at
        /// 470.
        /// </summary>
        protected RoundedFloat CurrentPageBottom
        {
            get 
            { 
                return this.composition.CurrentBottom - this.reservedBottomSpace; 
            }
        }

        protected RoundedFloat CurrentPageLeft
        {
            get 
            { 
                return this.composition.CurrentLeft + this.reservedLeftSpace; 
            }
        }
        protected RoundedFloat CurrentPageRight
        {
            get 
            { 
                return this.composition.CurrentRight - this.reservedRightSpace; 
            }
        }

		protected Telerik.Reporting.Processing.ProcessingElement Source
		{
			get
			{
				return this.source;
			}
		}

		/// <summary>
		/// Empty when there is no source; BeginRender reads the source's id directly.
		/// </summary>
		internal string BookmarkId
		{
			get
			{
				if (this.Source != null)
					return this.Source.BookmarkId;
				else
					return string.Empty;
			}
		}

		public Telerik.Reporting.Drawing.Style Style
		{
			get
			{
				if (this.source != null)
				{
					return this.source.Style;
				}
				return null;
			}
		}

        public virtual string Name
        {
            get
            {
                if (this.source != null && !String.IsNullOrEmpty(this.source.Name))
                {
                    return this.source.Name;
                }
                return string.Empty;
            }
        }

		#endregion

		#region Constructors and destructor

		/// <summary>
		/// Sets neutral state and zero geometry only; Init must be called afterwards to take the
		/// real measurements and create the children.
		/// </summary>
		public RenderingElement(Telerik.Reporting.Processing.ProcessingElement source, RenderingElement parent, IComposition composition)
		{
			HorizontalStateOffset = 0f;
			this.HorizontalState = HorizontalState.Normal;

			VerticalStateOffset = 0f;
			this.VerticalState = VerticalState.Normal;

			items = new Collection<RenderingElement>();
			this.source = source;
			this.parent = parent;
			this.composition = composition;

			Visible = true;

			Left = RoundedFloat.Zero;
			Top = RoundedFloat.Zero;
			Height = RoundedFloat.Zero;

			PadLeft = RoundedFloat.Zero;
			PadRight = RoundedFloat.Zero;
			PadTop = RoundedFloat.Zero;
			PadBottom = RoundedFloat.Zero;
		}

		#endregion

		#region Methods

		#region Initialization

		/// <summary>
		/// Copies the source measurements, then stops for an element with an error, so such an
		/// element keeps null index lists and no children. Children are added in source order,
		/// which the index lists copied here refer to.
		/// </summary>
		public virtual void Init()
		{
			if (this.source != null)
			{
                Measurements m = this.source.Measurements;

                Left = m.Left;
                Top = m.Top;
                Width = m.Width;
                Height = m.Height;

                PadLeft = m.PadLeft;
                PadRight = m.PadRight;
                PadTop = m.PadTop;
                PadBottom = m.PadBottom;

				if (this.HasError)
					return;

                this.itemsAbove = this.source.ItemsAbove;
                this.itemsLeft = this.source.ItemsLeft;
                this.itemsVertIndex = this.source.ItemsVertIndex;
                this.itemsHorzIndex = this.source.ItemsHorzIndex;

				foreach(ProcessingElement i in source.ChildElements)
				{
					// The composition acts as the factory that picks the concrete element type for
					// each child.
					this.Items.Add(Composition.CreateElement(i, this));
				}
			}
		}

		#endregion

		#region Disposing

		/// <summary>
		/// Explicit implementation, so callers must cast to IDisposable; it disposes the whole
		/// subtree.
		/// </summary>
		void IDisposable.Dispose()
		{
			this.Dispose(true);
			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// Disposes children first, then drops every reference; afterwards Items is null and the
		/// element cannot be laid out or rendered again.
		/// </summary>
		protected virtual void Dispose(bool disposing)
		{
			foreach (IDisposable item in this.items)
			{
				item.Dispose();
			}

			this.parent = null;
			this.source = null;
			this.composition = null;
			this.items.Clear();
			this.items = null;
			this.itemsAbove = null;
			this.itemsLeft = null;
			this.itemsHorzIndex = null;
			this.itemsVertIndex = null;
		}

		#endregion

		#region Pagination

		/// <summary>
		/// Shifts the element so its top lands exactly on the current page bottom. Example: page
		/// bottom 470 and AbsoluteTop 440 give OffsetY 30; the zero state offset puts it at the
		/// next page top.
		/// </summary>
		protected Adjustment MoveToTopOfNextPage()
		{
			Adjustment adjustment = new Adjustment();
			adjustment.VerticalState = Telerik.Reporting.ImageRendering.VerticalState.MoveToTopOfNextPage;
			adjustment.VerticalStateOffset = 0f;
			adjustment.OffsetY = this.CurrentPageBottom - this.AbsoluteTop;
			return adjustment;
		}

		/// <summary>
		/// Horizontal counterpart: shifts the element so its left edge lands on the current page's
		/// right bound.
		/// </summary>
		protected Adjustment MoveToLeftOfNextPage()
		{
			Adjustment adjustment = new Adjustment();
			adjustment.HorizontalState = Telerik.Reporting.ImageRendering.HorizontalState.MoveToLeftOfNextPage;
			adjustment.HorizontalStateOffset = 0f;
			adjustment.OffsetX = this.CurrentPageRight - this.AbsoluteLeft;
			return adjustment;
		}

		internal void Offset(RoundedFloat offsetX, RoundedFloat offsetY)
		{
			// Register only if there is actual modification, otherwise we might try to apply adjustment to parent without a need of a page break 
			if (offsetX != 0)
			{
				this.Left += offsetX;
				this.offsetX += offsetX;
			}
			if (offsetY != 0)
			{
				this.Top += offsetY;
				this.offsetY += offsetY;
			}
		}

		/// <summary>
		/// Growth also counts toward offsetX/offsetY, because siblings compute the original edge as
		/// Bottom minus offsetY, and a grown bottom has moved just as a shifted one has.
		/// </summary>
		internal void Expand(RoundedFloat sizeX, RoundedFloat sizeY)
		{
			if (sizeX != 0)
			{
				this.Width += sizeX;
				this.offsetX += sizeX;
			}
			if (sizeY != 0)
			{
				this.Height += sizeY;
				this.offsetY += sizeY;
			}
		}

		/// <summary>
		/// Adjust the horizintal position accordingly.
		/// </summary>
		private void AdjustHorizontalPosition()
		{
			// Same algorithm as AdjustVerticalPosition on the left/right axis; see the worked
			// example there.
			bool hasLeftItemMovedToNextPage = false;
			if (this.itemsLeft != null && this.itemsLeft.Count > 0)
			{
				RoundedFloat max = 0f;
				RoundedFloat greatestOffsetOfLastItems = 0f;

				foreach (int itemIndex in this.itemsLeft)
				{
					RenderingElement item = this.Parent.Items[itemIndex];

					if (item.HorizontalState == HorizontalState.MoveToLeftOfNextPage)
					{
						hasLeftItemMovedToNextPage = true;
					}

					if (item.Right > max)
					{
						max = item.Right;
					}

					RoundedFloat lastItemOffset = item.Right - item.offsetX;
					if (lastItemOffset > greatestOffsetOfLastItems)
					{
						greatestOffsetOfLastItems = lastItemOffset;
					}
				}

				RoundedFloat compensation = this.Left - greatestOffsetOfLastItems;
				RoundedFloat distance = max + compensation;

				if (distance > this.Left)
				{
					Offset(distance - this.Left, 0f);
				}
			}

			if (HorizontalStateOffset != 0 || this.HorizontalState != HorizontalState.Normal)
			{
				RoundedFloat offsetX = RoundedFloat.Zero;
				if (this.HorizontalState == Telerik.Reporting.ImageRendering.HorizontalState.MoveToLeftOfNextPage)
				{
					RoundedFloat realPositionY = CurrentPageLeft + HorizontalStateOffset;
					if (realPositionY > this.AbsoluteLeft)
					{
						offsetX = realPositionY - this.AbsoluteLeft;
					}
				}
				else
				{
					offsetX = HorizontalStateOffset;
				}

				if (offsetX != RoundedFloat.Zero)
				{
					Offset(offsetX, 0f);
				}
			}

			this.HorizontalState = Telerik.Reporting.ImageRendering.HorizontalState.Normal;
			HorizontalStateOffset = 0f;

			// An element that starts inside the reserved left strip is pushed right to the first
			// usable position.
			if (this.composition.CurrentLeft <= this.AbsoluteLeft && this.AbsoluteLeft < CurrentPageLeft)
			{
				Offset(CurrentPageLeft - AbsoluteLeft, 0f);
			}

			// Follows a left sibling onto the next page; an element sitting exactly on the usable
			// right edge, with reserved space still beyond it, is moved to the next page as well.
			if (hasLeftItemMovedToNextPage)
			{
				this.HorizontalState = HorizontalState.MoveToLeftOfNextPage;
			}
			else if (this.AbsoluteLeft == CurrentPageRight && CurrentPageRight < this.composition.CurrentRight)
			{
				MoveToLeftOfNextPage().ApplyTo(this);
			}
		}

		/// <summary>
		/// Adjust the vertical position accordingly.
		/// </summary>
		private void AdjustVerticalPosition()
		{
			// Records whether any sibling above has been sent to the next page, so this element
			// can follow it after its position is updated.
			bool hasAboveItemMovedToNextPage = false;
			if (this.itemsAbove != null && this.itemsAbove.Count > 0)
			{
				RoundedFloat max = 0f;
				RoundedFloat greatestOffsetOfLastItems = 0f;

				foreach (int itemIndex in this.itemsAbove)
				{
					RenderingElement aboveItem = this.Parent.Items[itemIndex];
                    RoundedFloat itemBottom = aboveItem.Bottom;
                    RoundedFloat itemOffsetY = aboveItem.offsetY;

					if (aboveItem.VerticalState == VerticalState.MoveToTopOfNextPage)
					{
						hasAboveItemMovedToNextPage = true;
					}

                    if (itemBottom > max)
                    {
                        max = itemBottom;
                    }

					// Bottom minus offsetY is where that sibling's bottom was before this pass
					// moved or grew it.
					RoundedFloat lastItemOffset = itemBottom - itemOffsetY;
					if (lastItemOffset > greatestOffsetOfLastItems)
					{
						greatestOffsetOfLastItems = lastItemOffset;
					}
				}

				// Keeps the original gap below the siblings. Example: a sibling with original
				// bottom 50 was pushed 30 to 80, and Top is 60; max 80, greatest original bottom
				// 50, compensation 10, distance 90, so the element shifts 30 to 90. max and the
				// greatest original bottom may come from different siblings.
				RoundedFloat compensation = this.Top - greatestOffsetOfLastItems;
				RoundedFloat distance = max + compensation;
				
                if (distance > this.Top)
				{
					Offset(0, distance - this.Top);
				}
			}

			// Applies the state left by the previous pass. For a page move the target is
			// CurrentPageTop plus the offset, and the element only ever moves down; a normal state
			// applies the offset directly.
			if (VerticalStateOffset != 0 || this.VerticalState != VerticalState.Normal)
			{
				RoundedFloat offsetY = RoundedFloat.Zero;
				if (this.VerticalState == Telerik.Reporting.ImageRendering.VerticalState.MoveToTopOfNextPage)
				{
					// The offset from CalculateElement is negative. Example: an element cut at 50
					// below its top gets -50; if the next pass has CurrentPageTop 500, the target
					// is 450, so an element already at 450 stays and continues.
					RoundedFloat realPositionY = CurrentPageTop + VerticalStateOffset;
					if (realPositionY > this.AbsoluteTop)
					{
						offsetY = realPositionY - this.AbsoluteTop;
					}
				}
				else
				{
					offsetY = VerticalStateOffset;
				}

				if (offsetY != RoundedFloat.Zero)
				{
					Offset(0, offsetY);
				}
			}

			// State is consumed once here, so it cannot shift the element again on a later page.
			this.VerticalState = Telerik.Reporting.ImageRendering.VerticalState.Normal;
			VerticalStateOffset = 0f;

			// An element whose top sits exactly on the usable bottom, with reserved space still
			// below it, would get a zero-height slice, so it moves to the next page instead.
			if (hasAboveItemMovedToNextPage)
			{
				this.VerticalState = VerticalState.MoveToTopOfNextPage;
			}
            else if ( this.AbsoluteTop == CurrentPageBottom && CurrentPageBottom < this.composition.CurrentBottom )
            {
                this.MoveToTopOfNextPage().ApplyTo(this);
            }
		}

		private void AdjustPosition(Orientation orientation)
		{
			if (orientation == Orientation.Vertical)
			{
				AdjustVerticalPosition();
			}
			else
			{
				AdjustHorizontalPosition();
			}
		}

		/// <summary>
		/// The steps must run in this order: reset for the page, skip if already done, reposition,
		/// keep together, then lay out children before sizing the element to them.
		/// </summary>
		public void CalculatePage(Orientation orientation, RoundedFloat parentOffset, RoundedFloat parentReservedBefore, RoundedFloat parentReservedAfter)
		{
			// When the parent container moves the first time to the next page,
			// the vertical/horizontal offset is reset. The X and Y are updated according to the 
			// OffsetX, OffsetY properties.
			NewPage(orientation, parentOffset, parentReservedBefore, parentReservedAfter);

            // placed out of the current page bounds
            if ( orientation == Orientation.Vertical 
                    && this.VerticalState == VerticalState.Normal 
                    && this.VerticalStateOffset == 0 
                    && this.AbsoluteBottom < this.CurrentPageTop )
			{
				// The element lies wholly on an earlier page and has no pending move, so it and
				// its subtree keep their layout.
				return;
			}
            else if ( orientation == Orientation.Horizontal 
                    && this.HorizontalState == HorizontalState.Normal 
                    && this.HorizontalStateOffset == 0 
                    && this.AbsoluteRight < this.CurrentPageLeft )
			{
				return;
			}

			AdjustPosition(orientation);

			if (Visible) 
            {
				// will element split outside the current page boundries?
				if(StartsFromCurrentPage(orientation))
				{
					// Only elements that begin on this page and cross its end are candidates;
					// KeepTogether decides whether the whole element fits on one page.
					Adjustment adjustment = KeepTogether(orientation);
					if (adjustment != null)
						adjustment.ApplyTo(this);
				}

				// Elements just marked to move to the next page are neither measured nor cut in
				// this pass.
				if (HitsCurrentPage(orientation))
				{
					// some items can exceed the rendering area
					RoundedFloat childrenMaxMeasure = 0f;

					// Children that cannot reach this page are skipped, and childrenMaxMeasure
					// stays 0, so CalculateElement does not grow the element.
					if (MustCalculateChildren(orientation))
					{
						CalculateChildElements(orientation, out childrenMaxMeasure);
					}

					CalculateElement(orientation, childrenMaxMeasure);
				}
			}
		}

		internal bool MustCalculateChildren(Orientation orientation)
		{
			// True when the element overlaps the usable vertical band, with strict bounds so
			// touching edges do not count.
			bool yInterceptsCurrentPage = AbsoluteTop < CurrentPageBottom && CurrentPageTop < AbsoluteBottom;

			if (orientation == Orientation.Vertical)
			{
				return yInterceptsCurrentPage;
			}
			else
			{
				bool xInterceptsCurrentPage = AbsoluteLeft < CurrentPageRight && CurrentPageLeft < AbsoluteRight;

				return yInterceptsCurrentPage && xInterceptsCurrentPage && !(CurrentPageLeft <= AbsoluteLeft && AbsoluteRight <= CurrentPageRight);

				// Is false in 3 cases:
				// 1. width of the item fits between the page bounds
				// 2. width of the item is wider than the page bounds and it is placed out of the current page bounds; it pops to the next page in this case
				// 3. width of the item is wider than the page bounds and it is placed inside the current page bounds; stretching in this case continues on the next page 
			}
		}
	
		/// <summary>
		/// Resets the calculation offset and the reserved space for a new page.
		/// </summary>
		/// <param name="orientation">Orientation for this call.</param>
		/// <param name="parentOffset">Absolute position of parent.</param>
		/// <param name="parentReservedBefore">Reserved space before.</param>
		/// <param name="parentReservedAfter">Reserved space after.</param>
		protected virtual void NewPage(Orientation orientation, RoundedFloat parentOffset, RoundedFloat parentReservedBefore, RoundedFloat parentReservedAfter)
		{
			// Zeroing the offsets makes offsetX/offsetY describe this pass only, which the sibling
			// compensation in AdjustPosition relies on.
			if (orientation == Orientation.Vertical)
			{
				this.parentTop = parentOffset;
				this.offsetY = 0f;
				this.reservedTopSpace = parentReservedBefore + ReservedTop;
				this.reservedBottomSpace = parentReservedAfter + ReservedBottom;
			}
			else
			{
				this.parentLeft = parentOffset;
				this.offsetX = 0f;
				this.reservedLeftSpace = parentReservedBefore + ReservedLeft;
				this.reservedRightSpace = parentReservedAfter + ReservedRight;
			}
		}

		/// <summary>
		/// True when the element begins strictly inside the usable page and runs past its end;
		/// elements of type PageBreak qualify even when they fit.
		/// </summary>
		private bool StartsFromCurrentPage(Orientation orientation)
		{
			if (Orientation.Vertical == orientation)
			{
				return this.VerticalState == VerticalState.Normal
                    && CurrentPageTop < AbsoluteTop && AbsoluteTop < CurrentPageBottom 
                    && (AbsoluteBottom > CurrentPageBottom || this is PageBreak);
			}
			else
			{
                return this.HorizontalState == HorizontalState.Normal
                    && CurrentPageLeft < AbsoluteLeft && AbsoluteLeft < CurrentPageRight && AbsoluteRight > CurrentPageRight;
			}
		}

		/// <summary>
		/// Only an element in Normal state is laid out this pass; others wait for the page they
		/// were moved to.
		/// </summary>
		private bool HitsCurrentPage(Orientation orientation)
		{
			if (orientation == Orientation.Vertical)
			{
				return this.VerticalState == VerticalState.Normal;
			}
			else
			{
				return this.HorizontalState == HorizontalState.Normal;
			}
		}

		/// <summary>
		/// Used to handle conditions placing a predefined margin from one of the ends
		/// for example, when placing a footer to make sure the footer container would avoid being placed
		/// at the very bottom of the page.
		/// </summary>
		protected Adjustment KeepTogetherWithFirstChild(Orientation orientation)
		{
			if (this.Items != null && this.Items.Count > 0)
			{
				RoundedFloat offset;
				RoundedFloat reservedBefore;
				RoundedFloat reservedAfter;

				if (orientation == Orientation.Vertical)
				{
					offset = this.AbsoluteTop + this.PadTop;
					reservedBefore = this.reservedTopSpace;
					reservedAfter = this.reservedBottomSpace;
				}
				else
				{
					offset = this.AbsoluteLeft + this.PadLeft;
					reservedBefore = this.reservedLeftSpace;
					reservedAfter = this.reservedRightSpace;
				}

				if (this.Items[0].KeepTogether(orientation, offset, reservedBefore, reservedAfter) != null)
				{
					return GetAdjustmentToNextPage(orientation);
				}
			}

			return null;
		}

		/// <summary>
		/// Gets pagination adjustment, which would move the container to the top of the next page.
		/// </summary>
		/// <param name="orientation">Orientation for this call.</param>
		/// <returns>Adjustment if a page break should occur.</returns>
		protected Adjustment GetAdjustmentToNextPage(Orientation orientation)
		{
			// Only vertical moves are produced; for horizontal layout the caller gets null and
			// nothing moves.
			if (orientation == Orientation.Vertical)
			{
				return MoveToTopOfNextPage();
			}

			return null;
		}

		/// <summary>
		/// Same setup as NewPage, but offsetX/offsetY are left untouched, so asking a child does
		/// not disturb offsets already recorded for this pass.
		/// </summary>
		private Adjustment KeepTogether(Orientation orientation, RoundedFloat parentOffset, RoundedFloat parentReservedBefore, RoundedFloat parentReservedAfter)
		{
			if (orientation == Orientation.Vertical)
			{
				this.parentTop = parentOffset;
				this.reservedTopSpace = parentReservedBefore + ReservedTop;
				this.reservedBottomSpace = parentReservedAfter + ReservedBottom;
			}
			else
			{
				this.parentLeft = parentOffset;
				this.reservedLeftSpace = parentReservedBefore + ReservedLeft;
				this.reservedRightSpace = parentReservedAfter + ReservedRight;
			}

			return KeepTogether(orientation);
		}

		/// <summary>
		/// Moves an element that crosses the bottom but is no taller than the usable page. Example:
		/// page 0 to 500, element at 450 with height 100; bottom 550 &gt; 500 and 100 &lt;= 500, so
		/// OffsetY is 50. Taller elements return null and are split; horizontal always returns
		/// null.
		/// </summary>
		protected virtual Adjustment KeepTogether(Orientation orientation)
		{
			if (Orientation.Vertical == orientation)
			{
				RoundedFloat pageTop = CurrentPageTop;
				RoundedFloat pageBottom = CurrentPageBottom;
				RoundedFloat pageHeight = pageBottom - pageTop;

				if (AbsoluteBottom > pageBottom && Height <= pageHeight)
				{
					Adjustment adjustment = new Adjustment();
					adjustment.OffsetY = pageBottom - AbsoluteTop;
					return adjustment;
				}
			}
			
			return null;
		}

		/// <summary>
		/// Expands the element to its children and breaks it at the current page bottom.
		/// </summary>
		/// <param name="orientation"></param>
		protected virtual void CalculateElement(Orientation orientation, RoundedFloat maxDistance)
		{
			if (orientation == Orientation.Vertical)
			{
				RoundedFloat heightChange = maxDistance - ClientSize.Height;
				if (heightChange > 0)
				{
					Expand(0f, heightChange);
				}

				RoundedFloat currentPageBottom = CurrentPageBottom;
				// The element is cut when the usable bottom falls on or below its top and above
				// its bottom; elements whose parent is a TableCell are not cut here.
				if (AbsoluteTop <= currentPageBottom && currentPageBottom < AbsoluteBottom && !(parent is TableCell))
				{
					// The element should be cut
					this.VerticalState = VerticalState.MoveToTopOfNextPage;
					// Put the element ON the bottom margin - this is the real image-height of the page.
					this.VerticalStateOffset = -(currentPageBottom - AbsoluteTop);

					// If the last element of a row moves to the next page:
					// tell the row that the height of this cell must be updated with
					// the new Composition.CurrentVertPosition.
					if (this is ReportSectionBase)
					{
						// Stores the cut position relative to the composition top; ClipToPage
						// later uses it as the clip bottom.
						this.Composition.CurrentVertPosition = currentPageBottom - this.Composition.CurrentTop;
					}
				}
			}
			else
			{
				// Horizontally the element only grows; nothing marks it to continue on the next
				// page.
				RoundedFloat widthChange = maxDistance - ClientSize.Width;
				if (widthChange > 0)
				{
					Expand(widthChange, 0);
				}
			}
		}

        /// <summary>
        /// Lays out children in the sorted index order, so siblings that others depend on already
        /// have their final position and offsets. It returns the farthest child edge in this
        /// element's client coordinates; with no index list, the result stays 0.
        /// </summary>
        private void CalculateChildElements(Orientation orientation, out RoundedFloat maxDistance)
        {
            maxDistance = 0f;

            IList<int> sortedIndeces;
            RoundedFloat offset;
            RoundedFloat reservedBefore;
            RoundedFloat reservedAfter;

            if (orientation == Orientation.Vertical)
            {
                sortedIndeces = this.itemsVertIndex;
                // Children are positioned relative to this element's client area, hence the
                // padding on top of the absolute position.
                offset = this.AbsoluteTop + this.PadTop;
                reservedBefore = this.reservedTopSpace;
                reservedAfter = this.reservedBottomSpace;
            }
            else
            {
                sortedIndeces = this.itemsHorzIndex;
                offset = this.AbsoluteLeft + this.PadLeft;
                reservedBefore = this.reservedLeftSpace;
                reservedAfter = this.reservedRightSpace;
            }

            if (sortedIndeces != null && sortedIndeces.Count > 0)
            {
                foreach (int index in sortedIndeces)
                {
                    RenderingElement item = this.items[index];

                    item.CalculatePage(orientation, offset, reservedBefore, reservedAfter);

                    if (orientation == Orientation.Vertical)
                    {
                        // Read after CalculatePage so that shifts and growth from this pass are
                        // included.
                        RoundedFloat itemTop = item.Top;
                        RoundedFloat itemHeight = item.Height;
                        RoundedFloat bottom = itemTop + itemHeight;
                        if (bottom > maxDistance)
                        {
                            maxDistance = bottom;
                        }
                    }
                    else
                    {
                        RoundedFloat itemLeft = item.Left;
                        RoundedFloat itemWidth = item.Width;
                        RoundedFloat right = itemLeft + itemWidth;
                        if (right > maxDistance)
                        {
                            maxDistance = right;
                        }
                    }
                }
            }
        }

		#endregion

		#region Rendering

		/// <summary>
		/// Builds the usable page rectangle, with a lower bottom when CurrentVertPosition has been
		/// set, and intersects the given rectangle with it; an empty input returns the whole page
		/// rectangle.
		/// </summary>
		public RectangleRF ClipToPage(RectangleRF rect)
		{
			// If rendering a RecordReportSection we cut the element according to the current offset.
			RoundedFloat clipToY = CurrentPageBottom;
			if (this.Composition.CurrentVertPosition > 0)
			{
				clipToY = this.Composition.CurrentTop + this.Composition.CurrentVertPosition - this.reservedBottomSpace;
			}

			// Clip it to the current page
			RectangleRF currentPageClipRectangle = new RectangleRF(
				CurrentPageLeft,
				CurrentPageTop,
				CurrentPageRight - CurrentPageLeft,
				clipToY - CurrentPageTop);

			if (!rect.IsEmpty)
			{
				return RectangleRF.Intersect(rect, currentPageClipRectangle);
			}

			return currentPageClipRectangle;
		}

		/// <summary>
		/// Converts client coordinates to page coordinates; RectangleToClient applies the opposite
		/// offset, so the two undo each other.
		/// </summary>
		public RectangleRF RectangleToAbsolute(RectangleRF rc)
		{
			rc.Offset(AbsoluteLeft + PadLeft, AbsoluteTop + PadTop);
			return rc;
		}

		public RectangleRF RectangleToClient(RectangleRF rc)
		{
			rc.Offset(-(AbsoluteLeft + PadLeft), -(AbsoluteTop + PadTop));
			return rc;
		}

		/// <summary>
		/// Renders the element to the current page
		/// </summary>
		/// <param name="clip">Clipping rectangle in page coordinates.</param>
		internal void RenderToPage(RectangleRF clip,
                                    RoundedFloat parentLeft, RoundedFloat parentTop, 
                                    RoundedFloat parentReservedTop, RoundedFloat parentReservedBottom, 
                                    RoundedFloat parentReservedLeft, RoundedFloat parentReservedRight)
		{
			if (this.Visible == false)
				return;

			this.parentTop = parentTop;
			this.parentLeft = parentLeft;

            this.reservedTopSpace = parentReservedTop + this.ReservedTop;
            this.reservedBottomSpace = parentReservedBottom + this.ReservedBottom;
            this.reservedLeftSpace = parentReservedLeft + this.ReservedLeft;
            this.reservedRightSpace = parentReservedRight + this.ReservedRight;

			// Assuming clip in page coordinates.
            if ( AbsoluteTop >= CurrentPageBottom || CurrentPageTop >= AbsoluteBottom )
                return;
            if ( AbsoluteLeft >= CurrentPageRight || CurrentPageLeft >= AbsoluteRight )
                return;
            
			// Limit the clipping are to the render bounds
			clip = this.ClipToPage(clip);

			// If the element does not intersect the clip area, skip it
            if ( !AbsoluteBounds.IntersectsWith( clip ) )
                return;

            this.BeginRender();

            // Render the background here so that the parent containers 
            // lay above the backgrounds of their children.
            if ( SupportsBackground )
			{
				// The background is drawn before children and limited to where the element meets
				// the clip.
				RectangleRF backgroundBoundry = RectangleRF.Intersect(clip, AbsoluteBounds);
				using (new CanvasClip(this.Composition.Canvas, backgroundBoundry))
				{
					RenderBackground(this.AbsoluteBounds);
				}
			}

			// Children can draw only inside this element's client area, not over its padding.
			RectangleRF childClipRectangle = RectangleRF.Intersect(clip, RectangleToAbsolute(ClientRectangle));
			
			// NOTE: The size calculation fixes small (by 1px) differences appearing of the top and left.
			// Also expands the height/width of the clip rectangle with the mipoints to avoid removing of a part of a polygon.
			// Does not show big changes in reports with multiple shapes in a single container.
			RectangleRF internalClipRectangle = childClipRectangle;
			// For elements other than text, the clip grows by 0.70555556 in each dimension and
			// moves back by 0.35277778, half that amount, so it widens evenly on all four sides;
			// children still get the unexpanded rectangle.
			if (!(this is TextBox || this is TextLine))
			{
				// clip with their synchronized size and offset
				internalClipRectangle.Height += 0.70555556f;
				internalClipRectangle.Y -= 0.35277778f;
				internalClipRectangle.Width += 0.70555556f;
				internalClipRectangle.X -= 0.35277778f;
			}

			using (new CanvasClip(this.Composition.Canvas, internalClipRectangle))
			{
                // An element with an error draws its error text instead of its own content.
                if (this.HasError)
                {
					RenderError();
                }
				else
				{
					Render();
				}
			}

			// An element with an error gets no children from Init, and none are drawn here.
			if (!this.HasError)
			{
				this.RenderChildren(childClipRectangle);
			}

            // The border is drawn after the children, so the container's border lies above them.
            if (this.SupportsBorder)
            {
                this.RenderBorder();
            }

            this.EndRender();
		}

        private void RenderChildren(RectangleRF clip)
        {
            // Children are placed relative to this element's client area and inherit the reserved
            // margins, which already include this element's own.
            RoundedFloat ChildOffsetX = this.AbsoluteLeft + this.PadLeft;
            RoundedFloat ChildOffsetY = this.AbsoluteTop + this.PadTop;

            foreach (RenderingElement element in items)
            {
                element.RenderToPage(clip, 
                                     ChildOffsetX, ChildOffsetY, 
                                     this.reservedTopSpace, this.reservedBottomSpace, 
                                     this.reservedLeftSpace, this.reservedRightSpace);
            }
        }

        /// <summary>
        /// Converts the client area to page coordinates, then to physical page coordinates, and
        /// draws the message in the source's font, color and string format; this needs a non-null
        /// Source.
        /// </summary>
        protected virtual void RenderError()
		{
			RectangleF errorBounds = (RectangleF)this.RectangleToAbsolute(this.ClientRectangle);
			errorBounds = this.composition.RectangleToPhysicalPage(errorBounds);

			using (System.Drawing.Font font = this.Source.Style.Font.ToGdiFont())
			{
				using (Brush textBrush = new SolidBrush(this.Source.Style.Color))
				{
					using (StringFormat stringFormat = this.Source.CreateStringFormat())
					{
						TextRenderer.DrawText(this.Composition.Canvas, this.source.Error, font, textBrush, errorBounds, 0, stringFormat);
					}
				}
			}
		}

        /// <summary>
        /// The base element draws no content; subclasses override this.
        /// </summary>
        protected virtual void Render()
		{
		}

        protected void RenderBackground(RectangleRF bounds)
        {
			RenderBackground(this.Composition.Canvas, bounds, this.Style);
		}

		// DEV-7408 Conditional formatting rule misinterprets the Shape Background
		internal static void RenderBackground(CanvasBase canvas, RectangleRF bounds, Telerik.Reporting.Drawing.Style style)
		{
			if (style != null)
			{
				Color backgroundColor = style.BackgroundColor;

				if (backgroundColor != Color.Empty && backgroundColor != Color.Transparent)
				{
					using (Brush brush = new SolidBrush(backgroundColor))
					{
						canvas.FillRectangleOnPage(brush, bounds);
					}
				}

				Image image = style.BackgroundImage.ImageData;

				if (image != null)
				{
					canvas.DrawBackgroundImageOnPage(image, bounds, style.BackgroundImage.Repeat);
				}
			}
		}      

        /// <summary>
        /// A counting-only pass leaves the flag unset, so the next real pass registers the
        /// bookmark; the flag is set even without a bookmark id, so the check runs once.
        /// </summary>
        protected virtual void BeginRender()
        {
            if (this.composition.Context.DebugWriter != null)
            {
                this.composition.Context.DebugWriter.WriteStartItem(this);
            }

            if (!this.Composition.Context.CountOnly && !this.bookmarked)
            {
                if (this.Source != null)
                {
                    string bookmarkId = this.Source.BookmarkId;
                    if (!string.IsNullOrEmpty(bookmarkId))
                    {
                        this.composition.AddBookmark(bookmarkId, this);
                    }
                }
                this.bookmarked = true;
            }
        }

        protected virtual void EndRender()
        {
            if (this.composition.Context.DebugWriter != null)
            {
                this.composition.Context.DebugWriter.WriteEndItem(this);
            }
        }

		#region Borders
		// Call it after the children are rendered, so that the parent's borders lay above its children.
		private void RenderBorder()
		{
			// The border rectangle is clipped to the page, and only the edges on this page are
			// drawn, so a split element shows no line at the cut.
			if (this.Style != null)
			{
				Border.Edge borders = GetAllowedBorders();

				using (Border border = new Border(this.Style, ClipToPage(this.AbsoluteBounds), borders, Composition.Canvas))
                {
                    RectangleF parentBounds = RectangleF.Empty;
                    // Parent bounds stay empty at the root.
                    if(this.parent != null) parentBounds = this.parent.AbsoluteBounds;
					border.Draw(Composition.Canvas, parentBounds);
				}
			}
		}

		/// <summary>
		/// Each edge is allowed only if it lies on the usable page. Example: page 0 to 500, element
		/// from 450 to 550 gives Top, Left and Right but not Bottom; the next page draws Bottom.
		/// </summary>
		public Border.Edge GetAllowedBorders()
		{
			Border.Edge borders = Border.Edge.None;

			// Bounds are inclusive on the edge's own side: a top edge exactly at the page top
			// counts, and one exactly at the page bottom does not.
			if (CurrentPageTop <= AbsoluteTop && AbsoluteTop < CurrentPageBottom)
			{
				borders |= Border.Edge.Top;
			}
			if (CurrentPageTop < AbsoluteBottom && AbsoluteBottom <= CurrentPageBottom)
			{
				borders |= Border.Edge.Bottom;
			}
			if (CurrentPageLeft <= AbsoluteLeft && AbsoluteLeft < CurrentPageRight)
			{
				borders |= Border.Edge.Left;
			}
			if (CurrentPageLeft < AbsoluteRight && AbsoluteRight <= CurrentPageRight)
			{
				borders |= Border.Edge.Right;
			}

			return borders;
		}
		#endregion

        /// <summary>
        /// Debug text with absolute coordinates, offsets and pending states; the values depend on
        /// the last pass that set parentTop and parentLeft.
        /// </summary>
        public override string ToString()
        {
            string name = this.Name;
            if (!string.IsNullOrEmpty(name))
            {
                name += " ";
            }
            name += String.Format("({0})", this.GetType().Name);

			return String.Format(
				"{0} T={1} B={2} L={3} R={4} (H={5}, W={6}) OX={7} OY={8} VS={9} VSO={10} HS={11} HSO={12}",
				name, 
				this.AbsoluteTop, this.AbsoluteBottom, this.AbsoluteLeft, this.AbsoluteRight, 
				this.Height, this.Width, 
                offsetX, offsetY, 
				this.VerticalState, this.VerticalStateOffset,
				this.HorizontalState, this.HorizontalStateOffset
				);
        }
		#endregion
		#endregion
	}
}
