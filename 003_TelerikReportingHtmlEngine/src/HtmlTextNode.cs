/*
 * Inline leaf node holding a fixed text string, tagged #TEXT by default; the protected constructor
 * lets subclasses pick another tag. It appends its text when plain text is gathered and adds it to
 * the debug property string.
 */
using System.Text;

namespace Telerik.Reporting.HtmlEngine
{
    internal class HtmlTextNode : HtmlNode
    {
        private string text;

        public HtmlTextNode(string text)
            : this("#TEXT", text)
        { }

        protected HtmlTextNode(string tagName, string text)
            : base(Display.Inline, tagName)
        {
            this.text = text;
        }

        public string Text
        {
            get { return this.text; }
        }

        public override void GetPlainText(StringBuilder builder)
        {
            builder.Append(this.Text);
        }

        protected override string PropertiesToString()
        {
            return string.Format(" Text='{0}'", this.Text) + base.PropertiesToString();
        }
    }
}
