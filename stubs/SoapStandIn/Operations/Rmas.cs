// Stand-in for ReceiveBridge's SOAP services: searching RMAs and reading them.
using static SoapStandIn.Soap;

namespace SoapStandIn;

public static class RmaOperations
{
    /// <summary>RMA IDs by the filters the program sends: product, order number and source order ID (0 or empty set none).</summary>
    static object Find(SoapCall c, string? sku, int orderNumber, string? sourceOrderId) =>
        c.Store.Rmas
            .Where(r => string.IsNullOrEmpty(sku) || r.Items.Any(i => i.Sku.Equals(sku, StringComparison.OrdinalIgnoreCase)))
            .Where(r => orderNumber <= 0 || r.OrderId == orderNumber)
            .Where(r => string.IsNullOrEmpty(sourceOrderId) || r.SourceOrderId == sourceOrderId)
            .OrderBy(r => r.Id).Select(r => E("int", r.Id)).ToList();

    [SoapOperation("RMA_GetIDs")]
    public static object? GetIDs(SoapCall c)
    {
        var o = c.Arg("options") ?? throw new SoapFault("No RMA options.");
        return Find(c, o.Element(Api + "ProductId")?.Value, int.Parse(o.Element(Api + "OrderNumber")?.Value ?? "0"), o.Element(Api + "OrderSourceOrderId")?.Value);
    }

    [SoapOperation("RMA_GetOrderIDs")]
    public static object? GetOrderIDs(SoapCall c) => Find(c, c.Str("ProductId"), c.Int("OrderNumber"), null);

    [SoapOperation("RMA_GetRMAs")]
    public static object? GetRMAs(SoapCall c) =>
        Array("x", "RMAData", c.Ints("IDs").Select(id => c.Store.Rmas.FirstOrDefault(r => r.Id == id)).Select(r => r is null ? null : (object)Data(c.Store, r))).Elements().ToList();

    public static System.Xml.Linq.XElement?[] Data(Store store, Rma r) =>
    [
        Array("Items", "RMAItem", r.Items.Select(i => (object?)new[]
        {
            E("ID", i.Id), E("RMAID", r.Id), E("OriginalOrderID", r.OrderId), E("OriginalOrderItemID", i.OrderItemId),
            E("QtyReturned", i.QtyReturned), E("QtyReceived", i.QtyReceived), E("ReturnReason", i.Reason),
            E("ReturnResolution", i.Resolution), E("ProblemDescription", i.Problem),
        })),
        E("RMA", new[]
        {
            E("ID", r.Id), E("StatusCode", r.Status), E("CustomerID", r.CustomerId), E("CreatedOn", r.CreatedOn),
            E("LastUpdatedOn", r.LastUpdatedOn), E("CreatedForOrderID", r.OrderId),
        }),
        Dictionary("ReturnReasonCodes", "int", "string", store.ReturnReasons),
        Array("Notes", "RMANote", r.Notes.Select(n => (object?)new[] { E("RMAID", r.Id), E("Note", n) })),
        Array("OriginalItems", "OrderItem", r.Items.Select(i => (object?)new[]
        {
            E("ID", i.OrderItemId), E("OrderID", r.OrderId), E("ProductID", i.Sku), E("ProductName", i.Name), E("Qty", i.QtyReturned),
        })),
        Array("OriginalOrderIDs", "string", [r.OrderId.ToString()]),
        Array("OriginalOrderSourceOrderIDs", "string", r.SourceOrderId is null ? [] : [r.SourceOrderId]),
        E("CustomerName", r.CustomerName),
    ];
}
