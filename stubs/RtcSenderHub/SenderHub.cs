// Stands in for the RTC sender hub server: the hub that installations running the real-time
// connect client (part 001) call. It answers each hub method from what it holds in memory and
// keeps everything it is sent, so a run can read it back from /admin/received.
using System.Collections.Concurrent;
using System.Text.Json;
using Microsoft.AspNetCore.SignalR;

namespace RtcSenderHub;

public record Received(DateTimeOffset Time, string ConnectionId, string Method, object?[] Args);

public record Installation(string ConnectionId, string? TeamName, string? WebServiceUrl, string? Authorization, JsonElement Meta)
{
    public string? MarkerId => Meta.TryGetProperty("markerId", out var m) ? m.GetString() : null;
}

public record SettingsFile(string Id, string Name, string TeamName, byte[] Content);

/// <summary>
/// What the stand-in holds: connected installations, everything received, announcements,
/// subscribed receivers and the teams' saved settings files.
/// </summary>
public class HubState
{
    public ConcurrentDictionary<string, Installation> Installations { get; } = new();
    public ConcurrentDictionary<string, JsonElement> Announcements { get; } = new();
    public ConcurrentDictionary<string, object> Receivers { get; } = new();
    public ConcurrentDictionary<string, SettingsFile> SettingsFiles { get; } = new();
    readonly List<Received> _received = new();

    public void Record(string connectionId, string method, params object?[] args)
    {
        lock (_received)
            _received.Add(new Received(DateTimeOffset.Now, connectionId, method, args));
        Console.WriteLine($"{method} from {connectionId}: {JsonSerializer.Serialize(args)}");
    }

    public IEnumerable<Received> GetReceived(string? method)
    {
        lock (_received)
            return _received.Where(r => method == null || r.Method == method).ToList();
    }

    /// <summary>
    /// The installation with that marker id, or the one that registered last.
    /// </summary>
    public Installation? Find(string? markerId)
        => Installations.Values.Where(i => markerId == null || i.MarkerId == markerId).LastOrDefault();

    public static object Success(object? data = null) => new { isSuccessful = true, data };

    public static object Error(string message) => new { isSuccessful = false, message };
}

public class SenderHub(HubState state) : Hub
{
    string? Header(string name) => Context.GetHttpContext()?.Request.Headers[name].FirstOrDefault();

    public object RegisterInstallation(JsonElement installation)
    {
        state.Record(Context.ConnectionId, nameof(RegisterInstallation), installation);
        var teamName = Header("X-Team-Name");
        if (string.IsNullOrEmpty(teamName))
            return HubState.Error("No team name was given.");
        state.Installations[Context.ConnectionId] = new Installation(Context.ConnectionId, teamName, Header("X-WebService-Url"), Header("Authorization"), installation);
        return HubState.Success();
    }

    public object ListSubscribedReceivers() => HubState.Success(state.Receivers.Values);

    public object GetActiveAnnouncements()
    {
        var now = DateTimeOffset.Now;
        bool Active(JsonElement a, string name, Func<DateTimeOffset, bool> inRange)
            => !a.TryGetProperty(name, out var value) || value.ValueKind == JsonValueKind.Null || inRange(value.GetDateTimeOffset());
        return HubState.Success(state.Announcements.Values.Where(a => Active(a, "activeFrom", from => from <= now) && Active(a, "activeUntil", until => until >= now)));
    }

    public object ListSettings()
        => HubState.Success(state.SettingsFiles.Values.Select(f => new { f.Id, f.Name, f.TeamName }));

    public object GetSettingsXmlFile(string fileDataId)
        => state.SettingsFiles.TryGetValue(fileDataId, out var file) ? HubState.Success(file.Content) : HubState.Error($"Settings file {fileDataId} not found.");

    public void StoreSettings(JsonElement settings) => state.Record(Context.ConnectionId, nameof(StoreSettings), settings);
    public void SettingsApplied(JsonElement settings) => state.Record(Context.ConnectionId, nameof(SettingsApplied), settings);
    public void SendRequestedFiles(JsonElement files) => state.Record(Context.ConnectionId, nameof(SendRequestedFiles), files);
    public void OrderShippingSuccessful(JsonElement success) => state.Record(Context.ConnectionId, nameof(OrderShippingSuccessful), success);
    public void OrderShippingFailed(JsonElement failure) => state.Record(Context.ConnectionId, nameof(OrderShippingFailed), failure);
    public void OrderUnshippingFinished(JsonElement result) => state.Record(Context.ConnectionId, nameof(OrderUnshippingFinished), result);
    public void BatchShippingFinished(Guid batchId, JsonElement results) => state.Record(Context.ConnectionId, nameof(BatchShippingFinished), batchId, results);
    public void BatchUnshippingFinished(Guid batchId, JsonElement results) => state.Record(Context.ConnectionId, nameof(BatchUnshippingFinished), batchId, results);
    public void PrintJobCompleted(Guid correlationId, JsonElement result) => state.Record(Context.ConnectionId, nameof(PrintJobCompleted), correlationId, result);
    public void UpdateActionStatus(JsonElement actionStatus) => state.Record(Context.ConnectionId, nameof(UpdateActionStatus), actionStatus);

    public override Task OnDisconnectedAsync(Exception? exception)
    {
        state.Installations.TryRemove(Context.ConnectionId, out _);
        state.Record(Context.ConnectionId, "Disconnected", exception?.Message);
        return base.OnDisconnectedAsync(exception);
    }
}
