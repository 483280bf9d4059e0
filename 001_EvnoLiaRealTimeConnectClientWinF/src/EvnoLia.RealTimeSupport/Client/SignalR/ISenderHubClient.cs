/*
 * Contract between an installation and the RTC sender hub, with the connection exposed so its
 * owner can start it and watch its state. Server requests surface as events, and each method is
 * one call to the hub. Methods returning a RestResult wait for the hub's reply. In SenderHubClient
 * the Task-only methods are sent without waiting for a reply, and most of them carry the
 * CorrelationId of the request they report on.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using Microsoft.AspNetCore.SignalR.Client;
using EvnoLia.RealTimeSupport.Client.SignalR.Delegates;
using EvnoLia.RealTimeSupport.Rest.Projections;
using EvnoLia.RealTimeSupport.Rest.RequestModels;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;
using EvnoLia.RealTimeSupport.Rest.ResultModels;
using RequestUnshipResult = EvnoLia.RealTimeSupport.Rest.RequestModels.UnshipResult;

namespace EvnoLia.RealTimeSupport.Client.SignalR.Contracts
{
    /// <summary>
    /// An installation's side of the RTC sender hub: the server's requests arrive as the events,
    /// the methods call the hub.
    /// </summary>
    public interface ISenderHubClient
    {
        /// <summary>
        /// The implementation builds this connection but does not start it; the caller must start
        /// it before any hub method can be called.
        /// </summary>
        HubConnection Connection { get; }

        event ReceiverHandler? ReceiverJoined;
        event ReceiverHandler? ReceiverLeft;
        event FilesRequestedHandler? FilesRequested;
        event AnnouncementChangedHandler? AnnouncementChanged;
        event ShipOrderByIdRequestedHandler? ShipOrderByIdRequested;
        /// <summary>
        /// Besides SettingsRequested and ListAvailablePrinters, this is the only event whose
        /// handler's result goes back to the server.
        /// </summary>
        event UnshipOrderByIdRequestedHandler? UnshipOrderByIdRequested;
        event ShipOrdersInBatchRequestedHandler? ShipOrdersInBatchRequested;
        event UnshipOrdersInBatchRequestedHandler? UnshipOrdersInBatchRequested;
        event SettingsPushedHandler? SettingsPushed;
        event SettingsRequestedHandler? SettingsRequested;
        event ClientLogoutRequestedHandler? ClientLogoutRequested;
        event ClearCacheRequestedHandler? ClearCacheRequested;
        event ListAvailablePrintersHandler? ListAvailablePrinters;
        event PrintJobRequestedHandler? PrintJobRequested;

        /// <summary>
        /// Returns the hub's RestResult as is; ThrowIfUnsuccessful turns a failed one into an
        /// InvalidOperationException.
        /// </summary>
        Task<RestResult> RegisterInstallationAsync(InstallationMeta installation);
        Task<RestResult<IEnumerable<ReceiverMeta>>> ListSubscribedReceiversAsync();
        Task<RestResult<IEnumerable<Announcement>>> GetActiveAnnouncements();
        Task StoreSettingsAsync(IDictionary<string, object> settings);
        Task SettingsAppliedAsync(AppliedSettings settings);
        Task<RestResult<IEnumerable<FileData>>> ListSettingsAsync();
        Task<RestResult<byte[]>> GetSettingsXmlFileAsync(string fileDataId);
        Task SendRequestedFilesAsync(RequestedFiles files);
        Task OrderShippingSuccessfulAsync(ShipSuccess shipSuccess);
        Task OrderShippingFailedAsync(ShipFailure shipFailure);
        Task OrderUnshippingFinishedAsync(RequestUnshipResult unshipResult);
        /// <summary>
        /// Sent once for each batch with the per-order results; the list may be null.
        /// </summary>
        Task BatchShippingFinishedAsync(Guid batchId, IEnumerable<RestResult<ShipSuccess>>? orderShipResults);
        Task BatchUnshippingFinishedAsync(Guid batchId, IEnumerable<RestResult<RequestUnshipResult>>? orderUnshipResults);
        Task PrintJobCompletedAsync(Guid correlationId, RestResult result);
        Task UpdateActionStatusAsync(ActionStatus actionStatus);
    }
}
