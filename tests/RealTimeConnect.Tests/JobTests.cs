/*
 * Runs one end-to-end test for each job the server can give the client. Each test triggers a job
 * through a hub admin endpoint and then checks what the host's handlers sent back: as recorded
 * calls read with Received or WaitReceived, as the endpoint's direct answer, or as entries in the
 * host's Log, Handled and HostSettings. Calls are paired with their request through the
 * correlationId, or through batchId for batches. All tests share one ReceiveBridgeHost, so a test
 * that changes host state puts it back or leaves state the other tests do not depend on.
 */
using System;
using System.IO;
using System.Linq;
using System.Text.Json;
using System.Threading.Tasks;
using System.Windows.Forms;
using EvnoLia.RealTimeConnect.Client.WinForms;
using EvnoLia.RealTimeSupport.Enums;
using Microsoft.AspNetCore.SignalR.Client;
using Xunit;

namespace RealTimeConnect.Tests
{
    /// <summary>
    /// One test a job, each through the client as the host builds it, against the stand-in hub.
    /// </summary>
    [Collection("host")]
    public class JobTests
    {
        readonly ReceiveBridgeHost _host;
        HubHost Hub => _host.Hub;

        public JobTests(ReceiveBridgeHost host)
        {
            _host = host;
        }

        /// <summary>
        /// Reads the correlationId property, which request answers and reported results both carry.
        /// </summary>
        static string Id(JsonElement e) => e.GetProperty("correlationId").GetString();

        /// <summary>
        /// Waits for an open form of type T (a dialog the client shows on its own thread).
        /// </summary>
        static T Shown<T>() where T : Form
        {
            T form = null;
            // OpenForms is polled until a form of type T has a handle and is visible, so that
            // Invoke on it can work.
            Wait.Until(() => (form = Application.OpenForms.OfType<T>().FirstOrDefault()) != null && form.IsHandleCreated && form.Visible);
            return form;
        }

        /// <summary>
        /// Clicks the button of the form of type T on that form's thread.
        /// </summary>
        static void Click<T>(string button) where T : Form
        {
            T form = Shown<T>();
            // Find searches child controls recursively, and Single fails unless exactly one
            // control has that name.
            form.Invoke(new Action(() => ((Button)form.Controls.Find(button, true).Single()).PerformClick()));
        }

        [Fact]
        public void HubGoesAway_ClientReconnectsAndRegistersAgain()
        {
            // The restarted hub has no recorded calls, so any RegisterInstallation seen after this
            // proves the client registered again.
            Hub.Restart();
            Wait.Until(() => _host.Logged("Reconnecting to RTC Server"));
            // The policy's first delay is ten seconds.
            Wait.Until(() => Hub.Received("RegisterInstallation").Any(), 40);
            Assert.Equal(HubConnectionState.Connected, _host.Client.ConnectionState);
            Wait.Until(() => _host.Logged("Reconnected to RTC Server with ConnectionID"));
        }

        [Fact]
        public async Task ConnectAndDisconnect()
        {
            // A receiver is joined before connecting, so the new client's connection logs the
            // subscription.
            Hub.Post("/admin/receivers/join?name=Carol");
            // A second client gets its own menu strip, so the fixture's bell stays where it is.
            var client = _host.CreateClient(_host.OnUi(() => new MenuStrip()));
            await client.ConnectAsync();

            Assert.Equal(HubConnectionState.Connected, client.ConnectionState);
            var installation = Hub.Received("RegisterInstallation").Last();
            Assert.Equal(RealTimeConnectClient.GetHubMarker(InstallationProduct.Receivebridge.ToString()), installation.GetProperty("markerId").GetString());
            // The location name and warehouse id are the values CreateClient passes.
            Assert.Equal("Dock A", installation.GetProperty("locationStation").GetProperty("locationName").GetString());
            Assert.Equal(3, installation.GetProperty("warehouseId").GetInt32());
            Assert.Equal("Zebra", Hub.Received("StoreSettings").Last().GetProperty("Printer").GetString());
            Assert.True(_host.Logged("Subscribed receiver: Carol"));

            await client.DisconnectAsync();

            Assert.Equal(HubConnectionState.Disconnected, client.ConnectionState);
            // On a clean disconnect, the hub's Disconnected call receives null as its first
            // argument.
            Hub.WaitReceived("Disconnected", d => d.ValueKind == JsonValueKind.Null);

            // The same client connects again at once.
            Assert.True(client.ConnectAsync().Wait(15000));
            Assert.Equal(HubConnectionState.Connected, client.ConnectionState);
            // Disconnects the second client so it does not stay connected while later tests run.
            await client.DisconnectAsync();
        }

