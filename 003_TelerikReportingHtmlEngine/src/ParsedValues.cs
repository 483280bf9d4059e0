/*
 * Holds one converted value for the default and one for each of the four sides.
 */
namespace Telerik.Reporting.HtmlEngine
{
	class ParsedValues<T>
	{
		public T DefaultValue;
		public T TopValue;
		public T RightValue;
		public T BottomValue;
		public T LeftValue;
	}
}
