/*
 * Checks how the client counts, ranks and stores announcements that the hub pushes, and how the
 * menu-strip bell shows them. Each test posts announcements through the hub's admin endpoint and
 * waits until the client's active list holds them before asserting. xUnit makes a fresh instance
 * for each test and calls Dispose after it, so every test starts with no active announcements even
 * though the host fixture is shared.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using System.Windows.Forms;
using EvnoLia.RealTimeSupport.Enums;
using Xunit;

namespace RealTimeConnect.Tests
{
    /// <summary>
    /// Counts and priorities of the announcements the hub pushes, as the bell shows them.
    /// </summary>
    [Collection("host")]
    public sealed class AnnouncementRuleTests : IDisposable
    {
        readonly ReceiveBridgeHost _host;

        public AnnouncementRuleTests(ReceiveBridgeHost host)
        {
            _host = host;
        }

        /// <summary>
        /// Posts an announcement and blocks until the client has received it, so the caller can act
        /// on the returned id at once. The activeUntil field is added to the JSON only when a value
        /// is given, so by default the announcement has no end time.
        /// </summary>
        string Post(string title, AnnouncementPriority priority, string activeUntil = null)
        {
            var until = activeUntil == null ? "" : ",\"activeUntil\":\"" + activeUntil + "\"";
            var id = _host.Hub.Post("/admin/announcements", $"{{\"title\":\"{title}\",\"body\":\"b\",\"type\":0,\"priority\":{(int)priority}{until}}}").GetProperty("id").GetString();
            Wait.Until(() => _host.Client.ActiveAnnouncements.Any(a => a.Id == id));
            return id;
        }

        /// <summary>
        /// Deletes every announcement still active on the client, then waits until the client has
        /// seen all deletions, so the next test starts with an empty list.
        /// </summary>
        public void Dispose()
        {
            foreach (var announcement in _host.Client.ActiveAnnouncements.ToList())
                _host.Hub.Delete("/admin/announcements/" + announcement.Id);
            Wait.Until(() => !_host.Client.ActiveAnnouncements.Any());
        }

        /// <summary>
        /// Reads the bell item on the UI thread, because WinForms controls belong to the thread
        /// that made them.
        /// </summary>
        ToolStripMenuItem Bell => _host.OnUi(() => (ToolStripMenuItem)_host.MenuStrip1.Items["AnnouncementsMenuItem"]);

        [Fact]
        public async Task CountsAndHighestUnreadPriority_FollowReadAndDismissed()
        {
            var urgent = Post("Urgent", AnnouncementPriority.Urgent);
            var veryUrgent = Post("Very urgent", AnnouncementPriority.VeryUrgent);
            var extreme = Post("Extreme", AnnouncementPriority.Extreme);
            Assert.Equal(AnnouncementPriority.Extreme, _host.Client.MaxUnreadAnnouncementPriority);

            // Worked case: of three posts, Extreme becomes read and Urgent dismissed. Visible
            // counts the two not dismissed, and new counts only VeryUrgent, which is neither read
            // nor dismissed. The dismissed one also shows up as read, and the highest unread
            // priority falls to VeryUrgent.
            await _host.Client.SetAnnouncementRead(extreme, true);
            await _host.Client.SetAnnouncementDismissed(urgent, true);

            Assert.Equal(2, _host.Client.VisibleAnnouncementsCount);
            Assert.Equal(1, _host.Client.NewAnnouncementsCount);
            Assert.Contains(urgent, _host.Client.ReadAnnouncements);
            Assert.Equal(AnnouncementPriority.VeryUrgent, _host.Client.MaxUnreadAnnouncementPriority);
            Wait.Until(() => _host.OnUi(() => Bell.Text == "1 new" && Bell.ForeColor == Color.Red));
        }

        [Fact]
        public void ExtremeUnread_MakesTheBellBlink()
        {
            Post("Extreme", AnnouncementPriority.Extreme);
            // A blinking bell is seen as the back colour turning red and then, on a later tick,
            // leaving red again.
            Wait.Until(() => _host.OnUi(() => Bell.BackColor) == Color.Red);
            Wait.Until(() => _host.OnUi(() => Bell.BackColor) != Color.Red);
        }

        [Fact]
        public async Task Refresh_DropsStoredIdsOfAnnouncementsNoLongerActive()
        {
            var gone = Post("Gone", AnnouncementPriority.None);
            await _host.Client.SetAnnouncementDismissed(gone, true);
            _host.Hub.Delete("/admin/announcements/" + gone);
            Wait.Until(() => !_host.Client.ActiveAnnouncements.Any(a => a.Id == gone));
            // The end time is one second ahead in round-trip format. The 1.5 s delay lets it pass,
            // so the refresh must drop this announcement as well as the deleted one.
            Post("Expired", AnnouncementPriority.Urgent, DateTimeOffset.Now.AddSeconds(1).ToString("o"));
            await Task.Delay(1500);

            await _host.Client.RefreshAnnouncementsAsync();

            Assert.Empty(_host.Client.ActiveAnnouncements);
            Assert.Empty(_host.Client.DismissedAnnouncements);
            Assert.Equal(0, _host.Client.VisibleAnnouncementsCount);
            Assert.DoesNotContain(gone, File.ReadAllText(Path.Combine(_host.ConfigHome, "Receivebridge", "RTSSettings.xml")));
        }
    }
}
