/*
 * A text node holding one space, tagged #WHITESPACE, added by the parser.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlWhitespaceNode : HtmlTextNode
    {
        public HtmlWhitespaceNode()
            : base("#WHITESPACE", " ")
        { }
    }
}
