/*
 * Builds the shared test fixture: one hub process, a temporary config folder whose RTSSettings.xml
 * points at the hub, and a WinForms window running its own message loop on an STA thread. The
 * client is created during the form's Load and then connected. Tests call OnUi for any control
 * access. Attach wires each client event to a handler that answers the server and records what
 * happened in Log, Handled or HostSettings, where tests inspect it. Dispose tears everything down
 * in reverse order.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using System.Windows.Forms;
using EvnoLia.RealTimeConnect.Client.WinForms;
using EvnoLia.RealTimeSupport.Enums;
using EvnoLia.RealTimeSupport.Rest.Projections;
using EvnoLia.RealTimeSupport.Rest.RequestModels;
using EvnoLia.RealTimeSupport.Rest.ResultModels;
using EvnoLia.Results;
using Xunit;
using ResponseUnshipResult = EvnoLia.RealTimeSupport.Rest.ResponseModels.UnshipResult;

namespace RealTimeConnect.Tests
{
    /// <summary>
    /// A host window like ReceiveBridge's main grid (pnlMain, MenuStrip1) on its own UI thread,
    /// with the client built there as frmMainGrid.Setup.vb builds it, pointed at the stand-in hub
    /// through the ServerURL setting in a private application data folder. The handlers answer
    /// the server the way a host does.
    /// </summary>
    public sealed class ReceiveBridgeHost : IDisposable
    {
        public const string TEAM = "team1";
        public HubHost Hub { get; } = new HubHost();
        /// <summary>
        /// A new folder name for each run keeps stored settings from earlier runs out of the tests.
        /// </summary>
        public string ConfigHome { get; } = Path.Combine(Path.GetTempPath(), "rtc-tests-" + Guid.NewGuid().ToString("N"));
        public Form MainForm { get; private set; }
        public Panel PnlMain { get; private set; }
        public MenuStrip MenuStrip1 { get; private set; }
        public RealTimeConnectClient Client { get; private set; }
        /// <summary>
        /// Messages are never removed, so Logged also finds lines written by earlier tests.
        /// </summary>
        public ConcurrentQueue<string> Log { get; } = new ConcurrentQueue<string>();
        /// <summary>
        /// Starts with the Printer and AutoPrint settings. Handlers read and change this
        /// dictionary, and tests rely on Printer being "Zebra".
        /// </summary>
        public Dictionary<string, object> HostSettings { get; } = new Dictionary<string, object> { ["Printer"] = "Zebra", ["AutoPrint"] = true };
        public ConcurrentQueue<string> Handled { get; } = new ConcurrentQueue<string>();
        readonly Thread _uiThread;

        public ReceiveBridgeHost()
        {
            // The config home is set before the settings file is written and before any client
            // exists. The product folder name comes from the enum, which is the same Receivebridge
            // folder the tests read from.
            SetConfigHome(ConfigHome);
            var product = Path.Combine(ConfigHome, InstallationProduct.Receivebridge.ToString());
            Directory.CreateDirectory(product);
            File.WriteAllText(Path.Combine(product, "RTSSettings.xml"), $"<RTSSettings><ServerURL>{Hub.Url}</ServerURL></RTSSettings>");

            // Signals once the client exists, so the constructor can hand out Client only after
            // Load has run.
            var ready = new ManualResetEventSlim();
            _uiThread = new Thread(() =>
            {
                MainForm = new Form { Text = "ReceiveBridge", Width = 900, Height = 600 };
                PnlMain = new Panel { Name = "pnlMain", Dock = DockStyle.Fill };
                MenuStrip1 = new MenuStrip { Name = "MenuStrip1" };
                MenuStrip1.Items.Add(new ToolStripMenuItem("File"));
                MainForm.Controls.Add(PnlMain);
                MainForm.Controls.Add(MenuStrip1);
                // Load fires after Application.Run has started the loop, so the form's handle
                // exists when CreateClient runs and later Invoke calls have somewhere to go.
                MainForm.Load += (s, e) =>
                {
                    Client = CreateClient(MenuStrip1);
                    ready.Set();
                };
                Application.Run(MainForm);
            });
            // WinForms needs a single-threaded apartment, and that must be set before the thread
            // starts.
            _uiThread.SetApartmentState(ApartmentState.STA);
            _uiThread.Start();
            ready.Wait();
            // The test thread blocks until the first connection succeeds. If it fails, the fixture
            // cannot be built and every test in the collection fails.
            Client.ConnectAsync().Wait();
        }

        /// <summary>
        /// On the UI thread, with the arguments frmMainGrid.Setup.vb passes. Each client puts its bell
        /// on the menu strip in place of an earlier one, so a second client gets a strip of its own.
        /// </summary>
        public RealTimeConnectClient CreateClient(MenuStrip menuStrip)
        {
            // Calls from other threads are sent to the UI thread, so the client is always built
            // there.
            if (MainForm.InvokeRequired)
                return OnUi(() => CreateClient(menuStrip));
            var client = new RealTimeConnectClient(InstallationProduct.Receivebridge, "1.0.0",
                TEAM, "http://127.0.0.1/ws", "alice", "secret",
                PnlMain, menuStrip, 3, 7, "Dock A", 2, "Station 2");
            Attach(client);
            return client;
        }

        public static void SetConfigHome(string path) => Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", path);

        public T OnUi<T>(Func<T> func) => (T)MainForm.Invoke(func);

        public void OnUi(Action action) => MainForm.Invoke(action);

        public bool Logged(string text) => Log.Any(l => l.Contains(text));

        void Attach(RealTimeConnectClient client)
        {
            // Every event is attached to each client, so a second client answers jobs in the same
            // way as the first.
            client.LogMessage += m => { Log.Enqueue(m); return Task.CompletedTask; };
            client.GetCurrentSettings += e =>
            {
                // A request for all settings gets a copy of the dictionary. Otherwise only the
                // requested keys are returned, and keys the host does not have are skipped.
                e.CurrentSettings = e.All ? new Dictionary<string, object>(HostSettings)
                    : HostSettings.Where(s => e.Keys.Contains(s.Key)).ToDictionary(s => s.Key, s => s.Value);
                return Task.CompletedTask;
            };
            client.ApplySettings += e =>
            {
                // Every pushed setting is written into the host settings and reported back as
                // applied in full.
                foreach (var setting in e.Settings)
                    HostSettings[setting.Key] = setting.Value;
                e.AppliedSettings = e.Settings;
                return Task.CompletedTask;
            };
            client.FilesRequested += f => client.SendRequestedFilesAsync(f.CorrelationId, "receivebridge.log", new byte[] { 1, 2, 3 });
            client.ShipOrderByIdRequested += (order, receiver, user) =>
                client.OrderShippingSuccessfulAsync(order.CorrelationId, null, order.OrderId, new ShipDetail());
            client.UnshipOrderByIdRequested += (order, receiver, user) => Task.FromResult<ResponseUnshipResult?>(new ResponseUnshipResult
            {
                CorrelationId = order.CorrelationId,
                OrderId = order.OrderId,
                Success = new UnshipSuccess { Carrier = "UPS", Provider = "Direct", IsRefunded = true }
            });
            client.ShipOrdersInBatchRequested += (batch, receiver, user) => client.BatchShippingFinishedAsync(batch.BatchId,
                batch.OrderIds.Select(id => RestResultFactory.Success(new ShipSuccess { CorrelationId = batch.CorrelationId, BatchId = batch.BatchId, OrderId = id })).ToList());
            client.UnshipOrdersInBatchRequested += (batch, receiver, user) => client.BatchUnshippingFinishedAsync(batch.BatchId,
                batch.OrderIds.Select(id => RestResultFactory.Error<UnshipResult>("Order " + id + " is not shipped.", "host")).ToList());
            client.ForceLogout += () => { Handled.Enqueue("ForceLogout"); return Task.FromResult(true); };
            client.ClearCache += cacheType => { Handled.Enqueue("ClearCache " + cacheType); return Task.FromResult(true); };
            client.ListPrinters += () => Task.FromResult<IEnumerable<string>>(new[] { "Zebra", "Laser" });
            client.PrintJobRequested += job => client.PrinJobCompletedAsync(job.CorrelationId, ResultFactory.Success());
        }

        public void Dispose()
        {
            // Disconnect is given 10 s, and an AggregateException from a failed disconnect is
            // ignored.
            try { Client?.DisconnectAsync().Wait(10000); } catch (AggregateException) { }
            // Closing the main form through BeginInvoke ends Application.Run, which lets the UI
            // thread finish and be joined.
            MainForm.BeginInvoke(new Action(MainForm.Close));
            _uiThread.Join(10000);
            Hub.Dispose();
            // The temporary config folder is removed last, and IOException is ignored if a file in
            // it is still in use.
            try { Directory.Delete(ConfigHome, true); } catch (IOException) { }
        }
    }

    /// <summary>
    /// Links the fixture to the "host" collection name, so both test classes share one
    /// ReceiveBridgeHost instance.
    /// </summary>
    [CollectionDefinition("host")]
    public class HostCollection : ICollectionFixture<ReceiveBridgeHost> { }
}
