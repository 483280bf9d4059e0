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
        Serial Read(System.Xml.Linq.XElement e) => new()
        {
            Sku = e.Element(Api + "ProductID")?.Value ?? "",
            SerialNumber = e.Element(Api + "SerialNumber")?.Value ?? "",
            PurchaseId = int.Parse(e.Element(Api + "PurchaseID")?.Value ?? "0"),
            PurchaseReceiveId = int.Parse(e.Element(Api + "PurchaseReceiveID")?.Value ?? "0"),
        };
        foreach (var d in (c.Arg("toDelete")?.Elements() ?? []).Select(Read))
            c.Store.Serials.RemoveAll(s => s.Sku == d.Sku && s.SerialNumber == d.SerialNumber && s.PurchaseReceiveId == d.PurchaseReceiveId);
        c.Store.Serials.AddRange((c.Arg("toReAdd")?.Elements() ?? []).Select(Read));
        return true;
    }
}
