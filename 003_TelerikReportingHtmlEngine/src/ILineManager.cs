/*
 * Contract for the engine that collects layout elements into lines: it opens, fills and completes
 * lines and reports the remaining width.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal interface ILineManager
    {
        float RemainingClientWidth { get; }
        bool ExistsCurrentLine { get; }
        void NewLine();
        void AddItem(LayoutElement childElement);
        void CompleteLine();
        BlockLayoutEngine GetContainingBlock();
    }
}
