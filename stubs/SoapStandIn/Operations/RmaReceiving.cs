// Stand-in for ReceiveBridge's SOAP services: receiving an RMA (its items as receiving sees them and
// the receipt of returned units).
using static SoapStandIn.Soap;

namespace SoapStandIn;

public static class RmaReceivingOperations
{
    /// <summary>The items of an RMA with their products; none for an unknown RMA.</summary>
    [SoapOperation("RMAGetDetails")]
    public static object? RMAGetDetails(SoapCall c)
    {
        var r = c.Store.Rmas.FirstOrDefault(x => x.Id == c.Int("RMAID"));
        if (r is null) return null;
        return Array("Items", "RMAItemSummary", r.Items.Select(i =>
        {
            var product = c.Store.ProductOf(i.Sku);
            return (object?)new[]
            {
                E("RMAItemID", i.Id), E("RMAID", r.Id), E("ReturnedToWarehouseID", c.Int("ReturnedToWarehouseID")), E("ProductID", i.Sku),
                E("ProductName", i.Name), E("UPC", ReceivingOperations.UpcOf(c.Store, i.Sku)), E("OriginalOrderID", r.OrderId),
                E("OriginalOrderItemID", i.OrderItemId), E("ReturnReason", c.Store.ReturnReasons.GetValueOrDefault(i.Reason)),
                E("QtyReceived", i.QtyReceived), E("TotalQty", i.QtyReturned), E("IsRequireSerialScan", product.RequireSerial),
                E("SerialNumberLength", product.SerialLength), Array("Aliases", "string", product.Aliases),
            };
        }));
    }

    /// <summary>Receives returned units of an RMA item; no more than were returned. The RMA is Received once every unit is.</summary>
    [SoapOperation("RMA_ReceiveItem_New2")]
    public static object? ReceiveItem(SoapCall c)
    {
        var r = c.Store.Rmas.FirstOrDefault(x => x.Id == c.Int("RMAId")) ?? throw new SoapFault($"RMA # {c.Int("RMAId")} does not exist.");
        var item = r.Items.FirstOrDefault(i => i.Id == c.Int("RMAItemID")) ?? throw new SoapFault($"Item {c.Int("RMAItemID")} is not on RMA # {r.Id}.");
        var qty = c.Int("QtyToReceive");
        if (qty <= 0 || item.QtyReceived + qty > item.QtyReturned)
            throw new SoapFault($"Cannot receive {qty} of {item.Sku}: {item.QtyReturned - item.QtyReceived} left to receive.");
        item.QtyReceived += qty;
        c.Store.RmaReceives.Add(new RmaReceive { RmaId = r.Id, RmaItemId = item.Id, Sku = item.Sku, Qty = qty, WarehouseId = c.Int("WarehouseID"), Serials = c.Str("SerialsList") });
        r.LastUpdatedOn = DateTime.Now;
        if (r.Items.All(i => i.QtyReceived >= i.QtyReturned)) r.Status = "Received";
        return new[] { E("IsSuccess", true) };
    }
}
