/*
 * Starts the hub as a separate dotnet process on a loopback port chosen at construction, and gives
 * tests blocking helpers for its HTTP admin API. Post and Delete drive the hub, and Received reads
 * back the calls the client made to it. Restart kills the process and starts a new one on the same
 * Url, which keeps nothing from the old one. Wait.Until is the polling loop that all the tests use
 * to wait for asynchronous effects.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Net.Sockets;
using System.Text;
using System.Text.Json;
using System.Threading;
using System.Threading.Tasks;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace RealTimeConnect.Tests
{
    /// <summary>
    /// Runs the stand-in hub (stubs/RtcSenderHub) on a free 127.0.0.1 port and calls its /admin
    /// endpoints, which play the server's side.
    /// </summary>
    public sealed class HubHost : IDisposable
    {
        Process _process;
        readonly HttpClient _http;
        public string Url { get; }

        public HubHost()
        {
            // Binding to port 0 lets the OS choose a free port. The listener is stopped straight
            // away so the hub can bind that port.
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            var port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            Url = "http://127.0.0.1:" + port;

            _http = new HttpClient { BaseAddress = new Uri(Url) };
            Start();
        }

        void Start()
        {
            var root = AppDomain.CurrentDomain.BaseDirectory;
            // Walks up from the test output folder until it reaches the folder that holds
            // All.slnx, then searches the hub's bin folder below it.
            while (!File.Exists(Path.Combine(root, "All.slnx")))
                root = Path.GetDirectoryName(root.TrimEnd('/', '\\'));
            var dll = Directory.GetFiles(Path.Combine(root, "stubs", "RtcSenderHub", "bin"), "RtcSenderHub.dll", SearchOption.AllDirectories)
                .OrderByDescending(File.GetLastWriteTimeUtc).First();
            _process = Process.Start(new ProcessStartInfo("dotnet", $"\"{dll}\" --urls {Url}")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
                RedirectStandardError = true
            });
            // The output streams are redirected and drained with empty handlers, so the child
            // never blocks on a full pipe.
            _process.OutputDataReceived += (s, e) => { };
            _process.ErrorDataReceived += (s, e) => { };
            _process.BeginOutputReadLine();
            _process.BeginErrorReadLine();
            // The hub counts as ready once /admin/installations answers with success. Connection
            // errors while it is still starting count as not ready, for up to 30 s.
            Wait.Until(() => { try { return _http.GetAsync("/admin/installations").Result.IsSuccessStatusCode; } catch { return false; } }, 30);
        }

        void Stop()
        {
            // Kill throws InvalidOperationException if the process has already exited, and that
            // case is ignored.
            try { _process.Kill(); } catch (InvalidOperationException) { }
            _process.WaitForExit(10000);
            _process.Dispose();
        }

        /// <summary>
        /// The hub goes away and comes back on the same address, with nothing kept.
        /// </summary>
        public void Restart()
        {
            Stop();
            Start();
        }

        /// <summary>
        /// Sends the body as UTF-8 and sends an empty body when json is null. It fails the test
        /// with the path and response text on any non-success status, and it expects the body to be
        /// JSON.
        /// </summary>
        public JsonElement Post(string path, string json = null, string contentType = "application/json")
        {
            var response = _http.PostAsync(path, new StringContent(json ?? "", Encoding.UTF8, contentType)).Result;
            var text = response.Content.ReadAsStringAsync().Result;
            Assert.True(response.IsSuccessStatusCode, path + ": " + text);
            return JsonDocument.Parse(text).RootElement;
        }

        public void Delete(string path) => Assert.True(_http.DeleteAsync(path).Result.IsSuccessStatusCode, path);

        /// <summary>
        /// The first argument of each call of method that the hub received.
        /// </summary>
        public JsonElement[] Received(string method)
        {
            var text = _http.GetStringAsync("/admin/received?method=" + method).Result;
            // Each record the hub returns carries an args array, and only its first element is
            // kept.
            return JsonDocument.Parse(text).RootElement.EnumerateArray().Select(r => r.GetProperty("args")[0]).ToArray();
        }

        public JsonElement WaitReceived(string method, Func<JsonElement, bool> match)
        {
            JsonElement found = default;
            Wait.Until(() => Received(method).Any(a => match(found = a)));
            // The list is fetched again after the wait, and the last matching call is returned, so
            // the newest match wins when several exist.
            return Received(method).Last(match);
        }

        public void Dispose()
        {
            Stop();
            _http.Dispose();
        }
    }

    public static class Wait
    {
        /// <summary>
        /// Checks the condition every 50 ms and throws TimeoutException once more than the given
        /// seconds have passed without it being true. A condition already true on the first check
        /// returns at once.
        /// </summary>
        public static void Until(Func<bool> condition, int seconds = 15)
        {
            var stopwatch = Stopwatch.StartNew();
            while (!condition())
            {
                if (stopwatch.Elapsed.TotalSeconds > seconds)
                    throw new TimeoutException("Condition not met in " + seconds + " s.");
                Thread.Sleep(50);
            }
        }
    }
}
