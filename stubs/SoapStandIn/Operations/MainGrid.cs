// Stand-in for ReceiveBridge's SOAP services: what the main grid's row menu sends (notes, documents,
// changed or deleted receivings), kept so that a refresh or the record's web page shows it.
using System.Net;
using System.Xml.Linq;
using static SoapStandIn.Soap;

namespace SoapStandIn;

public class Receive
{
    public int Id { get; set; }
    public int PurchaseId { get; set; }
    public int PurchaseItemId { get; set; }
    public int Qty { get; set; }
    public DateTime ReceivedOn { get; set; }
    public int ReceivedBy { get; set; }
    public string? Bin { get; set; }
}

public class PurchaseNote { public int Id { get; set; } public int PurchaseId { get; set; } public string Note { get; set; } = ""; public DateTime CreatedOn { get; set; } public int CreatedBy { get; set; } }
public class PurchaseDocument { public int PurchaseId { get; set; } public string FileName { get; set; } = ""; public int Size { get; set; } }

public partial class Store
{
    public List<Receive> Receives { get; set; } = [];
    public List<PurchaseNote> PurchaseNotes { get; set; } = [];
    public List<PurchaseDocument> Documents { get; set; } = [];

    public PurchaseOrder PurchaseOrder(int id) => PurchaseOrders.FirstOrDefault(p => p.Id == id) ?? throw new SoapFault($"There is no purchase order #{id}.");
}

public static class MainGridOperations
{
    static XElement?[] ReceiveData(Store store, Receive r)
    {
        var item = store.PurchaseOrder(r.PurchaseId).Items.FirstOrDefault(i => i.Id == r.PurchaseItemId);
        return
        [
            E("Id", r.Id), E("PurchaseID", r.PurchaseId), E("PurchaseItemID", r.PurchaseItemId), E("ProductID", item?.Sku),
            E("QtyReceived", r.Qty), E("ReceivedOn", r.ReceivedOn), E("ReceivedBy", r.ReceivedBy), E("LocationBinName", r.Bin),
        ];
    }

    [SoapOperation("PurchaseItemReceive_ListAllByPurchaseID")]
    public static object? ListReceivings(SoapCall c) =>
        c.Store.Receives.Where(r => r.PurchaseId == c.Int("PurchaseID")).OrderBy(r => r.Id).Select(r => E("PurchaseItemReceive", ReceiveData(c.Store, r))).ToList();

    static Receive FindReceive(Store store, int id) => store.Receives.FirstOrDefault(r => r.Id == id) ?? throw new SoapFault($"There is no receiving #{id}.");

    /// <summary>Changes the quantity of a receiving; its item's received quantity follows.</summary>
    static void SetQty(Store store, Receive r, int qty)
    {
        if (qty < 0) throw new SoapFault("A received quantity can't be negative.");
        var item = store.PurchaseOrder(r.PurchaseId).Items.FirstOrDefault(i => i.Id == r.PurchaseItemId);
        if (item != null) item.QtyReceived = Math.Max(0, item.QtyReceived + qty - r.Qty);
        r.Qty = qty;
    }

    [SoapOperation("PurchaseItemReceive_Update")]
    public static object? UpdateReceiving(SoapCall c)
    {
        var sent = c.Arg("r") ?? throw new SoapFault("No receiving.");
        var r = FindReceive(c.Store, int.Parse(sent.Element(Api + "Id")?.Value ?? "0"));
        SetQty(c.Store, r, int.Parse(sent.Element(Api + "QtyReceived")?.Value ?? "0"));
        return ReceiveData(c.Store, r);
    }

    [SoapOperation("PurchaseItemReceive_Delete")]
    public static object? DeleteReceiving(SoapCall c)
    {
        var r = FindReceive(c.Store, c.Int("id"));
        SetQty(c.Store, r, 0);
        c.Store.Receives.Remove(r);
        return true;
    }

    [SoapOperation("PurchaseNote_Add")]
    public static object? AddPurchaseNote(SoapCall c)
    {
        var po = c.Store.PurchaseOrder(c.Int("PurchaseOrderId"));
        var note = new PurchaseNote
        {
            Id = c.Store.PurchaseNotes.Select(n => n.Id).DefaultIfEmpty().Max() + 1, PurchaseId = po.Id,
            Note = c.Str("txtNewNote") ?? "", CreatedOn = DateTime.Now, CreatedBy = c.User!.Id,
        };
        c.Store.PurchaseNotes.Add(note);
        return new[] { E("ID", note.Id), E("PurchaseID", note.PurchaseId), E("CreatedOn", note.CreatedOn), E("Note", note.Note), E("CreatedBy", note.CreatedBy) };
    }

    [SoapOperation("RMA_AddNote")]
    public static object? AddRmaNote(SoapCall c)
    {
        var rma = c.Store.Rmas.FirstOrDefault(r => r.Id == c.Int("RMAID")) ?? throw new SoapFault($"There is no RMA #{c.Int("RMAID")}.");
        rma.Notes.Add(c.Str("Note") ?? "");
        rma.LastUpdatedOn = DateTime.Now;
        return rma.Notes.Count;
    }

    [SoapOperation("Purchase_AddNewDocument")]
    public static object? AddDocument(SoapCall c)
    {
        var po = c.Store.PurchaseOrder(c.Int("PurchaseID"));
        var data = Convert.FromBase64String(c.Str("Data") ?? "");
        c.Store.Documents.Add(new PurchaseDocument { PurchaseId = po.Id, FileName = c.Str("FileName") ?? "", Size = data.Length });
        return true;
    }

    /// <summary>The web page of GetWebUrl: a purchase order's notes and documents, an RMA's notes, or the change log.</summary>
    public static string WebPage(Store store, string type, string id)
    {
        string Li(IEnumerable<string> lines) => "<ul>" + string.Concat(lines.Select(l => $"<li>{WebUtility.HtmlEncode(l)}</li>")) + "</ul>";
        lock (store)
        {
            var body = type switch
            {
                "PurchaseOrder" when store.PurchaseOrders.FirstOrDefault(p => p.Id.ToString() == id) is { } po =>
                    $"<h2>Notes</h2>{Li(store.PurchaseNotes.Where(n => n.PurchaseId == po.Id).Select(n => n.Note))}" +
                    $"<h2>Documents</h2>{Li(store.Documents.Where(d => d.PurchaseId == po.Id).Select(d => $"{d.FileName} ({d.Size} bytes)"))}",
                "RMA" when store.Rmas.FirstOrDefault(r => r.Id.ToString() == id) is { } rma => $"<h2>Notes</h2>{Li(rma.Notes)}",
                "ChangeLog" => "<p>The stand-in keeps no release notes.</p>",
                _ => "",
            };
            return $"<html><body><h1>{WebUtility.HtmlEncode(type)} {WebUtility.HtmlEncode(id)}</h1>{body}</body></html>";
        }
    }
}
