/*
 * A box in the layout tree built by the layout engines. Each element holds a style, a display
 * kind, measurements, a baseline and child boxes; Left and Top are relative to the parent's
 * content area, and the Absolute properties add up the chain of parents. The child collection sets
 * and clears each child's parent link on insert and remove. IsStartElement and IsEndElement say
 * whether the box holds the start or end of its source element; either is false for pieces of an
 * element split over lines. Disposal walks the tree depth first.
 */
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.Drawing;
using System;
using System.Globalization;
using Telerik.Reporting.Drawing;

namespace Telerik.Reporting.HtmlEngine
{
    internal class LayoutElement : IDisposable
    {
        private Measurements measurements;
        private LayoutElement parent;
        private IList<LayoutElement> childElements;

        private readonly StringDictionary attributes;

        public Style Style
        {
            get;
            set;
        }

        public Display Display
        {
            get;
            set;
        }

        public string TagName
        {
            get;
            set;
        }

        public float Baseline
        {
            get;
            set;
        }

        public bool IsStartElement
        {
            get;
            set;
        }

        public bool IsEndElement
        {
            get;
            set;
        }

        public StringDictionary Attributes
        {
            get { return this.attributes; }
        }


        /// <summary>
        /// A given style is copied into a new Style object owned by this element; with a null
        /// style, Style stays null.
        /// </summary>
        public LayoutElement(Style style)
        {
            this.attributes = new StringDictionary();

            if (null != style)
            {
                this.Style = new Style();
                Style.Copy(style, this.Style, true, true);
            }

            // A new element covers the whole source element until a line split clears one of these
            // flags.
            this.IsStartElement = true;
            this.IsEndElement = true;
        }

        /// <summary>
        /// Baseline counts from the outer top edge, so the client value subtracts PadTop, e.g.
        /// Baseline 14 with PadTop 2 gives 12.
        /// </summary>
        public float ClientBaseline
        {
            get { return this.Baseline - this.Measurements.PadTop; }
        }

        /// <summary>
        /// Adds this Top to the parent's absolute top and top padding, recursively up to the root;
        /// e.g. a parent at 50 with PadTop 4 and own Top 10 gives 64.
        /// </summary>
        public float AbsoluteTop
        {
            get
            {
                float top = this.Measurements.Top;
                if (null != this.parent)
                {
                    top += this.parent.AbsoluteTop + this.parent.Measurements.PadTop;
                }

                return top;
            }
        }

        public float AbsoluteBottom
        {
            get
            {
                return this.AbsoluteTop + this.Measurements.Height;
            }
        }

        /// <summary>
        /// Same recursion as AbsoluteTop, using Left and PadLeft.
        /// </summary>
        public float AbsoluteLeft
        {
            get
            {
                float left = this.Measurements.Left;
                if (null != this.parent)
                {
                    left += this.parent.AbsoluteLeft + this.parent.Measurements.PadLeft;
                }

                return left;
            }
        }


        public float AbsoluteRight
        {
            get
            {
                return this.AbsoluteLeft + this.Measurements.Width;
            }
        }

        public RectangleF AbsoluteBounds
        {
            get
            {
                return new RectangleF(
                    this.AbsoluteLeft,
                    this.AbsoluteTop,
                    this.Measurements.Width,
                    this.Measurements.Height);
            }
        }

        /// <summary>
        /// Created on first access, so it is never null.
        /// </summary>
        public Measurements Measurements
        {
            get
            {
                if (null == this.measurements)
                {
                    this.measurements = new Measurements();
                }

                return this.measurements;
            }
        }

        public LayoutElement Parent
        {
            get { return this.parent; }
        }

        /// <summary>
        /// Created on first access as a collection that keeps parent links in step with membership.
        /// </summary>
        public IList<LayoutElement> ChildElements
        {
            get
            {
                if (null == this.childElements)
                {
                    this.childElements = new LayoutElementCollection(this);
                }

                return this.childElements;
            }
        }

