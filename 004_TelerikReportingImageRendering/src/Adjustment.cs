/*
 * Holds one pending layout correction for a rendering element, made of an offset and optional
 * vertical and horizontal page states, which ApplyTo copies onto the element in one call. A state
 * left Undefined is not copied, so an Adjustment can affect only one axis. The offset is applied
 * in every case.
 */
using Telerik.Reporting.Processing;

namespace Telerik.Reporting.ImageRendering
{
    internal class Adjustment
    {
        public RoundedFloat OffsetX { get; set; }

        public RoundedFloat OffsetY { get; set; }

        public RoundedFloat VerticalStateOffset { get; set; }

        public RoundedFloat HorizontalStateOffset { get; set; }

        public VerticalState VerticalState { get; set; }

        public HorizontalState HorizontalState { get; set; }

        /// <summary>
        /// With these defaults, ApplyTo changes no state and shifts the element by zero.
        /// </summary>
        public Adjustment()
        {
            this.OffsetX = 0;
            this.OffsetY = 0;
            this.HorizontalStateOffset = 0;
            this.VerticalStateOffset = 0;
            this.VerticalState = VerticalState.Undefined;
            this.HorizontalState = HorizontalState.Undefined;
        }

        public void ApplyTo(RenderingElement element)
        {
            if (VerticalState.Undefined != VerticalState)
            {
                element.VerticalState = VerticalState;
                element.VerticalStateOffset = VerticalStateOffset;
                if (element.VerticalState == VerticalState.MoveToTopOfNextPage)
                {
                    var composition = element.Composition;
                    // Only the first element moved this way records the distance, because later
                    // ones see a non-zero position.
                    if (0 == composition.CurrentVertPosition)
                    {
                        composition.CurrentVertPosition = (float)(element.AbsoluteTop - composition.CurrentTop);
                    }
                }
            }

            if (HorizontalState.Undefined != HorizontalState)
            {
                element.HorizontalState = HorizontalState;
                element.HorizontalStateOffset = HorizontalStateOffset;
            }

            element.Offset(OffsetX, OffsetY);
        }
    }
}
