/*
 * Serializable enumeration with the two values Font and Any.
 */
namespace Telerik.Reporting.HtmlEngine
{
    [System.SerializableAttribute]
    internal enum FontValueType
    {
        Font,
        Any,
    }
}
