/*
 * Lists the display kinds on which NodeLayoutEngine.Create chooses a layout engine.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal enum Display
    {
        Inline,
        Block,
        ListItem,
        Line // New Line
    }
}
