/*
 * Draws one run of HTML text at its absolute position, using the element's font and colour,
 * through the composition canvas.
 */
using System;
using System.Drawing;
using Telerik.Reporting.Processing;
using Telerik.Reporting.HtmlEngine;

namespace Telerik.Reporting.ImageRendering
{
    internal class HtmlText : HtmlElement
	{
        private readonly string text;
        
        /// <summary>
        /// The text itself doubles as the element's name.
        /// </summary>
        public override string Name
		{
			get
			{
			    return text;
			}
		}

		protected string Text
		{
			get
			{
				return this.text;
			}
		}

		public HtmlText(HtmlTextElement source, RenderingElement parent, IComposition composition)
            : base(source, parent, composition)
        {
            this.text = source.Text;
        }

        protected override void Render()
        {
            using (Font font = (Font)Style.Font)
            {
                using (StringFormat stringFormat = GraphicalUtility.CreateDrawStringFormat())
                {
                    // Spaces become non-breaking spaces so that the drawn run is not wrapped at
                    // them, and one plain space is appended. The font and string format are
                    // disposed after drawing.
                    Composition.Canvas.DrawStringOnPage(
						text.Replace(" ", "\u00A0") +
						" ",
						font,
                        new SolidBrush(Style.Color),
                        RectangleToAbsolute(ClientRectangle), stringFormat);
                }
            }
        }
    }
}
