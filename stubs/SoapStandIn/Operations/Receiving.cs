// Stand-in for ReceiveBridge's SOAP services: receiving a purchase order (the order with its products,
// receive locks, notes, bins, receivings, serials, sessions, inventory jobs, closing) and the orders
// service's product codes, product information and backorder picklists.
using System.Globalization;
using System.Xml.Linq;
using static SoapStandIn.Soap;

namespace SoapStandIn;

public static class ReceivingOperations
{
    static KeyValuePair<string, T> KV<T>(string key, T value) => KeyValuePair.Create(key, value);

    internal static PurchaseOrder Po(SoapCall c, int id) =>
        c.Store.PurchaseOrders.FirstOrDefault(p => p.Id == id) ?? throw new SoapFault($"Purchase order # {id} does not exist.");

    static decimal Dec(XElement e, string name) => decimal.Parse(e.Element(Api + name)?.Value ?? "0", CultureInfo.InvariantCulture);
    static int Int(XElement e, string name) => int.Parse(e.Element(Api + name)?.Value ?? "0", CultureInfo.InvariantCulture);

    /// <summary>The UPCs assigned to the products of a purchase order besides those of its items.</summary>
    public static IEnumerable<KeyValuePair<string, string?>> AssignedUpcs(Store store, PurchaseOrder p) =>
        p.Items.Select(i => i.Sku).Distinct().SelectMany(s => store.ProductOf(s).Upcs.Select(u => KV(s, (string?)u)));

    public static string? UpcOf(Store store, string sku) =>
        store.ProductOf(sku).Upcs.FirstOrDefault() ?? store.PurchaseOrders.SelectMany(p => p.Items).FirstOrDefault(i => i.Sku == sku && i.Upc != null)?.Upc;

    static string NameOf(Store store, string sku) =>
        store.PurchaseOrders.SelectMany(p => p.Items).FirstOrDefault(i => i.Sku.Equals(sku, StringComparison.OrdinalIgnoreCase))?.Name ?? "";

    static XElement?[] Information(Store store, Product x) =>
    [
        E("ProductID", x.Sku), E("ProductName", NameOf(store, x.Sku)), E("Weight", x.Weight), E("ShipWeight", x.ShipWeight),
        E("Height", x.Height), E("Length", x.Length), E("Width", x.Width), E("LocationNotes", x.LocationNotes), E("QtyOnHand", x.Qoh),
    ];

    static XElement?[] Serial(Serial s) =>
        [E("PurchaseID", s.PurchaseId), E("ProductID", s.Sku), E("PurchaseReceiveID", s.PurchaseReceiveId), E("SerialNumber", s.SerialNumber)];

    internal static XElement?[] ReceiveElements(Receive r) =>
    [
        E("ReceiveSessionID", r.SessionId), E("WarehouseID", r.WarehouseId), E("LocationBinName", r.BinName), E("Id", r.Id),
        E("PurchaseID", r.PurchaseId), E("PurchaseItemID", r.PurchaseItemId), E("ReceivedOn", r.ReceivedOn), E("ReceivedBy", r.ReceivedBy),
        E("ProductID", r.Sku), E("QtyReceived", r.Qty),
    ];

    static XElement?[] NoteElements(Note n) => [E("ID", n.Id), E("PurchaseID", n.RefId), E("CreatedOn", n.CreatedOn), E("Note", n.Text), E("CreatedBy", n.CreatedBy)];

    /// <summary>A purchase order with what receiving shows of its products, bins in the warehouse, serials, receivings and notes; none for an unknown ID.</summary>
    [SoapOperation("GetPurchaseOrderInfo")]
    public static object? GetPurchaseOrderInfo(SoapCall c) =>
        c.Store.PurchaseOrders.FirstOrDefault(x => x.Id == c.Int("PurchaseID")) is { } p ? OrderInfo(c.Store, p, c.Int("WarehouseID")) : null;

