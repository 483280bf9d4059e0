// Stands in for the 4D scale hub server and the scale on the other end of it: a SignalR hub at
// /hubs/receiver (ListScales, Tare, Calibrate, GetReadings) for one scale that weighs what it is
// given: --weight 2.5 on the command line (also --length/--width/--height, --scale ID), or later
// POST /admin/weight?value=2.5[&length=12&width=8&height=4]. GET /admin/scale shows its state and
// GET /account stands in for the scale account's web page. Listens on 127.0.0.1 only; pass
// --urls http://127.0.0.1:PORT. Each hub call is printed as "call <Method>".
using Microsoft.AspNetCore.SignalR;

var builder = WebApplication.CreateBuilder(args);
if (string.IsNullOrEmpty(builder.Configuration["urls"]))
    builder.WebHost.UseUrls("http://127.0.0.1:5097");
builder.Services.AddSignalR();
var scale = new Scale(builder.Configuration["scale"] ?? "4D-0001")
{
    Gross = decimal.Parse(builder.Configuration["weight"] ?? "0", System.Globalization.CultureInfo.InvariantCulture),
    Length = decimal.Parse(builder.Configuration["length"] ?? "0", System.Globalization.CultureInfo.InvariantCulture),
    Width = decimal.Parse(builder.Configuration["width"] ?? "0", System.Globalization.CultureInfo.InvariantCulture),
    Height = decimal.Parse(builder.Configuration["height"] ?? "0", System.Globalization.CultureInfo.InvariantCulture),
};
builder.Services.AddSingleton(scale);
var app = builder.Build();
app.MapHub<ReceiverHub>("/hubs/receiver");

app.MapPost("/admin/weight", (decimal value, decimal? length, decimal? width, decimal? height) =>
{
    lock (scale)
    {
        scale.Gross = value;
        scale.Length = length ?? scale.Length;
        scale.Width = width ?? scale.Width;
        scale.Height = height ?? scale.Height;
        return scale.Read();
    }
});
app.MapGet("/admin/scale", () => { lock (scale) return Results.Ok(new { scale.Id, scale.Gross, scale.TareWeight, scale.CalibratedAt, reading = scale.Read() }); });
app.MapGet("/account", () => Results.Content(
    $"<html><body><h1>4D scale account</h1><p>Scale {scale.Id}: {scale.Gross - scale.TareWeight} lb</p></body></html>", "text/html"));

app.Lifetime.ApplicationStarted.Register(() => Console.WriteLine("ScaleHub listening on " + string.Join(", ", app.Urls)));
app.Run();

/// <summary>The scale: what lies on it (gross), what was tared off, and when it was last calibrated.</summary>
public class Scale(string id)
{
    public string Id { get; } = id;
    public decimal Gross { get; set; }
    public decimal TareWeight { get; set; }
    public decimal Length { get; set; }
    public decimal Width { get; set; }
    public decimal Height { get; set; }
    public DateTime? CalibratedAt { get; set; }

    public object Read() => new
    {
        scaleID = Id, weight = Gross - TareWeight, weightUnit = "lb",
        length = Length, width = Width, height = Height, dimensionUnit = "in", takenAt = DateTime.UtcNow
    };
}

public class ReceiverHub(Scale scale) : Hub
{
    public List<string> ListScales() { Console.WriteLine("call ListScales"); return new List<string> { scale.Id }; }

    /// <summary>Counts what lies on the scale now as the container: later readings leave it out.</summary>
    public void Tare(string scaleId)
    {
        Console.WriteLine("call Tare " + scaleId);
        lock (Check(scaleId)) scale.TareWeight = scale.Gross;
    }

    /// <summary>Sets the scale back to zero with nothing tared off.</summary>
    public void Calibrate(string scaleId)
    {
        Console.WriteLine("call Calibrate " + scaleId);
        lock (Check(scaleId))
        {
            scale.TareWeight = 0;
            scale.CalibratedAt = DateTime.UtcNow;
        }
    }

    public object GetReadings(string scaleId)
    {
        Console.WriteLine("call GetReadings " + scaleId);
        lock (Check(scaleId)) return scale.Read();
    }

    Scale Check(string scaleId) => scaleId == scale.Id ? scale : throw new HubException($"There is no scale {scaleId} on this account.");
}
