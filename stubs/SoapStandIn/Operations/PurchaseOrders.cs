// Stand-in for ReceiveBridge's SOAP services: searching purchase orders and reading them.
using System.Globalization;
using static SoapStandIn.Soap;

namespace SoapStandIn;

public static class PurchaseOrderOperations
{
    static readonly CultureInfo[] DateCultures = [CultureInfo.InvariantCulture, new("en-US"), new("en-GB"), CultureInfo.CurrentCulture];

    /// <summary>A date as the client writes it (its own short date format); null when absent.</summary>
    static DateTime? ParseDate(string? text)
    {
        if (string.IsNullOrWhiteSpace(text)) return null;
        foreach (var culture in DateCultures)
            if (DateTime.TryParse(text, culture, DateTimeStyles.None, out var d)) return d.Date;
        throw new SoapFault($"'{text}' is not a date.");
    }

    static int Opt(System.Xml.Linq.XElement o, string name, int def) =>
        int.TryParse(o.Element(Api + name)?.Value, out var v) ? v : def;

    static string? OptStr(System.Xml.Linq.XElement o, string name) =>
        o.Element(Api + name)?.Value is { Length: > 0 } s ? s : null;

    /// <summary>
    /// The IDs of the purchase orders that pass the search options. Received 1 keeps the fully
    /// received orders and 0 the others; a status, priority or type of -1, and a buyer or company
    /// of 0, set no filter.
    /// </summary>
    [SoapOperation("FindPurchaseOrders")]
    public static object? FindPurchaseOrders(SoapCall c)
    {
        var o = c.Arg("Options") ?? throw new SoapFault("No search options.");
        IEnumerable<PurchaseOrder> pos = c.Store.PurchaseOrders;
        var received = Opt(o, "Received", -1);
        if (received >= 0) pos = pos.Where(p => p.FullyReceived == (received == 1));
        var status = Opt(o, "POStatus", -1);
        if (status >= 0) pos = pos.Where(p => p.Status == Enum("PurchaseStatus", status));
        var type = Opt(o, "POtype", -1);
        if (type >= 0) pos = pos.Where(p => p.Type == Enum("POTypeType", type));
        var buyer = Opt(o, "Buyer", 0);
        if (buyer > 0) pos = pos.Where(p => p.BuyerId == buyer);
        var company = Opt(o, "AmazonMerchantID", 0);
        if (company > 0) pos = pos.Where(p => p.CompanyId == company);
        if (o.Element(Api + "FilterByWarehouse")?.Value == "true")
            pos = pos.Where(p => p.WarehouseId == Opt(o, "WarehouseID", 0));
        if (OptStr(o, "VendorName") is { } vendor) pos = pos.Where(p => c.Store.VendorName(p.VendorId) == vendor);
        if (OptStr(o, "VendorInvoiceNo") is { } invoice)
            pos = pos.Where(p => p.VendorInvoiceNumber?.Contains(invoice, StringComparison.OrdinalIgnoreCase) == true);
        if (OptStr(o, "PONumber") is { } number) pos = pos.Where(p => p.Id.ToString() == number.Trim());
        if (OptStr(o, "ProductID") is { } sku)
            pos = pos.Where(p => p.Items.Any(i => i.Sku.Equals(sku, StringComparison.OrdinalIgnoreCase) || i.Upc == sku));
        if (OptStr(o, "ProductNameKeywords") is { } keywords)
        {
            var words = keywords.Split(' ', StringSplitOptions.RemoveEmptyEntries);
            pos = pos.Where(p => p.Items.Any(i => words.All(w => i.Name.Contains(w, StringComparison.OrdinalIgnoreCase))));
        }
        if (ParseDate(OptStr(o, "OrderDateFrom")) is { } from) pos = pos.Where(p => p.DateOrdered.Date >= from);
        if (ParseDate(OptStr(o, "OrderDateTo")) is { } to) pos = pos.Where(p => p.DateOrdered.Date <= to);
        return pos.OrderBy(p => p.Id).Select(p => E("int", p.Id)).ToList();
    }

    /// <summary>The name of an enum member of the proxy's schema, by its number.</summary>
    static string Enum(string type, int value) => type switch
    {
        "POTypeType" => value switch { 0 => "PurchaseOrder", 1 => "CreditMemo", _ => "" },
        "PurchaseStatus" => value switch { 0 => "Pending", 1 => "Ordered", 2 => "PartiallyReceived", 3 => "Received", 4 => "Closed", 5 => "Cancelled", _ => "" },
        _ => "",
    };

    /// <summary>The purchase orders of the IDs, in their order, with the bins of each order's warehouse; an unknown ID gives a nil item.</summary>
    [SoapOperation("GetPurchaseOrderInfos")]
    public static object? GetPurchaseOrderInfos(SoapCall c) =>
        Array("x", "PurchaseOrderInfo", c.Ints("ids").Select(id => c.Store.PurchaseOrders.FirstOrDefault(p => p.Id == id)).Select(p => p is null ? null : (object)ReceivingOperations.OrderInfo(c.Store, p, p.WarehouseId))).Elements().ToList();

    public static System.Xml.Linq.XElement?[] Info(Store store, PurchaseOrder p) =>
    [
        E("Purchase", new[]
        {
            E("ID", p.Id), E("POType", p.Type), E("PurchaseTitle", p.Title), E("VendorID", p.VendorId),
            E("VendorInvoiceNumber", p.VendorInvoiceNumber), E("CreatedOn", p.CreatedOn), E("DateOrdered", p.DateOrdered),
            E("Status", p.Status), E("Priority", p.Priority), E("Approved", p.Approved), E("ShippingStatus", p.ShippingStatus),
            E("ReceivingStatus", p.ReceivingStatus), E("PaymentStatus", p.PaymentStatus), E("ShippingTotal", p.Shipping),
            E("GrandTotal", p.GrandTotal), E("TotalBalance", p.GrandTotal - p.Paid), E("DefaultWarehouseID", p.WarehouseId),
            E("CompanyID", p.CompanyId),
        }),
        Array("Items", "PurchaseItem", p.Items.Select(i => (object?)new[]
        {
            E("ID", i.Id), E("PurchaseID", p.Id), E("ProductID", i.Sku), E("ProductName", i.Name),
            E("QtyOrdered", i.QtyOrdered), E("QtyReceived", i.QtyReceived), E("UnitPrice", i.UnitPrice), E("Notes", i.Notes),
        })),
        Dictionary("ProductUPCs", "string", "string", p.Items.Where(i => i.Upc != null).Select(i => KeyValuePair.Create(i.Sku, i.Upc)).Concat(ReceivingOperations.AssignedUpcs(store, p))),
        Dictionary("ProductVendorSKUs", "string", "string", p.Items.Where(i => i.VendorSku != null).Select(i => KeyValuePair.Create(i.Sku, i.VendorSku))),
        E("VendorName", store.VendorName(p.VendorId)),
        E("NumberOfProducts", p.Items.Count),
        E("NumberOfUnits", p.Items.Sum(i => i.QtyOrdered)),
        E("TotalItems", p.Items.Count),
        E("TotalQtyOrdered", p.Items.Sum(i => i.QtyOrdered)),
        E("TotalQtyReceived", p.Items.Sum(i => i.QtyReceived)),
    ];
}