    /// <summary>What GetPurchaseOrderInfo and GetPurchaseOrderInfos send of a purchase order; the bins of the warehouse given, or of all with 0.</summary>
    public static XElement?[] OrderInfo(Store s, PurchaseOrder p, int warehouse)
    {
        var products = p.Items.Select(i => i.Sku).Distinct(StringComparer.OrdinalIgnoreCase).Select(s.ProductOf).ToList();
        int Backordered(Product x) => s.Backorders.Where(b => b.Sku == x.Sku).Sum(b => b.Qty);
        var bins = products.Select(x => s.Bins.Where(b => x.Bins.Contains(b.Name) && (warehouse <= 0 || b.WarehouseId == warehouse)).ToList()).ToList();
        return PurchaseOrderOperations.Info(s, p).Concat(
        [
            Dictionary("ProductEANs", "string", "string", products.Where(x => x.Ean != null).Select(x => KV(x.Sku, x.Ean))),
            Dictionary("ProductAliases", "string", "string", products.SelectMany(x => x.Aliases.Select(a => KV(x.Sku, a)))),
            Dictionary("ProductShadowOfs", "string", "string", products.Where(x => x.ShadowOf != null).Select(x => KV(x.Sku, x.ShadowOf))),
            Dictionary("FBASKUs", "string", "string", products.Where(x => x.Fnsku != null).Select(x => KV(x.Sku, x.Fnsku))),
            Dictionary("ProductLocationNotes", "string", "string", products.Where(x => x.LocationNotes != null).Select(x => KV(x.Sku, x.LocationNotes))),
            Dictionary("ProductRequireSerialNumber", "string", "boolean", products.Select(x => KV(x.Sku, x.RequireSerial))),
            Dictionary("UseDefaultSerialNumberLength", "string", "boolean", products.Select(x => KV(x.Sku, x.SerialLength == 0))),
            Dictionary("ProductSerialNumberLength", "string", "int", products.Select(x => KV(x.Sku, x.SerialLength))),
            Dictionary("ProductQuantityOnHand", "string", "int", products.Select(x => KV(x.Sku, x.Qoh))),
            Dictionary("ProductActive", "string", "ProductStatus", products.Select(x => KV(x.Sku, x.Active ? "Active" : "Inactive"))),
            Dictionary("ProductUnshippedBackOrderQtyMapSQL", "string", "int", products.Select(x => KV(x.Sku, Backordered(x)))),
            Array("ProductInformation", "POProductInformation", products.Select(x => (object?)Information(s, x))),
            new XElement(Api + "WarehouseBins", Array("Keys", "string", products.Select(x => (object?)x.Sku)),
                new XElement(Api + "Values", bins.Select(list => Array("ArrayOfProductWarehouseBin", "ProductWarehouseBin", list.Select(b => (object?)new[]
                {
                    E("BinName", b.Name), E("WarehouseID", b.WarehouseId), E("BinID", b.Id),
                }))))),
            Array("SerialsNew", "PurchaseItemReceiveSerial", s.Serials.Where(x => x.PurchaseId == p.Id).Select(x => (object?)Serial(x))),
            Array("Receives", "PurchaseItemReceive", s.Receives.Where(r => r.PurchaseId == p.Id).Select(r => (object?)ReceiveElements(r))),
            Array("VendorNotes", "Notes", s.VendorNotes.Where(n => n.RefId == p.VendorId).Select(n => (object?)new[] { E("Note", n.Text), E("CreatedOn", n.CreatedOn) })),
            Array("Notes", "PurchaseNote", s.PurchaseNotes.Where(n => n.RefId == p.Id).Select(n => (object?)NoteElements(n))),
            Array("CrossDockInfos", "POCrossDockInfo", products.Where(x => Backordered(x) > 0 || x.FbaQty > 0).Select(x => (object?)new[]
            {
                E("ProductID", x.Sku), E("OrderedQty", Backordered(x)), E("FBAQty", x.FbaQty),
            })),
        ]).ToArray();
    }

    static XElement?[] LockStatus(Store store, int poId, ReceiveLock? l)
    {
        var left = l is null ? 0m : (decimal)Math.Max(0, (l.Until - DateTime.Now).TotalMinutes);
        return
        [
            E("POId", poId), E("RemainingMinutes", (int)Math.Ceiling(left)), E("RemainingMinutesTotal", Math.Round(left, 2)),
            E("LockedBy", l?.UserId ?? 0), E("UserEmail", store.Users.FirstOrDefault(u => u.Id == l?.UserId)?.UserName),
        ];
    }

