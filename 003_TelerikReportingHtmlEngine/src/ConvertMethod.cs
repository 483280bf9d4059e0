/*
 * Declares a generic delegate that converts a string into a value of type T.
 */
namespace Telerik.Reporting.HtmlEngine
{
    internal delegate T ConvertMethod<T>(string value);
}
