// Stand-in for ReceiveBridge's SOAP services: what the stand-in keeps, loaded from seed.json.
using System.Text.Json;

namespace SoapStandIn;

public class User { public int Id { get; set; } public string UserName { get; set; } = ""; public string Password { get; set; } = ""; }
public class Named { public int Id { get; set; } public string Name { get; set; } = ""; }
public class Location { public int Id { get; set; } public string Name { get; set; } = ""; public int WarehouseId { get; set; } }
public class Station { public int Id { get; set; } public string Name { get; set; } = ""; public int LocationId { get; set; } }

public partial class PurchaseItem
{
    public int Id { get; set; }
    public string Sku { get; set; } = "";
    public string Name { get; set; } = "";
    public string? Upc { get; set; }
    public string? VendorSku { get; set; }
    public int QtyOrdered { get; set; }
    public int QtyReceived { get; set; }
    public decimal UnitPrice { get; set; }
}

public class PurchaseOrder
{
    public int Id { get; set; }
    public string Type { get; set; } = "PurchaseOrder";
    public string Title { get; set; } = "";
    public int VendorId { get; set; }
    public string? VendorInvoiceNumber { get; set; }
    public int BuyerId { get; set; }
    public int CompanyId { get; set; }
    public int WarehouseId { get; set; }
    public DateTime CreatedOn { get; set; }
    public DateTime DateOrdered { get; set; }
    public string Status { get; set; } = "Ordered";
    public string Priority { get; set; } = "Normal";
    public bool Approved { get; set; }
    public string ShippingStatus { get; set; } = "NotShipped";
    public string PaymentStatus { get; set; } = "Unpaid";
    public decimal Shipping { get; set; }
    public decimal Paid { get; set; }
    public List<PurchaseItem> Items { get; set; } = [];

    public decimal GrandTotal => Items.Sum(i => i.QtyOrdered * i.UnitPrice) + Shipping;
    public bool FullyReceived => Items.Count > 0 && Items.All(i => i.QtyReceived >= i.QtyOrdered);
    public string ReceivingStatus => FullyReceived ? "Received" : Items.Any(i => i.QtyReceived > 0) ? "PartiallyReceived" : "NotReceived";
}

public class RmaItem
{
    public int Id { get; set; }
    public int OrderItemId { get; set; }
    public string Sku { get; set; } = "";
    public string Name { get; set; } = "";
    public int QtyReturned { get; set; }
    public int QtyReceived { get; set; }
    public int Reason { get; set; }
    public string Resolution { get; set; } = "Refund";
    public string? Problem { get; set; }
}

public class Rma
{
    public int Id { get; set; }
    public int OrderId { get; set; }
    public string? SourceOrderId { get; set; }
    public int CustomerId { get; set; }
    public string CustomerName { get; set; } = "";
    public string Status { get; set; } = "Open";
    public DateTime CreatedOn { get; set; }
    public DateTime LastUpdatedOn { get; set; }
    public List<RmaItem> Items { get; set; } = [];
    public List<string> Notes { get; set; } = [];
}

public class Serial
{
    public string Sku { get; set; } = "";
    public string SerialNumber { get; set; } = "";
    public int PurchaseId { get; set; }
    public int PurchaseReceiveId { get; set; }
}

public partial class Store
{
    public List<User> Users { get; set; } = [];
    public List<Location> Locations { get; set; } = [];
    public List<Station> Stations { get; set; } = [];
    public List<Named> Warehouses { get; set; } = [];
    public List<Named> Vendors { get; set; } = [];
    public List<Named> Buyers { get; set; } = [];
    public List<Named> Companies { get; set; } = [];
    public List<string> Features { get; set; } = [];
    public bool UseOneOrderChunks { get; set; }
    public Dictionary<int, string> ReturnReasons { get; set; } = [];
    public List<PurchaseOrder> PurchaseOrders { get; set; } = [];
    public List<Rma> Rmas { get; set; } = [];
    public List<Serial> Serials { get; set; } = [];

    public static Store Load(string path) =>
        JsonSerializer.Deserialize<Store>(File.ReadAllText(path), new JsonSerializerOptions { PropertyNameCaseInsensitive = true })
        ?? throw new InvalidDataException($"No data in {path}");

    public string VendorName(int id) => Vendors.FirstOrDefault(v => v.Id == id)?.Name ?? "";
}
