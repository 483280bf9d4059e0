using System.Collections.Generic;
using System.Threading.Tasks;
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
    }
}
