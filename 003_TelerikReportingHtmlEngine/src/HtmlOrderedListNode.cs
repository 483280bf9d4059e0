/*
 * An OL list whose markers count up from "1.", one number per call to GetListItemSymbol.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlOrderedListNode: HtmlListNode
    {
        private int orderNumber = 1;

        public HtmlOrderedListNode()
            : base("OL")
        {
        }

        public override string GetListItemSymbol()
        {
            // The first call returns "1." and the second "2."; the counter is never reset.
            return string.Format("{0}.", orderNumber++);
        }
    }
}
