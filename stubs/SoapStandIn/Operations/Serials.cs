// Stand-in for ReceiveBridge's SOAP services: the serial numbers of received products.
using static SoapStandIn.Soap;

namespace SoapStandIn;

public static class SerialOperations
{
    /// <summary>The serials of the product that are already used; always a (possibly empty) list.</summary>
    [SoapOperation("PurchaseItem_SerialNumbersNew_LookUp")]
    public static object? LookUp(SoapCall c)
    {
        var sku = c.Str("ProductID") ?? "";
        var wanted = c.Strings("SerialNumbers");
        return c.Store.Serials.Where(s => s.Sku.Equals(sku, StringComparison.OrdinalIgnoreCase) && wanted.Contains(s.SerialNumber))
            .Select(s => E("LookedUpSerialNumber", new[] { E("ProductID", s.Sku), E("SerialNumber", s.SerialNumber), E("PurchaseID", s.PurchaseId), E("PurchaseReceiveID", s.PurchaseReceiveId) }))
            .ToList();
    }

    /// <summary>Deletes the serials of toDelete, then adds those of toReAdd.</summary>
    [SoapOperation("PurchaseItem_SerialNumbersNew_UpdateMultiple")]
    public static object? UpdateMultiple(SoapCall c)
    {
        ReceivingOperations.DeleteSerials(c, "toDelete");
        c.Store.Serials.AddRange((c.Arg("toReAdd")?.Elements() ?? []).Select(ReceivingOperations.ReadSerial));
        return true;
    }
}
