/*
 * Bullet list node that picks its item symbol from three symbols according to its nesting level.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlUnorderedListNode : HtmlListNode
    {
        readonly string[] itemSymbols = new string[] { "\u2022", "\u25E6" /* o */, "\u25AA" /* small square */ };
        string itemSymbol = string.Empty;

        public HtmlUnorderedListNode() : base("UL") { }

        public override string GetListItemSymbol()
        {
            if (string.Empty == this.itemSymbol)
            {
                // Chosen on the first call and cached; ListLevel modulo three cycles the symbols,
                // e.g. level 4 takes the second.
                this.itemSymbol = this.itemSymbols[this.ListLevel % this.itemSymbols.Length];
            }

            return this.itemSymbol;
        }
    }
}