    /// <summary>Locks the order for the caller for the minutes asked, unless another user holds an unexpired lock; answers who holds it.</summary>
    [SoapOperation("ReceiveLock_Acquire")]
    public static object? ReceiveLockAcquire(SoapCall c)
    {
        var id = c.Int("POID");
        var held = c.Store.Locks.FirstOrDefault(l => l.PoId == id && l.Until > DateTime.Now);
        if (held is null || held.UserId == c.User!.Id)
        {
            c.Store.Locks.RemoveAll(l => l.PoId == id);
            c.Store.Locks.Add(held = new ReceiveLock { PoId = id, UserId = c.User!.Id, Until = DateTime.Now.AddMinutes(c.Int("Minutes")) });
        }
        return LockStatus(c.Store, id, held);
    }

    /// <summary>Drops the caller's lock of the order; another user's lock stays.</summary>
    [SoapOperation("ReceiveLock_Release")]
    public static object? ReceiveLockRelease(SoapCall c)
    {
        var id = c.Int("POID");
        c.Store.Locks.RemoveAll(l => l.PoId == id && l.UserId == c.User!.Id);
        return LockStatus(c.Store, id, c.Store.Locks.FirstOrDefault(l => l.PoId == id && l.Until > DateTime.Now));
    }

    [SoapOperation("PurchaseNote_GetAll")]
    public static object? PurchaseNoteGetAll(SoapCall c) =>
        c.Store.PurchaseNotes.Where(n => n.RefId == c.Int("PurchaseOrderId")).Select(n => E("PurchaseNote", NoteElements(n))).ToList();

    [SoapOperation("PurchaseNote_Add")]
    public static object? PurchaseNoteAdd(SoapCall c)
    {
        var text = c.Str("txtNewNote");
        if (string.IsNullOrWhiteSpace(text)) throw new SoapFault("The note is empty.");
        var note = new Note { Id = Store.NextId(c.Store.PurchaseNotes.Select(n => n.Id)), RefId = Po(c, c.Int("PurchaseOrderId")).Id, Text = text, CreatedOn = DateTime.Now, CreatedBy = c.User!.Id };
        c.Store.PurchaseNotes.Add(note);
        return NoteElements(note);
    }

    [SoapOperation("Products_GetPOInformation")]
    public static object? ProductsGetPOInformation(SoapCall c) => Information(c.Store, c.Store.ProductOf(c.Str("sku") ?? ""));

    [SoapOperation("WarehouseBin_GetByName")]
    public static object? WarehouseBinGetByName(SoapCall c)
    {
        var bin = c.Store.Bins.FirstOrDefault(b => b.Name.Equals(c.Str("BinName")?.Trim(), StringComparison.OrdinalIgnoreCase) && b.WarehouseId == c.Int("WarehouseID"));
        return bin is null ? null : new[] { E("ID", bin.Id), E("BinName", bin.Name), E("WarehouseID", bin.WarehouseId) };
    }

    /// <summary>Adds the received units to their items (and to the products' stock); a named bin must be one of the warehouse.</summary>
    [SoapOperation("PurchaseItemReceive_AddNew2")]
    public static object? PurchaseItemReceiveAddNew2(SoapCall c)
    {
        var request = c.Arg("receive") ?? throw new SoapFault("No receive request.");
        var p = Po(c, Int(request, "PurchaseID"));
        var done = new List<Receive>();
        foreach (var x in request.Element(Api + "Products")?.Elements() ?? [])
        {
            var item = p.Items.FirstOrDefault(i => i.Id == Int(x, "PurchaseItemID")) ?? throw new SoapFault($"Item {Int(x, "PurchaseItemID")} is not on purchase order # {p.Id}.");
            var warehouse = Int(x, "WarehouseID");
            var bin = x.Element(Api + "BinName")?.Value;
            if (!string.IsNullOrEmpty(bin) && !c.Store.Bins.Any(b => b.Name.Equals(bin, StringComparison.OrdinalIgnoreCase) && b.WarehouseId == warehouse))
                throw new SoapFault($"Bin '{bin}' does not exist in warehouse {warehouse}.");
            var qty = Int(x, "QtyReceived");
            item.QtyReceived += qty;
            c.Store.ProductOf(item.Sku).Qoh += qty;
            var receive = new Receive
            {
                Id = Store.NextId(c.Store.Receives.Select(r => r.Id)), PurchaseId = p.Id, PurchaseItemId = item.Id, Sku = item.Sku, Qty = qty,
                WarehouseId = warehouse, BinName = bin, ReceivedOn = DateTime.Now, ReceivedBy = c.User!.Id,
            };
            c.Store.Receives.Add(receive);
            done.Add(receive);
        }
        if (p.Status is "Ordered" or "PartiallyReceived" or "Pending") p.Status = p.FullyReceived ? "Received" : "PartiallyReceived";
        return done.Select(r => E("PurchaseItemReceive", ReceiveElements(r))).ToList();
    }

