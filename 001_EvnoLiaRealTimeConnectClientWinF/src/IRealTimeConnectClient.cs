using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using EvnoLia.Results;
using EvnoLia.RealTimeSupport.Client.SignalR.Delegates;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// What the announcement list and a host see of <see cref="RealTimeConnectClient"/>.
    /// </summary>
    public interface IRealTimeConnectClient
    {
        RTCSettings Settings { get; }

        IEnumerable<Announcement> ActiveAnnouncements { get; }

        IEnumerable<string> ReadAnnouncements { get; }

        IEnumerable<string> DismissedAnnouncements { get; }

        event AnnouncementsChangedHandler? AnnouncementsChanged;

        Task SetAnnouncementRead(string id, bool value);

        Task SetAnnouncementDismissed(string id, bool value);

        Task RefreshAnnouncementsAsync();

        // What a host (ReceiveBridge's main grid) joins: the connection, its log, the requests it
        // answers and the reply to a print job.
        Task ConnectAsync();

        Task DisconnectAsync();

        event RealTimeConnectClient.LogMessageHandler? LogMessage;

        event RealTimeConnectClient.GetCurrentSettingsHandler? GetCurrentSettings;

        event RealTimeConnectClient.ApplySettingsHandler? ApplySettings;

        event RealTimeConnectClient.ForceLogoutHandler? ForceLogout;

        event RealTimeConnectClient.ClearCacheHandler? ClearCache;

        event RealTimeConnectClient.ListPrintersHandler? ListPrinters;

        event RealTimeConnectClient.PrintJobRequestedHandler? PrintJobRequested;

        Task PrinJobCompletedAsync(Guid correlationId, Result? result);
    }
}
