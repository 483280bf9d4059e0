/*
 * Maps a processed report object to the rendering element that draws it, giving each new element
 * its parent and this composition. The checks run in a fixed order and the first match wins, so a
 * type that derives from another must come before it. ProcessingElement is checked last as the
 * catch-all, and any object that is not a processing element yields null.
 */
namespace Telerik.Reporting.ImageRendering
{
    abstract partial class CompositionBase
    {
        /// <summary>
        /// The rendering element for a processed item. Derived processing types are tested before
        /// their bases; an item of no known kind is drawn as a plain report item.
        /// </summary>
        private RenderingElement CreateElementCore(object source, RenderingElement parent)
        {
            // Order matters: if the ProcessingElement check moved above any of these, every
            // matching item would become a plain ReportItem.
            if (source is Processing.Report)
                return new Report((Processing.Report)source, parent, this);
            if (source is Processing.PageSection)
                return new PageSection((Processing.PageSection)source, parent, this);
            if (source is Processing.GroupSection)
                return new GroupSection((Processing.GroupSection)source, parent, this);
            if (source is Processing.DetailSection)
                return new DetailSection((Processing.DetailSection)source, parent, this);
            if (source is Processing.ReportSection)
                return new ReportSection((Processing.ReportSection)source, parent, this);
            if (source is Processing.Group)
                return new Group((Processing.Group)source, parent, this);
            if (source is Processing.Table)
                return new Table((Processing.Table)source, parent, this);
            if (source is Processing.TableCell)
                return new TableCell((Processing.TableCell)source, parent, this);
            if (source is Processing.TextBox)
                return new TextBox((Processing.TextBox)source, parent, this);
            if (source is Processing.TextLine)
                return new TextLine((Processing.TextLine)source, parent, this);
            if (source is Processing.CheckBox)
                return new CheckBox((Processing.CheckBox)source, parent, this);
            if (source is Processing.PictureBox)
                return new PictureBox((Processing.PictureBox)source, parent, this);
            if (source is Processing.Shape)
                return new Shape((Processing.Shape)source, parent, this);
            if (source is Processing.Panel)
                return new Panel((Processing.Panel)source, parent, this);
            if (source is Processing.SubReport)
                return new SubReport((Processing.SubReport)source, parent, this);
            if (source is Processing.HtmlTextBox)
                return new HtmlTextBox((Processing.HtmlTextBox)source, parent, this);
            // The three HTML element kinds are the pieces an HtmlTextBox is made of, each with its
            // own rendering type.
            if (source is Processing.HtmlTextElement)
                return new HtmlText((Processing.HtmlTextElement)source, parent, this);
            if (source is Processing.HtmlLineElement)
                return new HtmlLine((Processing.HtmlLineElement)source, parent, this);
            if (source is Processing.HtmlBoxElement)
                return new HtmlElement((Processing.HtmlBoxElement)source, parent, this);
            // Reached only when no check above matched, so an unknown item still gets drawn as a
            // generic item.
            if (source is Processing.ProcessingElement)
                return new ReportItem((Processing.ProcessingElement)source, parent, this);
            // For instance, a plain string passed as source gives null, and the caller receives no
            // element.
            return null;
        }
    }
}
