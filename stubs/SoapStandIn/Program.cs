// Stand-in for the SOAP services ReceiveBridge calls (POServices and the orders WebService), which
// can't be had here. It answers real SOAP 1.1 envelopes on 127.0.0.1 from the purchase orders, RMAs
// and serials it keeps (loaded from seed.json), with SOAP faults for errors.
// Usage: dotnet SoapStandIn.dll [--port N] [--seed file]   (port 0 picks a free one)
using System.Xml.Linq;
using Microsoft.AspNetCore.Hosting.Server;
using Microsoft.AspNetCore.Hosting.Server.Features;
using SoapStandIn;

string Arg(string name, string def)
{
    var i = Array.IndexOf(args, name);
    return i >= 0 && i + 1 < args.Length ? args[i + 1] : def;
}

var port = Arg("--port", Environment.GetEnvironmentVariable("SOAPSTANDIN_PORT") ?? "5099");
var seed = Arg("--seed", Path.Combine(AppContext.BaseDirectory, "seed.json"));
var store = Store.Load(seed);
var operations = Operations.Discover();
var calls = new System.Collections.Concurrent.ConcurrentDictionary<string, int>();

var builder = WebApplication.CreateSlimBuilder();
builder.Logging.SetMinimumLevel(LogLevel.Warning);
builder.WebHost.UseUrls($"http://127.0.0.1:{port}");
var app = builder.Build();

app.MapPost("/{**path}", async (HttpContext ctx) =>
{
    string op = "";
    try
    {
        var envelope = await XDocument.LoadAsync(ctx.Request.Body, LoadOptions.None, ctx.RequestAborted);
        var call = new SoapCall(envelope, store, $"{ctx.Request.Scheme}://{ctx.Request.Host}");
        op = call.Operation;
        Console.WriteLine($"call {op}");
        calls.AddOrUpdate(op, 1, (_, n) => n + 1);
        if (!operations.TryGetValue(op, out var handler))
            throw new SoapFault($"Operation '{op}' is not served by the stand-in.");
        object? result;
        lock (store)
        {
            if (!handler.Anonymous) call.RequireLogin();
            result = handler.Invoke(call);
        }
        await Soap.Write(ctx, 200, Soap.Response(op, result));
    }
    catch (SoapFault fault)
    {
        await Soap.Write(ctx, 500, Soap.Fault(fault.Message));
    }
    catch (Exception ex) when (ex is System.Xml.XmlException or FormatException or InvalidOperationException)
    {
        await Soap.Write(ctx, 500, Soap.Fault($"Bad request to '{op}': {ex.Message}"));
    }
});
app.MapGet("/web/{type}/{id}", (string type, string id) => Results.Text(MainGridOperations.WebPage(store, type, id), "text/html"));
// How many calls of an operation came in; each is counted before it is answered.
app.MapGet("/calls/{op}", (string op) => calls.GetValueOrDefault(op));

await app.StartAsync();
var address = app.Services.GetRequiredService<IServer>().Features.Get<IServerAddressesFeature>()!.Addresses.First();
Console.WriteLine($"SoapStandIn listening on {address}");
await app.WaitForShutdownAsync();
