// Stand-in for ReceiveBridge's SOAP services: what the main grid's row menu sends (documents, notes
// of RMAs, changed or deleted receivings), kept so that a refresh or the record's web page shows it.
using System.Net;
using static SoapStandIn.Soap;

namespace SoapStandIn;

public class PurchaseDocument { public int PurchaseId { get; set; } public string FileName { get; set; } = ""; public int Size { get; set; } }

public partial class Store
{
    public List<PurchaseDocument> Documents { get; set; } = [];
}

public static class MainGridOperations
{
    [SoapOperation("PurchaseItemReceive_ListAllByPurchaseID")]
    public static object? ListReceivings(SoapCall c) =>
        c.Store.Receives.Where(r => r.PurchaseId == c.Int("PurchaseID")).OrderBy(r => r.Id).Select(r => E("PurchaseItemReceive", ReceivingOperations.ReceiveElements(r))).ToList();

    static Receive FindReceive(Store store, int id) => store.Receives.FirstOrDefault(r => r.Id == id) ?? throw new SoapFault($"There is no receiving #{id}.");

    /// <summary>Changes the quantity of a receiving; its item's received quantity and the product's stock follow.</summary>
    static void SetQty(SoapCall c, Receive r, int qty)
    {
        if (qty < 0) throw new SoapFault("A received quantity can't be negative.");
        var item = ReceivingOperations.Po(c, r.PurchaseId).Items.FirstOrDefault(i => i.Id == r.PurchaseItemId);
        if (item != null) item.QtyReceived = Math.Max(0, item.QtyReceived + qty - r.Qty);
        c.Store.ProductOf(r.Sku).Qoh += qty - r.Qty;
        r.Qty = qty;
    }

    [SoapOperation("PurchaseItemReceive_Update")]
    public static object? UpdateReceiving(SoapCall c)
    {
        var sent = c.Arg("r") ?? throw new SoapFault("No receiving.");
        var r = FindReceive(c.Store, int.Parse(sent.Element(Api + "Id")?.Value ?? "0"));
        SetQty(c, r, int.Parse(sent.Element(Api + "QtyReceived")?.Value ?? "0"));
        return ReceivingOperations.ReceiveElements(r);
    }

    [SoapOperation("PurchaseItemReceive_Delete")]
    public static object? DeleteReceiving(SoapCall c)
    {
        var r = FindReceive(c.Store, c.Int("id"));
        SetQty(c, r, 0);
        c.Store.Receives.Remove(r);
        return true;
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
        var po = ReceivingOperations.Po(c, c.Int("PurchaseID"));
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
                    $"<h2>Notes</h2>{Li(store.PurchaseNotes.Where(n => n.RefId == po.Id).Select(n => n.Text))}" +
                    $"<h2>Documents</h2>{Li(store.Documents.Where(d => d.PurchaseId == po.Id).Select(d => $"{d.FileName} ({d.Size} bytes)"))}",
                "RMA" when store.Rmas.FirstOrDefault(r => r.Id.ToString() == id) is { } rma => $"<h2>Notes</h2>{Li(rma.Notes)}",
                "ChangeLog" => "<p>The stand-in keeps no release notes.</p>",
                _ => "",
            };
            return $"<html><body><h1>{WebUtility.HtmlEncode(type)} {WebUtility.HtmlEncode(id)}</h1>{body}</body></html>";
        }
    }
}