    internal static Serial ReadSerial(XElement e) => new()
    {
        Sku = e.Element(Api + "ProductID")?.Value ?? "", SerialNumber = e.Element(Api + "SerialNumber")?.Value ?? "",
        PurchaseId = Int(e, "PurchaseID"), PurchaseReceiveId = Int(e, "PurchaseReceiveID"),
    };

    /// <summary>Keeps the serials of received units; a serial the product already has is refused.</summary>
    [SoapOperation("PurchaseItem_SerialNumbersNew_SaveMultiple")]
    public static object? SerialsSaveMultiple(SoapCall c)
    {
        var serials = (c.Arg("serials")?.Elements() ?? []).Select(ReadSerial).ToList();
        foreach (var s in serials)
            if (c.Store.Serials.FirstOrDefault(x => x.Sku.Equals(s.Sku, StringComparison.OrdinalIgnoreCase) && x.SerialNumber == s.SerialNumber) is { } used)
                throw new SoapFault($"The serial number {s.SerialNumber} is already used in PO # {used.PurchaseId}.");
        c.Store.Serials.AddRange(serials);
        return true;
    }

    [SoapOperation("PurchaseItem_SerialNumbersNew_Get")]
    public static object? SerialsGet(SoapCall c) =>
        c.Store.Serials.Where(s => s.PurchaseReceiveId == c.Int("PurchaseReceiveID") && s.Sku.Equals(c.Str("ProductID"), StringComparison.OrdinalIgnoreCase))
            .Select(s => E("PurchaseItemReceiveSerial", Serial(s))).ToList();

    [SoapOperation("PurchaseItem_SerialNumbersNew_DeleteMultiple")]
    public static object? SerialsDeleteMultiple(SoapCall c)
    {
        DeleteSerials(c, "list");
        return true;
    }

    /// <summary>Drops the kept serials that the argument's serials name (product, number and receiving).</summary>
    internal static void DeleteSerials(SoapCall c, string argument)
    {
        foreach (var d in (c.Arg(argument)?.Elements() ?? []).Select(ReadSerial))
            c.Store.Serials.RemoveAll(s => s.Sku == d.Sku && s.SerialNumber == d.SerialNumber && s.PurchaseReceiveId == d.PurchaseReceiveId);
    }

    /// <summary>A receive session of the order; it takes the order's receivings that no session has yet.</summary>
    [SoapOperation("ReceiveSession_AddNew")]
    public static object? ReceiveSessionAddNew(SoapCall c)
    {
        var request = c.Arg("Session") ?? throw new SoapFault("No session.");
        var session = new Session
        {
            Id = Store.NextId(c.Store.Sessions.Select(x => x.Id)), PurchaseId = Po(c, Int(request, "PurchaseID")).Id,
            InvoiceNumber = request.Element(Api + "ReceiveInvoiceNumber")?.Value, ReceivedOn = DateTime.Now, ReceivedBy = c.User!.Id,
        };
        c.Store.Sessions.Add(session);
        foreach (var r in c.Store.Receives.Where(r => r.PurchaseId == session.PurchaseId && r.SessionId == 0)) r.SessionId = session.Id;
        return new[] { E("ID", session.Id), E("PurchaseID", session.PurchaseId), E("ReceivedOn", session.ReceivedOn), E("ReceivedBy", session.ReceivedBy), E("ReceiveInvoiceNumber", session.InvoiceNumber) };
    }

