/*
 * Signatures for the sender hub client's events, one for each kind of server call. Every handler
 * returns a Task. The three that return a value (an unship result, a settings dictionary, printer
 * names) supply the answer the server waits for; the server gets no answer from the others.
 */
using System.Collections.Generic;
using System.Threading.Tasks;
using EvnoLia.RealTimeSupport.Rest.Projections;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;

namespace EvnoLia.RealTimeSupport.Client.SignalR.Delegates
{
    public delegate Task ReceiverHandler(ReceiverMeta receiver);

    public delegate Task FilesRequestedHandler(CollectableFilesFilters filters);

    public delegate Task AnnouncementChangedHandler(Announcement announcement, bool deleted);

    public delegate Task AnnouncementsChangedHandler();

    /// <summary>
    /// The receiver and external user say who started the request, and either may be null.
    /// </summary>
    public delegate Task ShipOrderByIdRequestedHandler(ShipOrderById shipOrder, ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task<UnshipResult?> UnshipOrderByIdRequestedHandler(UnshipOrderById unshipOrder, ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task ShipOrdersInBatchRequestedHandler(ShipOrdersInBatch shipOrders, ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task UnshipOrdersInBatchRequestedHandler(UnshipOrdersInBatch unshipOrders, ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task SettingsPushedHandler(PushedSettings settings);

    public delegate Task<IDictionary<string, object>?> SettingsRequestedHandler(ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task ClientLogoutRequestedHandler(ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    /// <summary>
    /// cacheType is passed on as the number the server sends.
    /// </summary>
    public delegate Task ClearCacheRequestedHandler(int cacheType, ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task<IEnumerable<string>> ListAvailablePrintersHandler(ReceiverMeta? receiverMeta, ExternalUser? externalUser);

    public delegate Task PrintJobRequestedHandler(PrintJob printJob, ReceiverMeta? receiverMeta, ExternalUser? externalUser);
}
