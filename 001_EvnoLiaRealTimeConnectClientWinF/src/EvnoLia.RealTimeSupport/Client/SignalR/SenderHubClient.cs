/*
 * Implements the sender hub contract on one SignalR connection that reconnects on its own through
 * the given retry policy. The constructor sets the connection's headers and then maps every server
 * call to its event. Plain notifications go through Dispatch and run on the thread pool. The three
 * requests the server awaits invoke their event directly and return its value. Each outgoing
 * method is a single InvokeAsync, which waits for the hub's result, or SendAsync, which completes
 * once the message is sent.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Threading.Tasks;
using Microsoft.AspNetCore.SignalR.Client;
using EvnoLia.RealTimeSupport.Client.SignalR.Contracts;
using EvnoLia.RealTimeSupport.Client.SignalR.Delegates;
using EvnoLia.RealTimeSupport.Rest.Projections;
using EvnoLia.RealTimeSupport.Rest.RequestModels;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;
using EvnoLia.RealTimeSupport.Rest.ResultModels;
using RequestUnshipResult = EvnoLia.RealTimeSupport.Rest.RequestModels.UnshipResult;
using ResponseUnshipResult = EvnoLia.RealTimeSupport.Rest.ResponseModels.UnshipResult;

namespace EvnoLia.RealTimeSupport.Client.SignalR.Concrete
{
    /// <summary>
    /// The sender hub over one SignalR connection. Hub methods carry the names of the methods
    /// below without "Async"; the server's calls carry the names of the events.
    /// </summary>
    public class SenderHubClient : ISenderHubClient
    {
        /// <summary>
        /// Header names for the team and the web service URL; each header is added to the
        /// connection's requests only when its value is not null.
        /// </summary>
        public const string HEADER_TEAM_NAME = "X-Team-Name";
        public const string HEADER_WEBSERVICE_URL = "X-WebService-Url";

        /// <summary>
        /// Exposed unstarted; the owner starts and stops it, and automatic reconnects keep using
        /// this same instance.
        /// </summary>
        public HubConnection Connection { get; }

        public event ReceiverHandler? ReceiverJoined;
        public event ReceiverHandler? ReceiverLeft;
        public event FilesRequestedHandler? FilesRequested;
        public event AnnouncementChangedHandler? AnnouncementChanged;
        public event ShipOrderByIdRequestedHandler? ShipOrderByIdRequested;
        public event UnshipOrderByIdRequestedHandler? UnshipOrderByIdRequested;
        public event ShipOrdersInBatchRequestedHandler? ShipOrdersInBatchRequested;
        public event UnshipOrdersInBatchRequestedHandler? UnshipOrdersInBatchRequested;
        public event SettingsPushedHandler? SettingsPushed;
        public event SettingsRequestedHandler? SettingsRequested;
        public event ClientLogoutRequestedHandler? ClientLogoutRequested;
        public event ClearCacheRequestedHandler? ClearCacheRequested;
        public event ListAvailablePrintersHandler? ListAvailablePrinters;
        public event PrintJobRequestedHandler? PrintJobRequested;

        /// <summary>
        /// Team and web service URL travel as headers, user and password as basic authorization.
        /// The connection is built here and started by the caller.
        /// </summary>
        public SenderHubClient(Uri hubUri, string? teamName, string? webServiceUrl, string? userName, string? password, IRetryPolicy retryPolicy)
        {
            // WithAutomaticReconnect only reconnects a connection that was started and then
            // dropped; the first start, and any retry of it, is up to the caller.
            Connection = new HubConnectionBuilder()
                .WithUrl(hubUri, options =>
                {
                    if (teamName != null)
                        options.Headers[HEADER_TEAM_NAME] = teamName;
                    if (webServiceUrl != null)
                        options.Headers[HEADER_WEBSERVICE_URL] = webServiceUrl;
                    // For user "user" and password "pw" the header is "Basic dXNlcjpwdw==". A null
                    // password concatenates as empty, giving "user:". Without a user name no
                    // header is sent, even if a password is given.
                    if (userName != null)
                        options.Headers["Authorization"] = "Basic " + Convert.ToBase64String(Encoding.UTF8.GetBytes(userName + ":" + password));
                })
                .WithAutomaticReconnect(retryPolicy)
                .Build();

            // Requests without an answer run beside the receive loop, so a handler that waits for
            // the user (a settings dialog) or calls the hub does not hold up the connection.
            Connection.On<ReceiverMeta>(nameof(ReceiverJoined), r => Dispatch(() => ReceiverJoined?.Invoke(r)));
            // Each lambda reads the event when the message arrives, so handlers added after
            // construction still get later calls.
            Connection.On<ReceiverMeta>(nameof(ReceiverLeft), r => Dispatch(() => ReceiverLeft?.Invoke(r)));
            Connection.On<CollectableFilesFilters>(nameof(FilesRequested), f => Dispatch(() => FilesRequested?.Invoke(f)));
            Connection.On<Announcement, bool>(nameof(AnnouncementChanged), (a, deleted) => Dispatch(() => AnnouncementChanged?.Invoke(a, deleted)));
            Connection.On<ShipOrderById, ReceiverMeta?, ExternalUser?>(nameof(ShipOrderByIdRequested), (o, r, u) => Dispatch(() => ShipOrderByIdRequested?.Invoke(o, r, u)));
            Connection.On<ShipOrdersInBatch, ReceiverMeta?, ExternalUser?>(nameof(ShipOrdersInBatchRequested), (o, r, u) => Dispatch(() => ShipOrdersInBatchRequested?.Invoke(o, r, u)));
            Connection.On<UnshipOrdersInBatch, ReceiverMeta?, ExternalUser?>(nameof(UnshipOrdersInBatchRequested), (o, r, u) => Dispatch(() => UnshipOrdersInBatchRequested?.Invoke(o, r, u)));
            Connection.On<PushedSettings>(nameof(SettingsPushed), s => Dispatch(() => SettingsPushed?.Invoke(s)));
            Connection.On<ReceiverMeta?, ExternalUser?>(nameof(ClientLogoutRequested), (r, u) => Dispatch(() => ClientLogoutRequested?.Invoke(r, u)));
            Connection.On<int, ReceiverMeta?, ExternalUser?>(nameof(ClearCacheRequested), (c, r, u) => Dispatch(() => ClearCacheRequested?.Invoke(c, r, u)));
            // UnshipOrderByIdRequested is registered below with the answered requests, not through
            // Dispatch.
            Connection.On<PrintJob, ReceiverMeta?, ExternalUser?>(nameof(PrintJobRequested), (p, r, u) => Dispatch(() => PrintJobRequested?.Invoke(p, r, u)));

            // Requests the server waits on: the handler's value is the answer.
            Connection.On<UnshipOrderById, ReceiverMeta?, ExternalUser?, ResponseUnshipResult?>(nameof(UnshipOrderByIdRequested),
                (o, r, u) => UnshipOrderByIdRequested?.Invoke(o, r, u) ?? Task.FromResult<ResponseUnshipResult?>(null));
            // With no subscriber the server gets null. With several subscribers, only the last
            // one's value is returned, as with any multicast delegate.
            Connection.On<ReceiverMeta?, ExternalUser?, IDictionary<string, object>?>(nameof(SettingsRequested),
                (r, u) => SettingsRequested?.Invoke(r, u) ?? Task.FromResult<IDictionary<string, object>?>(null));
            // With no subscriber the server gets an empty list rather than null.
            Connection.On<ReceiverMeta?, ExternalUser?, IEnumerable<string>>(nameof(ListAvailablePrinters),
                (r, u) => ListAvailablePrinters?.Invoke(r, u) ?? Task.FromResult<IEnumerable<string>>(new List<string>()));
        }

        /// <summary>
        /// The handler yields null when its event has no subscribers, and that null becomes a
        /// completed task. The handler's task is started but never awaited, so the returned task
        /// completes at once and the connection sees neither the handler's result nor its
        /// exceptions.
        /// </summary>
        static Task Dispatch(Func<Task?> handler)
        {
            Task.Run(() => handler() ?? Task.CompletedTask);
            return Task.CompletedTask;
        }

        /// <summary>
        /// InvokeAsync completes with the hub method's return value, and throws when the hub method
        /// fails or the connection is not running.
        /// </summary>
        public Task<RestResult> RegisterInstallationAsync(InstallationMeta installation)
            => Connection.InvokeAsync<RestResult>("RegisterInstallation", installation);

        public Task<RestResult<IEnumerable<ReceiverMeta>>> ListSubscribedReceiversAsync()
            => Connection.InvokeAsync<RestResult<IEnumerable<ReceiverMeta>>>("ListSubscribedReceivers");

        public Task<RestResult<IEnumerable<Announcement>>> GetActiveAnnouncements()
            => Connection.InvokeAsync<RestResult<IEnumerable<Announcement>>>("GetActiveAnnouncements");

        public Task<RestResult<IEnumerable<FileData>>> ListSettingsAsync()
            => Connection.InvokeAsync<RestResult<IEnumerable<FileData>>>("ListSettings");

        public Task<RestResult<byte[]>> GetSettingsXmlFileAsync(string fileDataId)
            => Connection.InvokeAsync<RestResult<byte[]>>("GetSettingsXmlFile", fileDataId);

        /// <summary>
        /// SendAsync does not wait for the hub method to run, so errors in that method do not reach
        /// the caller; the task only covers sending the message.
        /// </summary>
        public Task StoreSettingsAsync(IDictionary<string, object> settings)
            => Connection.SendAsync("StoreSettings", settings);

        public Task SettingsAppliedAsync(AppliedSettings settings)
            => Connection.SendAsync("SettingsApplied", settings);

        public Task SendRequestedFilesAsync(RequestedFiles files)
            => Connection.SendAsync("SendRequestedFiles", files);

        public Task OrderShippingSuccessfulAsync(ShipSuccess shipSuccess)
            => Connection.SendAsync("OrderShippingSuccessful", shipSuccess);

        public Task OrderShippingFailedAsync(ShipFailure shipFailure)
            => Connection.SendAsync("OrderShippingFailed", shipFailure);

        public Task OrderUnshippingFinishedAsync(RequestUnshipResult unshipResult)
            => Connection.SendAsync("OrderUnshippingFinished", unshipResult);

        /// <summary>
        /// One message for the whole batch, with each order's outcome wrapped in its own
        /// RestResult.
        /// </summary>
        public Task BatchShippingFinishedAsync(Guid batchId, IEnumerable<RestResult<ShipSuccess>>? orderShipResults)
            => Connection.SendAsync("BatchShippingFinished", batchId, orderShipResults);

        public Task BatchUnshippingFinishedAsync(Guid batchId, IEnumerable<RestResult<RequestUnshipResult>>? orderUnshipResults)
            => Connection.SendAsync("BatchUnshippingFinished", batchId, orderUnshipResults);

        public Task PrintJobCompletedAsync(Guid correlationId, RestResult result)
            => Connection.SendAsync("PrintJobCompleted", correlationId, result);

        public Task UpdateActionStatusAsync(ActionStatus actionStatus)
            => Connection.SendAsync("UpdateActionStatus", actionStatus);
    }
}