    [SoapOperation("QueueJobForInventoryCalcuation")]
    public static object? QueueJobForPO(SoapCall c)
    {
        c.Store.QueuedJobs.Add($"PO {c.Int("PONumber")}");
        return c.Store.QueuedJobs.Count;
    }

    [SoapOperation("QueueJobForInventoryCalculationSKUs")]
    public static object? QueueJobForSKUs(SoapCall c)
    {
        c.Store.QueuedJobs.Add("SKUs " + string.Join(",", c.Strings("SKUs")));
        return new[] { E("JobID", c.Store.QueuedJobs.Count), E("OtherJobs", 0) };
    }

    /// <summary>The order's header, as GetPurchaseOrderInfo gives it.</summary>
    [SoapOperation("GetPurchaseOrder")]
    public static object? GetPurchaseOrder(SoapCall c) => PurchaseOrderOperations.Info(c.Store, Po(c, c.Int("POId")))[0]!.Elements();

    /// <summary>Takes the status of the order sent; one closed by hand becomes Closed.</summary>
    [SoapOperation("UpdatePurchaseOrder")]
    public static object? UpdatePurchaseOrder(SoapCall c)
    {
        var po = c.Arg("po") ?? throw new SoapFault("No purchase order.");
        var p = Po(c, Int(po, "ID"));
        p.Status = po.Element(Api + "IsPOManuallyClosed")?.Value == "true" ? "Closed" : po.Element(Api + "Status")?.Value ?? p.Status;
        return true;
    }

    /// <summary>Adds a UPC or an alias to a product, unless another product already uses the code.</summary>
    [SoapOperation("AssignProductCode")]
    public static object? AssignProductCode(SoapCall c)
    {
        var code = c.Str("code")?.Trim() ?? "";
        var product = c.Store.ProductOf(c.Str("productID") ?? "");
        if (code.Length == 0) throw new SoapFault("The code is empty.");
        var owner = c.Store.PurchaseOrders.SelectMany(p => p.Items).Where(i => i.Upc == code || i.Sku.Equals(code, StringComparison.OrdinalIgnoreCase)).Select(i => i.Sku)
            .Concat(c.Store.Products.Where(p => p.Upcs.Contains(code) || p.Aliases.Contains(code) || p.Ean == code).Select(p => p.Sku)).FirstOrDefault();
        if (owner != null && !owner.Equals(product.Sku, StringComparison.OrdinalIgnoreCase)) throw new SoapFault($"The code {code} already belongs to product {owner}.");
        (c.Arg("asAlias")?.Value == "true" ? product.Aliases : product.Upcs).Add(code);
        return true;
    }

    [SoapOperation("UpdateProductInformation")]
    public static object? UpdateProductInformation(SoapCall c)
    {
        var product = c.Store.ProductOf(c.Str("productID") ?? "");
        (product.Weight, product.ShipWeight) = (Dec(c.Request, "weight"), Dec(c.Request, "shipWeight"));
        (product.Height, product.Length, product.Width) = (Dec(c.Request, "height"), Dec(c.Request, "length"), Dec(c.Request, "width"));
        product.LocationNotes = c.Str("locationNotes");
        return true;
    }

    /// <summary>A picklist of the orders that wait for the products; 0 when none does.</summary>
    [SoapOperation("CreateBackorderPicklist")]
    public static object? CreateBackorderPicklist(SoapCall c)
    {
        var skus = c.Strings("productIDs");
        var orders = c.Store.Backorders.Where(b => skus.Contains(b.Sku, StringComparer.OrdinalIgnoreCase)).ToList();
        if (orders.Count == 0) return 0;
        var picklist = new Picklist { Id = Store.NextId(c.Store.Picklists.Select(p => p.Id).Append(700)), Orders = orders };
        c.Store.Picklists.Add(picklist);
        return picklist.Id;
    }

    [SoapOperation("GetPicklistOrders")]
    public static object? GetPicklistOrders(SoapCall c) =>
        (c.Store.Picklists.FirstOrDefault(p => p.Id == c.Int("picklistID"))?.Orders ?? [])
            .Select(o => E("PicklistOrder", new[] { E("OrderID", o.OrderId), E("ProductID", o.Sku), E("Qty", o.Qty) })).ToList();
}