        /// <summary>
        /// Size is the client size; the origin is the element's absolute position when absolute is
        /// true and zero otherwise.
        /// </summary>
        public RectangleF GetClientRectangle(bool absolute)
        {
            if (absolute)
            {
                return new RectangleF(new PointF(this.AbsoluteLeft, this.AbsoluteTop), this.Measurements.ClientSize);
            }
            else
            {
                return new RectangleF(PointF.Empty, this.Measurements.ClientSize);
            }
        }


        #region IDisposable Members

        void IDisposable.Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Children are disposed first, and each clears its own parent link; Clear then empties the
        /// list without going through RemoveItem, so no removal hooks run.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (null != this.childElements)
                {
                    foreach (LayoutElement element in this.childElements)
                    {
                        ((IDisposable)element).Dispose();
                    }
                }

                this.parent = null;
                if (null != this.childElements)
                {
                    this.childElements.Clear();
                }
                this.childElements = null;
            }
        }
        #endregion




        /// <summary>
        /// Hooks called by LayoutElementCollection after a child is inserted or removed; an
        /// override that skips the base call leaves the parent link unchanged.
        /// </summary>
        protected virtual void OnElementAdded(LayoutElement element)
        {
            element.parent = this;
        }

        protected virtual void OnElementRemoved(LayoutElement element)
        {
            element.parent = null;
        }




        /// <summary>
        /// InsertItem handles both Add and Insert, and RemoveItem handles both Remove and RemoveAt,
        /// so each of these paths updates the parent link.
        /// </summary>
        internal class LayoutElementCollection : Collection<LayoutElement>
        {
            private readonly LayoutElement owner;

            public LayoutElementCollection(LayoutElement owner)
            {
                this.owner = owner;
            }

            protected override void InsertItem(int index, LayoutElement element)
            {
                base.InsertItem(index, element);
                if (null != this.owner)
                {
                    this.owner.OnElementAdded(element);
                }
            }

            protected override void RemoveItem(int index)
            {
                // The element is read before removal so it can still be passed to the hook.
                LayoutElement element = base[index];
                base.RemoveItem(index);

                if (null != this.owner)
                {
                    this.owner.OnElementRemoved(element);
                }
            }
        }




        #region Debugging

        /// <summary>
        /// Depth in the tree, used to indent ToString output.
        /// </summary>
        private int Level
        {
            get
            {
                if (null != this.Parent)
                {
                    return 1 + this.Parent.Level;
                }

                return 0;
            }
        }


        private string ChildrenToString()
        {
            string children = string.Empty;

            foreach (LayoutElement childElement in this.ChildElements)
            {
                children += childElement.ToString();
            }

            return children;
        }

        /// <summary>
        /// Writes a nested, tag-like dump of the subtree, indented one space per level and named
        /// after the runtime type; childless elements close with /&gt;.
        /// </summary>
        public override string ToString()
        {
            string tabs = new string(' ', this.Level);

            string text = "\r\n" + tabs + "<" + this.GetType().Name;
            text += this.PropertiesToString();

            string children = this.ChildrenToString();
            if (!string.IsNullOrEmpty(children))
            {
                text = text + ">" + children + "\r\n" + tabs + "</" + this.GetType().Name + ">";
            }
            else
            {
                text += "/>";
            }

            return text;
        }

        protected virtual string PropertiesToString()
        {
            // Uses the invariant culture so numbers always print with a dot; Display is argument 8
            // but appears first in the text.
            return string.Format(CultureInfo.InvariantCulture, " Disp='{8}' Left='{0}' Top='{1}' Width='{2}' Height='{3}' PadL='{4}' PadT='{5}' PadR='{6}' PadB='{7}'",
                this.Measurements.Left, this.Measurements.Top, this.Measurements.Width, this.Measurements.Height, this.Measurements.PadLeft, 
                this.Measurements.PadTop, this.Measurements.PadRight, this.Measurements.PadBottom, this.Display);
        }
        #endregion

    }
}