        [Fact]
        public void FilesRequested_HostSendsTheFile()
        {
            var request = Hub.Post("/admin/files/request");
            var files = Hub.WaitReceived("SendRequestedFiles", f => Id(f) == Id(request));
            Assert.Equal("receivebridge.log", files.GetProperty("name").GetString());
            // The file content travels as base64 and is compared byte for byte with what the
            // host's FilesRequested handler sends.
            Assert.Equal(new byte[] { 1, 2, 3 }, files.GetProperty("content").GetBytesFromBase64());
        }

        [Fact]
        public void ShipOrderById_HostReportsSuccess()
        {
            var request = Hub.Post("/admin/ship/41");
            var success = Hub.WaitReceived("OrderShippingSuccessful", s => Id(s) == Id(request));
            Assert.Equal(41, success.GetProperty("orderId").GetInt32());
        }

        [Fact]
        public void UnshipOrderById_AnswersWithTheHostsResult()
        {
            // Unship answers through the endpoint itself, because the hub returns the client's
            // result directly.
            var result = Hub.Post("/admin/unship/42");
            Assert.Equal(42, result.GetProperty("orderId").GetInt32());
            Assert.Equal("UPS", result.GetProperty("success").GetProperty("carrier").GetString());
        }

        [Fact]
        public void Batches_HostReportsEachOrder()
        {
            var ship = Hub.Post("/admin/ship-batch", "[1,2]");
            // Batch results are matched on the first argument, which is the batch id string that
            // the admin endpoint returned.
            var shipped = Hub.WaitReceived("BatchShippingFinished", b => b.GetString() == ship.GetProperty("batchId").GetString());
            var unship = Hub.Post("/admin/unship-batch", "[3]");
            Hub.WaitReceived("BatchUnshippingFinished", b => b.GetString() == unship.GetProperty("batchId").GetString());
            Assert.True(_host.Logged("Sending batch unshipping finished result for batch Id: " + unship.GetProperty("batchId").GetString()));
        }

        [Fact]
        public void SettingsRequested_AnswersWithAllHostSettings()
        {
            var settings = Hub.Post("/admin/settings/request");
            Assert.Equal("Zebra", settings.GetProperty("Printer").GetString());
            Assert.True(settings.GetProperty("AutoPrint").GetBoolean());
        }

        [Fact]
        public void SettingsPushedWithForceApply_AppliedAndReported()
        {
            // With force=true, the settings are applied without a dialog. Copies stays "2" in the
            // host settings afterwards.
            var push = Hub.Post("/admin/settings/push?force=true", "{\"Copies\":\"2\"}");
            var applied = Hub.WaitReceived("SettingsApplied", a => Id(a) == Id(push));
            Assert.Equal("2", applied.GetProperty("settings").GetProperty("Copies").GetString());
            Assert.Equal("2", _host.HostSettings["Copies"]);
        }

        [Fact]
        public void SettingsPushed_UserAcceptsThemInTheDialog()
        {
            var push = Hub.Post("/admin/settings/push", "{\"Printer\":\"Laser\",\"Scale\":\"COM3\"}");
            var dialog = Shown<AcceptSettingsDialog>();
            var grid = (DataGridView)dialog.Controls.Find("grdDiff", true).Single();
            // Headers are read on the dialog's thread and ordered by DisplayIndex, so this checks
            // the order the user sees rather than the order of the columns collection.
            Assert.Equal(new[] { "Select", "Setting Name", "Current Value", "New Value" },
                (string[])dialog.Invoke(new Func<string[]>(() => grid.Columns.Cast<DataGridViewColumn>().OrderBy(c => c.DisplayIndex).Select(c => c.HeaderText).ToArray())));
            Click<AcceptSettingsDialog>("btnAccept");
            var applied = Hub.WaitReceived("SettingsApplied", a => Id(a) == Id(push));
            Assert.Equal("Laser", applied.GetProperty("settings").GetProperty("Printer").GetString());
            Assert.Equal("COM3", _host.HostSettings["Scale"]);
            // Puts the printer back, because other tests expect the host's Printer setting to be
            // "Zebra".
            _host.HostSettings["Printer"] = "Zebra";
        }

        [Fact]
        public void LogoutAndClearCache_ReachTheHost()
        {
            Hub.Post("/admin/logout?user=bob");
            Hub.Post("/admin/clear-cache/2");
            // Handled is filled by the host's ForceLogout and ClearCache handlers, and the cache
            // type comes through as 2.
            Wait.Until(() => _host.Handled.Contains("ForceLogout") && _host.Handled.Contains("ClearCache 2"));
            Assert.True(_host.Logged("Requested forced logout from user: bob"));
        }

        [Fact]
        public void ListPrinters_AnswersWithTheHostsPrinters()
        {
            var printers = Hub.Post("/admin/printers");
            Assert.Equal(new[] { "Zebra", "Laser" }, printers.EnumerateArray().Select(p => p.GetString()));
        }

