// Stands in for the RTC sender hub server of the real-time connect client (part 001): the SignalR
// hub at /hubs/sender, plus /admin endpoints that play the server's side (a support user's
// requests to an installation). Listens on 127.0.0.1 only; pass --urls http://127.0.0.1:PORT.
using System.Text.Json;
using Microsoft.AspNetCore.SignalR;
using RtcSenderHub;

var builder = WebApplication.CreateBuilder(args);
if (string.IsNullOrEmpty(builder.Configuration["urls"]))
    builder.WebHost.UseUrls("http://127.0.0.1:5000");
builder.Services.AddSignalR();
builder.Services.AddSingleton<HubState>();
var app = builder.Build();
app.MapHub<SenderHub>("/hubs/sender");

var state = app.Services.GetRequiredService<HubState>();
var hub = app.Services.GetRequiredService<IHubContext<SenderHub>>();

// The support user and receiver a request comes from: ?user=NAME, default "support".
object User(HttpRequest request) => new { userName = request.Query["user"].FirstOrDefault() ?? "support" };
object Receiver(HttpRequest request) => new { displayName = "Stand-in receiver", fingerprintId = "stand-in" };

// Requests go to the installation with ?markerId=ID, or to the one that registered last.
async Task<IResult> ToInstallation(HttpRequest request, Func<ISingleClientProxy, Task<object?>> send)
{
    var installation = state.Find(request.Query["markerId"].FirstOrDefault());
    if (installation == null)
        return Results.NotFound("No installation is registered.");
    return Results.Ok(await send(hub.Clients.Client(installation.ConnectionId)));
}

async Task<object?> Send(ISingleClientProxy client, string method, params object?[] args)
{
    await client.SendCoreAsync(method, args);
    return args[0];
}

var admin = app.MapGroup("/admin");
admin.MapGet("/installations", () => state.Installations.Values);
admin.MapGet("/received", (string? method) => state.GetReceived(method));

admin.MapPost("/announcements", async (JsonElement body) =>
{
    var announcement = JsonSerializer.Deserialize<Dictionary<string, object?>>(body)!;
    if (!announcement.ContainsKey("id"))
        announcement["id"] = Guid.NewGuid().ToString();
    var element = JsonSerializer.SerializeToElement(announcement);
    state.Announcements[announcement["id"]!.ToString()!] = element;
    await hub.Clients.All.SendAsync("AnnouncementChanged", element, false);
    return element;
});
admin.MapDelete("/announcements/{id}", async (string id) =>
{
    if (!state.Announcements.TryRemove(id, out var announcement))
        return Results.NotFound();
    await hub.Clients.All.SendAsync("AnnouncementChanged", announcement, true);
    return Results.Ok(announcement);
});

admin.MapPost("/receivers/join", async (HttpRequest request, string name) =>
{
    var receiver = new { displayName = name, fingerprintId = name.ToLowerInvariant() };
    state.Receivers[receiver.fingerprintId] = receiver;
    await hub.Clients.All.SendAsync("ReceiverJoined", receiver);
    return receiver;
});
admin.MapPost("/receivers/leave", async (string name) =>
{
    if (!state.Receivers.TryRemove(name.ToLowerInvariant(), out var receiver))
        return Results.NotFound();
    await hub.Clients.All.SendAsync("ReceiverLeft", receiver);
    return Results.Ok(receiver);
});

admin.MapPost("/settings/push", (HttpRequest request, JsonElement settings, bool? force) => ToInstallation(request, client =>
    Send(client, "SettingsPushed", new { correlationId = Guid.NewGuid(), requestedBy = User(request), settings, forceApply = force ?? false })));
admin.MapPost("/settings/request", (HttpRequest request) => ToInstallation(request, async client =>
    await client.InvokeAsync<JsonElement>("SettingsRequested", Receiver(request), User(request), CancellationToken.None)));
admin.MapPost("/settings/files", async (HttpRequest request, string team, string name) =>
{
    using var content = new MemoryStream();
    await request.Body.CopyToAsync(content);
    var file = new SettingsFile(Guid.NewGuid().ToString(), name, team, content.ToArray());
    state.SettingsFiles[file.Id] = file;
    return new { file.Id, file.Name, file.TeamName };
});

admin.MapPost("/files/request", (HttpRequest request) => ToInstallation(request, client =>
    Send(client, "FilesRequested", new { correlationId = Guid.NewGuid() })));

admin.MapPost("/ship/{orderId:int}", (HttpRequest request, int orderId) => ToInstallation(request, client =>
    Send(client, "ShipOrderByIdRequested", new { correlationId = Guid.NewGuid(), orderId }, Receiver(request), User(request))));
admin.MapPost("/unship/{orderId:int}", (HttpRequest request, int orderId) => ToInstallation(request, async client =>
    await client.InvokeAsync<JsonElement>("UnshipOrderByIdRequested", new { correlationId = Guid.NewGuid(), orderId }, Receiver(request), User(request), CancellationToken.None)));
admin.MapPost("/ship-batch", (HttpRequest request, int[] orderIds) => ToInstallation(request, client =>
    Send(client, "ShipOrdersInBatchRequested", new { correlationId = Guid.NewGuid(), batchId = Guid.NewGuid(), orderIds }, Receiver(request), User(request))));
admin.MapPost("/unship-batch", (HttpRequest request, int[] orderIds) => ToInstallation(request, client =>
    Send(client, "UnshipOrdersInBatchRequested", new { correlationId = Guid.NewGuid(), batchId = Guid.NewGuid(), orderIds }, Receiver(request), User(request))));

admin.MapPost("/logout", (HttpRequest request) => ToInstallation(request, client =>
    Send(client, "ClientLogoutRequested", Receiver(request), User(request))));
admin.MapPost("/clear-cache/{cacheType:int}", (HttpRequest request, int cacheType) => ToInstallation(request, client =>
    Send(client, "ClearCacheRequested", cacheType, Receiver(request), User(request))));
admin.MapPost("/printers", (HttpRequest request) => ToInstallation(request, async client =>
    await client.InvokeAsync<JsonElement>("ListAvailablePrinters", Receiver(request), User(request), CancellationToken.None)));
admin.MapPost("/print", (HttpRequest request, string printer) => ToInstallation(request, async client =>
{
    using var content = new MemoryStream();
    await request.Body.CopyToAsync(content);
    return await Send(client, "PrintJobRequested", new { correlationId = Guid.NewGuid(), printerName = printer, content = content.ToArray() }, Receiver(request), User(request));
}));

app.Run();
