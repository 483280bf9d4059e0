// Stand-in for ReceiveBridge's SOAP services: what receiving keeps beside the purchase orders
// (products, bins, backorders, notes, receive locks, receivings, sessions, queued jobs, picklists).
namespace SoapStandIn;

public partial class PurchaseItem
{
    public string? Notes { get; set; }
}

public class Product
{
    public string Sku { get; set; } = "";
    public List<string> Upcs { get; set; } = [];
    public string? Ean { get; set; }
    public List<string> Aliases { get; set; } = [];
    public string? ShadowOf { get; set; }
    public bool Active { get; set; } = true;
    public bool RequireSerial { get; set; }
    public int SerialLength { get; set; }
    public int Qoh { get; set; }
    public int FbaQty { get; set; }
    public string? Fnsku { get; set; }
    public decimal Weight { get; set; }
    public decimal ShipWeight { get; set; }
    public decimal Height { get; set; }
    public decimal Length { get; set; }
    public decimal Width { get; set; }
    public string? LocationNotes { get; set; }
    public List<string> Bins { get; set; } = [];
}

public class Bin { public int Id { get; set; } public string Name { get; set; } = ""; public int WarehouseId { get; set; } }
public class Backorder { public int OrderId { get; set; } public string Sku { get; set; } = ""; public int Qty { get; set; } }
public class Note { public int Id { get; set; } public int RefId { get; set; } public string Text { get; set; } = ""; public DateTime CreatedOn { get; set; } public int CreatedBy { get; set; } }
public class ReceiveLock { public int PoId { get; set; } public int UserId { get; set; } public DateTime Until { get; set; } }

public class Receive
{
    public int Id { get; set; }
    public int PurchaseId { get; set; }
    public int PurchaseItemId { get; set; }
    public string Sku { get; set; } = "";
    public int Qty { get; set; }
    public int WarehouseId { get; set; }
    public string? BinName { get; set; }
    public int SessionId { get; set; }
    public DateTime ReceivedOn { get; set; }
    public int ReceivedBy { get; set; }
}

public class Session { public int Id { get; set; } public int PurchaseId { get; set; } public string? InvoiceNumber { get; set; } public DateTime ReceivedOn { get; set; } public int ReceivedBy { get; set; } }
public class Picklist { public int Id { get; set; } public List<Backorder> Orders { get; set; } = []; }
public class RmaReceive { public int RmaId { get; set; } public int RmaItemId { get; set; } public string Sku { get; set; } = ""; public int Qty { get; set; } public int WarehouseId { get; set; } public string? Serials { get; set; } }

public partial class Store
{
    public List<Product> Products { get; set; } = [];
    public List<Bin> Bins { get; set; } = [];
    public List<Backorder> Backorders { get; set; } = [];
    public List<Note> PurchaseNotes { get; set; } = [];
    public List<Note> VendorNotes { get; set; } = [];
    public List<ReceiveLock> Locks { get; set; } = [];
    public List<Receive> Receives { get; set; } = [];
    public List<Session> Sessions { get; set; } = [];
    public List<string> QueuedJobs { get; set; } = [];
    public List<Picklist> Picklists { get; set; } = [];
    public List<RmaReceive> RmaReceives { get; set; } = [];

    /// <summary>The product of a SKU; one with no settings of its own when the seed names none.</summary>
    public Product ProductOf(string sku)
    {
        var product = Products.FirstOrDefault(p => p.Sku.Equals(sku, StringComparison.OrdinalIgnoreCase));
        if (product is null) Products.Add(product = new Product { Sku = sku });
        return product;
    }

    public static int NextId(IEnumerable<int> ids) => ids.DefaultIfEmpty(0).Max() + 1;
}