        [Fact]
        public void PrintJob_CompletionReachesTheServer()
        {
            var job = Hub.Post("/admin/print?printer=Zebra", "^XA^XZ", "text/plain");
            // PrintJobCompleted carries the job's correlation id as a plain string in its first
            // argument.
            Wait.Until(() => Hub.Received("PrintJobCompleted").Any(c => c.GetString() == Id(job)));
        }

        [Fact]
        public async Task ActionStatus_ReachesTheServer()
        {
            var correlationId = Guid.NewGuid();
            await _host.Client.UpdateActionStatusAsync(correlationId, 43, ActionType.Ship, ActionStatuses.Completed, Severity.Notice, "Label printed");
            // The match compares the hub's recorded id with Guid.ToString(), so it relies on the
            // serialized id having the same text form.
            var status = Hub.WaitReceived("UpdateActionStatus", s => Id(s) == correlationId.ToString());
            Assert.Equal("Label printed", status.GetProperty("customMessage").GetString());
        }

        [Fact]
        public async Task ChooseSettings_ReturnsTheChosenFileOfTheTeam()
        {
            Hub.Post("/admin/settings/files?team=other&name=Other", "<other/>", "text/xml");
            // The second file is posted under the team name in upper case. The dialog lists one
            // file and returns this one, so files of another team are left out and the team match
            // ignores case.
            Hub.Post("/admin/settings/files?team=" + ReceiveBridgeHost.TEAM.ToUpperInvariant() + "&name=Dock", "<settings><Printer>Laser</Printer></settings>", "text/xml");
            // The host's menu click: the dialog is modal on the UI thread.
            var choice = new TaskCompletionSource<Task<string>>();
            // BeginInvoke runs the call on the UI thread without blocking the test, because the
            // dialog is modal there. The TaskCompletionSource carries the returned Task<string>
            // back, and the double await unwraps it.
            _host.MainForm.BeginInvoke(new Action(() => choice.SetResult(_host.Client.ChooseSettingsXmlFileAsync())));
            // The file count is checked only after the list has items, so it is not read while the
            // files are still loading.
            Wait.Until(() => Application.OpenForms.OfType<ChooseSettingsDialog>().Any(d => d.Controls.Find("lstFiles", true).Cast<ListBox>().Single().Items.Count > 0));
            var dialog = Application.OpenForms.OfType<ChooseSettingsDialog>().Single();
            Assert.Equal(1, _host.OnUi(() => dialog.Controls.Find("lstFiles", true).Cast<ListBox>().Single().Items.Count));
            Click<ChooseSettingsDialog>("btnOK");
            Assert.Equal("<settings><Printer>Laser</Printer></settings>", await await choice.Task);
        }

        [Fact]
        public void Announcements_BellListAndDismissal()
        {
            var announcement = Hub.Post("/admin/announcements", "{\"title\":\"Maintenance\",\"body\":\"**Tonight**\",\"type\":1,\"priority\":1}");
            var id = announcement.GetProperty("id").GetString();
            Wait.Until(() => _host.Client.ActiveAnnouncements.Any(a => a.Id == id));
            var bell = _host.OnUi(() => (ToolStripMenuItem)_host.MenuStrip1.Items["AnnouncementsMenuItem"]);
            // Waits until the bell's text matches the client's own new count, for example "1 new".
            Wait.Until(() => _host.OnUi(() => bell.Text) == _host.Client.NewAnnouncementsCount + " new");

            _host.OnUi(() => bell.PerformClick());
            Wait.Until(() => _host.OnUi(() => _host.PnlMain.Controls.OfType<AnnouncementListControl>().Any(c => c.Visible)));
            var card = _host.OnUi(() => _host.PnlMain.Controls.Find("AnnouncementCard", true).Cast<AnnouncementCard>()
                .Single(c => c.Controls.Find("lblTitle", true)[0].Text == "Maintenance"));
            // LinkLabel has no public way to click a link, so its protected OnLinkClicked is
            // called through reflection, with a link event argument holding no link.
            _host.OnUi(() => typeof(LinkLabel).GetMethod("OnLinkClicked", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)
                .Invoke(card.Controls.Find("lnkDismiss", true)[0], new object[] { new LinkLabelLinkClickedEventArgs(null) }));
            Wait.Until(() => _host.Client.DismissedAnnouncements.Contains(id) && _host.Client.ReadAnnouncements.Contains(id));
            var stored = File.ReadAllText(Path.Combine(_host.ConfigHome, "Receivebridge", "RTSSettings.xml"));
            // The dismissed id is saved in the product's RTSSettings.xml inside the private config
            // folder.
            Assert.Contains(id, stored);

            // Deletes the announcement so later tests start with no active announcements.
            Hub.Delete("/admin/announcements/" + id);
            Wait.Until(() => !_host.Client.ActiveAnnouncements.Any(a => a.Id == id));
        }
    }
}
