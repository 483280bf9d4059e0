/*
 * Connects a WinForms installation to the RTC SignalR hub and relays traffic both ways. Public
 * calls such as shipping results, print-job completion, settings uploads and action statuses build
 * request models and send them through GetSenderHub, which first runs ConnectAsync so that a
 * Disconnected hub is started under the retry policy. Hub callbacks are wired once when the hub is
 * created and forwarded to this class's public events, whose subscribers do the work; when the hub
 * expects an answer and no subscriber exists, an empty or error result goes back. After each
 * connect the installation is registered, settings are uploaded and announcements are loaded. A
 * timer then keeps announcements fresh, while read and dismissed IDs persist in RTCSettings and
 * drive a bell menu item that is updated on the captured SynchronizationContext.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Threading.Tasks;
using System.Timers;
using System.Windows.Forms;
using AsyncAwaitBestPractices;
using Microsoft.AspNetCore.SignalR.Client;
using EvnoLia.Net.Http.Extensions;
using EvnoLia.RealTimeConnect.Client.WinForms.Properties;
using EvnoLia.RealTimeSupport.Client.SignalR.Concrete;
using EvnoLia.RealTimeSupport.Enums;
using EvnoLia.RealTimeSupport.Rest.Projections;
using EvnoLia.RealTimeSupport.Rest.RequestModels;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;
using EvnoLia.RealTimeSupport.Rest.ResultModels;
using EvnoLia.RealTimeSupport.Client.SignalR.Contracts;
using EvnoLia.RealTimeSupport.Client.SignalR.Delegates;
using ShipBridge;
using ShipBridge.Extensibility;
using ShipBridge.ExtensibilityCSharp;
using EvnoLia.RealTimeSupport.Client.SignalR.Policies;
using EvnoLia.Security.Cryptography.Extensions;
using EvnoLia.RealTimeSupport.Client.SignalR.Extensions;
using EvnoLia.Results;
using RequestUnshipResult = EvnoLia.RealTimeSupport.Rest.RequestModels.UnshipResult;
using ResponseUnshipResult = EvnoLia.RealTimeSupport.Rest.ResponseModels.UnshipResult;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// One instance owns one sender hub for its whole life. The hub field is set once by the full
    /// constructor and never replaced, so every reconnect goes through the same hub object and the
    /// same attached handlers.
    /// </summary>
    public class RealTimeConnectClient : IRealTimeConnectClient
    {
        /// <summary>
        /// LogStatusAsync wraps every log line in this prefix, e.g. "RTC: Registered
        /// successfully.".
        /// </summary>
        const string _TEXT_LOG_RTC = "RTC: {0}";
        const string _TEXT_CONNECTING_TO = "Connecting to RTC Server {0}...";
        const string _TEXT_CONNECTED_WITH_CONNECTIONID = "Connected to RTC Server with ConnectionID: {0}";
        const string _TEXT_DISCONNECTING = "Disconnecting from RTC Server...";
        const string _TEXT_DISCONNECTED = "Disconnected from RTC Server!";
        const string _TEXT_DISCONNECTED_WITH_ERROR = "Disocnnected from RTC server with error: {0}";
        const string _TEXT_RECONNECTING = "Reconnecting to RTC Server...";
        const string _TEXT_RECONNECTING_WITH_ERROR = "Reconnecting to RTC Server with error: {0}";
        const string _TEXT_RECONNECTED = "Reconnected to RTC Server with ConnectionID {0}";
        const string _TEXT_CONNECTION_ERROR = "RTC Connection error: {0}";
        const string _TEXT_RETRYING_IN = " Retrying in {0}s...";
        const string _TEXT_WILL_NOT_RETRY = "Will not retry.";
        const string _TEXT_RECEIVER_JOINED = "Receiver {0} with FingerprintId {1} subscribed.";
        const string _TEXT_RECEIVER_LEFT = "Receiver {0} with FingerprintId {1} unsubscribed.";
        const string _TEXT_REQUESTED_FILES = "Files were requested. CorrelationId: {0}";
        const string _TEXT_NO_FILES_ERROR = "No files were collected.";
        const string _TEXT_NO_FILENAME_ERROR = "File name is empty.";
        const string _TEXT_SENDING_REQUESTED_FILES = "Sending requested files...";
        const string _TEXT_REQUESTED_FILES_SENT = "Requested files sent.  CorrelationId: {0}";
        const string _TEXT_SENDING_REQUESTED_FILES_ERROR = "Error sending requested files: {0}";
        const string _TEXT_REGISTERING_INSTALLATION = "Registering installation with MarkerId: {0} ({1})";
        const string _TEXT_SUBSCRIBED_RECEIVER = "Subscribed receiver: {0}";
        const string _TEXT_CANNOT_REGISTER = "Cannot register installation. No connection to the RTC server.";
        const string _TEXT_REGISTERED = "Registered successfully.";
        const string _MACHINE_NAME = "Installation-{0}-{1}";
        const string _TEXT_ANNOUNCEMENT_MENUITEM = "AnnouncementsMenuItem";
        const string _TEXT_GETTING_ANNOUNCEMENTS = "Getting active announcements for TeamName: {0}, MarkerId: {1}, UserName: {2}, newer than: {3}";
        const string _TEXT_CANNOT_GET_ANNOUNCEMENTS = "Cannot get active announcements. No connection to the RTC server.";
        const string _TEXT_ANNOUNCEMENTS_RECEIVED = "Active announcements received.";
        const string _TEXT_GET_ANNOUNCEMENTS = "Get current announcements from server...";
        const string _TEXT_ANNOUNCEMENT_CHANGED = "Announcement with Id: {0} was changed.";
        const string _TEXT_SHIP_ORDER_BY_ID = "Remote shipping order.";
        const string _TEXT_UNSHIP_ORDER_BY_ID = "Remote unshipping order.";
        const string _TEXT_SHIP_ORDERS_IN_BATCH = "Remote shipping orders in batch.";
        const string _TEXT_UNSHIP_ORDERS_IN_BATCH = "Remote unshipping orders in batch.";
        const string _TEXT_SETTINGS_SENDING = "Sending settings file to RTC server...";
        const string _TEXT_SETTINGS_SENT = "Settings file sent to RTC server.";
        const string _TEXT_CANNOT_SEND_SETTINGS = "Cannot send settings file. No connection to the RTC server.";
        const string _SEND_TEXT_SHIP_FAILED = "Sending shipping order failure";
        const string _TEXT_SHIP_FAILED_SEND = "Shipping order failed sent";
        const string _SEND_TEXT_SHIP_SUCCESS = "Sending shipping order success";
        const string _TEXT_SHIP_SUCCESS_SEND = "Shipping order success sent";
        const string _TEXT_SHIP_BY_ID_SUCCESS_ERROR = "Error sending success shipping order alert: {0}";
        const string _TEXT_SHIP_BY_ID_FAILURE_ERROR = "Error sending failure shipping order alert: {0}";
        const string _TEXT_SHIP_BATCH_FINISHED = "Sending batch shipping finished result for batch Id: {0}...";
        const string _TEXT_UNSHIP_BATCH_FINISHED = "Sending batch unshipping finished result for batch Id: {0}...";
        const string _TEXT_SHIP_BATCH_FINISHED_ERROR = "Error sending batch shipping finished result: {0}";
        const string _TEXT_UNSHIP_BATCH_FINISHED_ERROR = "Error sending batch unshipping finished result: {0}";
        const string _SEND_TEXT_UNSHIP_RESULT = "Sending unshipping order result...";
        const string _TEXT_UNSHIP_RESULT_SENT = "Unshipping order result sent";
        const string _TEXT_UNSHIP_RESULT_ERROR = "Error sending unshipping order result: {0}";
        const string _TEXT_REQUESTED_SETTINGS = "Received settings request from user: {0}, receiver: {1} with FingerprintId: {2}.";
        const string _TEXT_SENDING_REQUESTED_SETTINGS = "Sending requested settings...";
        const string _TEXT_GET_CURRENT_SETTINGS_EVENT_NOT_HANDLED_ERROR = "GetCurrentSettings event is not handled!";
        const string _TEXT_PUSHED_SETTINGS = "Settings were pushed. CorrelationId: {0}";
        const string _TEXT_APPLY_SETTINGS_EVENT_NOT_HANDLED_ERROR = "ApplySettings event is not handled!";
        const string _TEXT_SENDING_APPLIED_SETTINGS = "Sending applied settings...";
        const string _TEXT_APPLIED_SETTINGS_SENT = "Applied settings sent.  CorrelationId: {0}";
        const string _TEXT_SENDING_APPLIED_SETTINGS_ERROR = "Error sending applied settings: {0}";
        const string _TEXT_LIST_SETTINGS = "Getting a list of saved settings...";
        const string _TEXT_LIST_SETTINGS_ERROR = "Error getting the list of saved settings: {0}";
        const string _TEXT_GET_SETTINGS = "Getting XML settings file with id:{0}...";
        const string _TEXT_GET_SETTINGS_ERROR = "Getting XML settings file with id:{0}: {1}";
        const string _TEXT_CHOOSE_SETTINGS = "Choosing XML settings file to restore...";
        const string _TEXT_CHOOSE_SETTINGS_ERROR = "Choosing XML settings file failed: {0}";
        const string _TEXT_USER_DECLINED_ALL_SETTINGS = "User declined applying all settings";
        const string _TEXT_APPLYING_SETTINGS = "Applying settings requested by {0} with CorrelationID {1}:";
        const string _TEXT_FORCE_APPLY_ENABLED = "ForceApply is enabled.";
        const string _TEXT_SUCCESSFULLY_APPLIED_SETTINGS = "Successfully applied the settings.";
        const string _TEXT_FORCE_LOGOUT_REQUESTED = "Requested forced logout from user: {0}, receiver: {1} with FingerprintId: {2}.";
        const string _TEXT_FORCE_LOGOUT_EVENT_NOT_HANDLED_ERROR = "ForceLogout event is not handled!";
        const string _TEXT_FORCE_LOGOUT_FAILED_ERROR = "Forced logout failed!";
        const string _TEXT_FORCE_LOGOUT_SUCCESSFUL = "Forced logout successful.";
        const string _TEXT_CLEAR_CACHE_REQUESTED = "Requested clear cache type {0} from user: {1}, receiver: {2} with FingerprintId: {3}.";
        const string _TEXT_CLEAR_CACHE_EVENT_NOT_HANDLED_ERROR = "ClearCache event is not handled!";
        const string _TEXT_CLEAR_CACHE_FAILED_ERROR = "Clear cache failed!";
        const string _TEXT_CLEAR_CACHE_SUCCESSFUL = "Clear cache successful.";
        const string _TEXT_PRINTER_LIST_REQUESTED = "Requested list of available printers from user: {0}, receiver: {1} with FingerprintId: {2}.";
        const string _TEXT_PRINTER_LIST_EVENT_NOT_HANDLED_ERROR = "ListPrinters event is not handled!";
        const string _TEXT_PRINTER_LIST_FAILED_ERROR = "Retrieving list of available printers failed!";
        const string _TEXT_PRINTER_LIST_SUCCESSFUL = "Succesfully returned list of available printers.";
        const string _TEXT_PRINTJOB_REQUESTED = "Requested print job with CorrelationID: {0} from user: {1}, receiver: {2} with FingerprintId: {3}.";
        const string _TEXT_PRINTJOB_REQUESTED_EVENT_NOT_HANDLED_ERROR = "PrintJobRequested is not handled!";
        const string _TEXT_PRINTJOB_COMPLETED_SENDING = "Informing RTC server that print job with CorrelationID: {0} completed with status: {1}...";
        const string _TEXT_PRINTJOB_COMPLETED_SENT = "Informed RTC server about the completion of print job with CorrelationID: {0}";
        const string _TEXT_CANNOT_SEND_PRINTJOB_COMPLETED = "Error sending notification for print job completion to RTC server: {0}";

        /// <summary>
        /// Captured on the constructing thread. SetAnnouncements and the blink timer call Send on
        /// it, so menu-item changes requested from timer or hub threads run on that thread.
        /// Building the client on the WinForms UI thread makes this the UI context.
        /// </summary>
        private readonly SynchronizationContext _syncContext;

        /// <summary>
        /// Sets up the state both constructors share: the retry policy, the announcement sets and
        /// their lock, the settings store and the marker ID. It builds no hub; the full constructor
        /// chains here first and then creates one.
        /// </summary>
        public RealTimeConnectClient(InstallationProduct product, string? productVersion, string? markerId = null)
        {
            // Built from the short and long retry-interval constants and the number of short
            // retries. ConnectAsync wraps StartAsync in it, and CreateSenderHub hands the same
            // instance to the hub.
            _retryPolicy = new ShortThenLongRetryPolicy(TimeSpan.FromSeconds(Constants.SHORT_RETRY_INTERVAL_SEC), TimeSpan.FromSeconds(Constants.LONG_RETRY_INTERVAL_SEC), Constants.SHORT_RETRIES);
            _syncContext = SynchronizationContext.Current;
            _readAnnouncements = new HashSet<string>();
            _dismissedAnnouncements = new HashSet<string>();
            _announcementsLock = new object();
            _blinkPhase = false;
            try
            {
                _settings = new RTCSettings(product.ToString());
                // Messages raised by the settings store are forwarded into this client's log with
                // the RTC prefix.
                _settings.LogMessage += OnSettingsLogMessage;
                _product = product;
                _productVersion = productVersion;
                
                //Deriving MachineName/MarkerId
                _markerId = markerId;
                // An explicit marker ID wins. Null or empty falls back to GetHubMarker with an
                // empty default, which makes LocalUserMarkerIdProvider.GetOrSetMarkerId supply the
                // ID for this product.
                if(string.IsNullOrEmpty(_markerId)) 
                {
                    //Deriving automatically from logged in Windows user - if no argument supplied
                    _markerId = GetHubMarker("");
                }
            }
            catch(Exception exc)
            {
                // Construction does not throw. The exception is handed to LogStatusAsync without
                // being awaited, and any field not yet assigned keeps its default.
                LogStatusAsync(exc.ToString()).SafeFireAndForget();
            }
        }

        private readonly IRetryPolicy _retryPolicy;
        private readonly InstallationProduct _product;
        private readonly string? _productVersion;
        private string? _teamName;
        private string? _webServiceURL;
        private string? _userName;
        private readonly int? _locationId;
        private readonly string? _locationName;
        private readonly int? _stationId;
        private readonly string? _stationName;
        private readonly string? _password;
        private readonly int? _warehouseID;
        private readonly string? _markerId;
        /// <summary>
        /// Runs ConnectAsync before handing out the hub, so every send first starts a Disconnected
        /// connection. ConnectAsync logs and swallows its own failures, so the returned hub may
        /// still not be Connected; whatever the caller's send then throws lands in the caller's own
        /// catch.
        /// </summary>
        private async Task<ISenderHubClient> GetSenderHub() 
        {
            await ConnectAsync().ConfigureAwait(false);             
            return _senderHub;
        }
        /// <summary>
        /// Set once by the full constructor through CreateSenderHub and never reassigned.
        /// </summary>
        private readonly ISenderHubClient? _senderHub;
        private readonly RTCSettings _settings;
        private readonly Control? _dockControl;
        private readonly ToolStrip? _menuToolStrip;
        private readonly ToolStripMenuItem? _announcementsMenuItem;
        /// <summary>
        /// Created by InitAnnouncements and used to reload announcements on an interval.
        /// DisconnectAsync and the Closed handler stop it.
        /// </summary>
        private System.Timers.Timer? _announcementTimer;
        /// <summary>
        /// Created by InitAnnouncements. SetAnnouncements runs it only while the highest unread
        /// priority is Critical, and each tick swaps the menu item's colours.
        /// </summary>
        private System.Timers.Timer? _blinkTimer;
        /// <summary>
        /// Read and written only through ActiveAnnouncements under _announcementsLock. Each change
        /// replaces the whole sequence instead of mutating it.
        /// </summary>
        private IEnumerable<Announcement>? _activeAnnouncements;
        /// <summary>
        /// IDs the user marked read, mirrored into RTCSettings after each change so they persist
        /// across runs. RefreshStateCollections replaces this set, and the dismissed set below,
        /// with new sets trimmed to the current announcement IDs.
        /// </summary>
        private HashSet<string> _readAnnouncements;
        private HashSet<string> _dismissedAnnouncements;
        private readonly object _announcementsLock;
        /// <summary>
        /// Chooses the colour pair for the next blink tick; it is flipped after each tick that
        /// updates the item without error.
        /// </summary>
        private bool _blinkPhase;

        public RTCSettings Settings
        {
            get { return _settings; }
        }
      
        //Constructor
        public RealTimeConnectClient(InstallationProduct product, string? productVersion, string? teamName, string? webServiceURL,
        string? userName, string? password, Control? dockControl, ToolStrip? menuToolStrip,
        int? warehouseID = null, int? locationId = null, string? locationName = null,
        int? stationId = null, string? stationName = null, string? markerId = null) : this(product, productVersion, markerId)
        {
            // The session values must be stored before CreateSenderHub runs, because it passes
            // TeamName, WebServiceURL, UserName and the password to the hub at that moment. Later
            // changes through the property setters do not reach the hub that was already built.
            try
            {
                _teamName = teamName;
                _webServiceURL = webServiceURL;
                _userName = userName;
                _password = password;
                _warehouseID = warehouseID;
                _locationId = locationId;
                _locationName = locationName;
                _stationId = stationId;
                _stationName = stationName;
                _senderHub = CreateSenderHub();

                _dockControl = dockControl;
                _menuToolStrip = menuToolStrip;

                if (_menuToolStrip != null)
                {
                    // Removing any item with this key first leaves the ToolStrip with only one
                    // announcements item when another client was built over the same strip before.
                    _menuToolStrip.Items.RemoveByKey(_TEXT_ANNOUNCEMENT_MENUITEM);

                    // The new item starts hidden; SetAnnouncements fills it and makes it visible.
                    _announcementsMenuItem = CreateAnnouncementMenuItem();
                    _menuToolStrip.Items.Insert(0, _announcementsMenuItem);
                }
            }
            catch (Exception exc)
            {
                LogStatusAsync(exc.ToString()).SafeFireAndForget();
            }
        }
        /// <summary>
        /// Read later by the announcements log line and by the team filter in ListSettingsAsync, so
        /// a change here affects those but not the hub built in the constructor.
        /// </summary>
        public string? TeamName
        { 
            get { return _teamName; }
            set { _teamName = value; }
        }

        public string? WebServiceURL
        {
            get { return _webServiceURL; }
            set { _webServiceURL = value; }
        }

        public string? UserName
        {
            get { return _userName; }
            set { _userName = value; }
        }

        /// <summary>
        /// Display form of the marker ID through the ToFormattedCrc extension. It is null when no
        /// marker ID is set, and it is logged next to the raw ID during registration.
        /// </summary>
        public string? MarkerCRC
        {
            get { return _markerId?.ToFormattedCrc(); }
        }
        /// <summary>
        /// Reports Disconnected when there is no hub or no connection object, so callers need no
        /// null checks.
        /// </summary>
        public HubConnectionState ConnectionState
        {
            get { return _senderHub?.Connection?.State ?? HubConnectionState.Disconnected; }
        }

        /// <summary>
        /// The getter replaces null with an empty list under the lock, so readers never receive
        /// null. Callers enumerate the returned sequence outside the lock; this works because
        /// writers always assign a new sequence and never change one in place.
        /// </summary>
        public IEnumerable<Announcement> ActiveAnnouncements
        {
            private set
            {
                lock(_announcementsLock)
                {
                    _activeAnnouncements = value;
                }
            }
            get
            {
                lock (_announcementsLock)
                {
                    if (_activeAnnouncements == null)
                    { 
                        _activeAnnouncements = new List<Announcement>(); 
                    }
                    return _activeAnnouncements;
                }
            }
        }

        /// <summary>
        /// Returns the live set, not a copy. RefreshStateCollections swaps in a new set, so a
        /// reference obtained earlier stops reflecting later changes.
        /// </summary>
        public IEnumerable<string> ReadAnnouncements
        {
            get
            {
                return _readAnnouncements;
            }
        }

        public IEnumerable<string> DismissedAnnouncements
        {
            get
            {
                return _dismissedAnnouncements;
            }
        }

        /// <summary>
        /// Active count minus dismissed count. This relies on the dismissed IDs being a subset of
        /// the active IDs, which RefreshStateCollections establishes by intersecting with the
        /// current list. For example, 5 active and 1 dismissed give 4 visible.
        /// </summary>
        public int VisibleAnnouncementsCount
        {
            get
            {
                return ActiveAnnouncements.Count() - DismissedAnnouncements.Count();
            }
        }

        /// <summary>
        /// Visible count minus the read IDs that are not dismissed. For example, with 5 active,
        /// dismissed {a} and read {a, b, c}: visible is 4, read-but-not-dismissed is {b, c}, so 4 -
        /// 2 = 2 new.
        /// </summary>
        public int NewAnnouncementsCount 
        {
            get
            {
                return VisibleAnnouncementsCount - ReadAnnouncements.Except(DismissedAnnouncements).Count();
            }
        }
        
        /// <summary>
        /// Highest Priority among active announcements whose ID is not in the read set, or None
        /// when every one is read or none exist. Dismissing first marks an announcement read, so
        /// dismissed ones drop out here too. This value picks the menu colours and decides whether
        /// the blink timer runs.
        /// </summary>
        public AnnouncementPriority MaxUnreadAnnouncementPriority
        {
            get
            {
                var unreadAnnouncements = ActiveAnnouncements?.Where(a => !ReadAnnouncements.Contains(a.Id));
                if(unreadAnnouncements == null || unreadAnnouncements.Count() == 0)
                {
                    return AnnouncementPriority.None;
                }
                return unreadAnnouncements.Max(a => a.Priority);
            }
        }
        
        public Image? AnnouncementsIcon
        {
            get
            {
                return Resources.bell;
            }
        }

        /// <summary>
        /// Looked up from the current unread priority on every read, so each access scans the
        /// announcements again.
        /// </summary>
        public Color AnnouncementsMenuItemForeColor
        {
            get
            {
                return AnnouncementHelper.GetMenuItemPriorityForeColor(MaxUnreadAnnouncementPriority);
            }
        }
        
        public Color AnnouncementsMenuItemBackColor
        {
            get
            {
                return AnnouncementHelper.GetMenuItemPriorityBackColor(MaxUnreadAnnouncementPriority);
            }
        }

        /// <summary>
        /// Bold while fewer IDs are read than announcements are visible, regular otherwise. Each
        /// call builds a new Font from the one passed in.
        /// </summary>
        public Font? GetAnnouncementsMenuItemFont(Font? originalFont)
        {
            if (ReadAnnouncements.LongCount() < VisibleAnnouncementsCount)
                return new Font(originalFont, FontStyle.Bold);
            return new Font(originalFont, FontStyle.Regular);
        }
        
        AnnouncementListControl? _announcementListCtrl;
        /// <summary>
        /// Created hidden on first use and bound to this client. Every later toggle reuses the same
        /// control.
        /// </summary>
        private AnnouncementListControl AnnouncementListCtrl
        {
            get
            {
                if(_announcementListCtrl == null)
                { 
                    _announcementListCtrl = new AnnouncementListControl(this);
                    _announcementListCtrl.Visible = false;
                }
                return _announcementListCtrl;
            }
        }
        #region Delegates

        /// <summary>
        /// Raised with no arguments after a successful connect and after a deliberate disconnect.
        /// Handlers read ConnectionState to learn the new state.
        /// </summary>
        public delegate Task ConnectionEventHandler();

        public event ConnectionEventHandler? ConnectedChanged;

        public event FilesRequestedHandler? FilesRequested;

        public event AnnouncementsChangedHandler? AnnouncementsChanged;

        public event ShipOrderByIdRequestedHandler? ShipOrderByIdRequested;

        public event UnshipOrderByIdRequestedHandler? UnshipOrderByIdRequested;

        public event ShipOrdersInBatchRequestedHandler? ShipOrdersInBatchRequested;

        public event UnshipOrdersInBatchRequestedHandler? UnshipOrdersInBatchRequested;

        /// <summary>
        /// Handlers fill the args' CurrentSettings. The args carry either an "all" flag or a set of
        /// keys to look up.
        /// </summary>
        public delegate Task GetCurrentSettingsHandler(GetCurrentSettingsEventArgs settings);

        public event GetCurrentSettingsHandler? GetCurrentSettings;

        /// <summary>
        /// Handlers apply the given settings and fill AppliedSettings, which is then reported back
        /// to the server.
        /// </summary>
        public delegate Task ApplySettingsHandler(ApplySettingsEventArgs settings);

        public event ApplySettingsHandler? ApplySettings;

        public delegate Task LogMessageHandler(string message);

        /// <summary>
        /// Sink for every status line. With no subscriber, logging does nothing.
        /// </summary>
        public event LogMessageHandler? LogMessage;

        /// <summary>
        /// The handler returns whether the logout succeeded; false is logged as a failure.
        /// </summary>
        public delegate Task<bool> ForceLogoutHandler();

        public event ForceLogoutHandler? ForceLogout;

        /// <summary>
        /// Receives the server's cache type number unchanged and returns whether clearing worked.
        /// </summary>
        public delegate Task<bool> ClearCacheHandler(int cacheType);

        public event ClearCacheHandler? ClearCache;

        /// <summary>
        /// The handler's result is returned to the server as the printer list.
        /// </summary>
        public delegate Task<IEnumerable<string>> ListPrintersHandler();

        public event ListPrintersHandler? ListPrinters;

        /// <summary>
        /// The job is only handed to the subscriber here. PrinJobCompletedAsync is the call that
        /// reports a job's outcome to the server.
        /// </summary>
        public delegate Task PrintJobRequestedHandler(PrintJob printJobRequest);

        public event PrintJobRequestedHandler? PrintJobRequested;

        #endregion
        #region Client Methods

        /// <summary>
        /// Starts the connection only from Disconnected. The Connecting, Connected and Reconnecting
        /// states make this a no-op, which is what lets GetSenderHub call it before every send.
        /// StartAsync runs under the retry policy, and each failed attempt is reported through
        /// LogConnectionErrorAsync.
        /// </summary>
        public async Task ConnectAsync()
        {
            try
            {
                var connection = _senderHub.Connection;
                if (connection.State == HubConnectionState.Disconnected)
                {
                    await _retryPolicy.UsePolicy(
                        async () => await connection.StartAsync().ConfigureAwait(false),
                        LogConnectionErrorAsync).ConfigureAwait(false);

                    // If the policy returns without a Connected state, "Unknown" is logged and the
                    // post-connect steps are skipped.
                    if (connection.State == HubConnectionState.Connected)
                    {
                        await LogStatusAsync(string.Format(_TEXT_CONNECTED_WITH_CONNECTIONID, connection.ConnectionId)).ConfigureAwait(false);
                        if (ConnectedChanged != null)
                        {
                            await ConnectedChanged().ConfigureAwait(false);
                        }

                        // Post-connect steps run in a fixed order: registration, then the settings
                        // upload, then announcements. Registration throws on an unsuccessful
                        // result; the catch below logs it and the later steps do not run.
                        // GetSenderHub calls nested inside these steps find the state Connected
                        // and return at once.
                        await RegisterInstallation().ConfigureAwait(false);
                        await StoreSettingsOnTheServerAsync().ConfigureAwait(false);
                        await InitAnnouncements().ConfigureAwait(false);
                    }
                    else
                    {
                        await LogStatusAsync(string.Format(_TEXT_CONNECTION_ERROR, "Unknown")).ConfigureAwait(false);
                    }
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_CONNECTION_ERROR, exc.Message)).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Only a Connected hub is stopped. The refresh timer is stopped first so no refresh
        /// starts against a connection being torn down.
        /// </summary>
        public async Task DisconnectAsync()
        {
            try
            {
                var connection = _senderHub.Connection;
                if (connection.State == HubConnectionState.Connected)
                {
                    _announcementTimer?.Stop();
                    await LogStatusAsync(_TEXT_DISCONNECTING).ConfigureAwait(false);

                    await connection.StopAsync().ConfigureAwait(false);

                    await LogStatusAsync(_TEXT_DISCONNECTED).ConfigureAwait(false);
                    // Raised after StopAsync, so subscribers already see Disconnected.
                    if (ConnectedChanged != null)
                    {
                        await ConnectedChanged().ConfigureAwait(false);
                    }
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_CONNECTION_ERROR, exc.Message)).ConfigureAwait(false);
            }
        }

        public async Task SendRequestedFilesAsync(Guid correlationId, string fileName, byte[] content)
        {
            try
            {
                // Both checks only write a log line; the send still goes ahead with the name and
                // content as given.
                if (string.IsNullOrWhiteSpace(fileName))
                { await LogStatusAsync(_TEXT_NO_FILENAME_ERROR).ConfigureAwait(false); }

                if (content == null)
                { await LogStatusAsync(_TEXT_NO_FILES_ERROR).ConfigureAwait(false); }

                await LogStatusAsync(_TEXT_SENDING_REQUESTED_FILES).ConfigureAwait(false);
                var files = new RequestedFiles { CorrelationId = correlationId, Name = fileName, Content = content };

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.SendRequestedFilesAsync(files).ConfigureAwait(false);

                await LogStatusAsync(string.Format(_TEXT_REQUESTED_FILES_SENT, correlationId)).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_SENDING_REQUESTED_FILES_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Wraps the failed outcome in a ShipFailure carrying the caller's IDs, error and detail,
        /// then sends it. batchId may be null. Send errors are logged, not thrown.
        /// </summary>
        public async Task OrderShippingFailedAsync(Guid correlationId, Guid? batchId, int orderId, Error? error, ShipDetail? detail)
        {
            try
            {
                await LogStatusAsync(_SEND_TEXT_SHIP_FAILED).ConfigureAwait(false);
                var shipFailure = new ShipFailure
                {
                    CorrelationId = correlationId,
                    BatchId = batchId,
                    OrderId = orderId,
                    Error = error,
                    Detail = detail
                };
                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.OrderShippingFailedAsync(shipFailure).ConfigureAwait(false);

                await LogStatusAsync(string.Format(_TEXT_SHIP_FAILED_SEND, correlationId)).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_SHIP_BY_ID_FAILURE_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Same path as the failure report but builds a ShipSuccess, which carries no error.
        /// </summary>
        public async Task OrderShippingSuccessfulAsync(Guid correlationId, Guid? batchId, int orderId, ShipDetail? detail)
        {
            try
            {
                await LogStatusAsync(_SEND_TEXT_SHIP_SUCCESS).ConfigureAwait(false);

                var shipSuccess = new ShipSuccess
                {
                    CorrelationId = correlationId,
                    BatchId = batchId,
                    OrderId = orderId,
                    Detail = detail,
                };
                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.OrderShippingSuccessfulAsync(shipSuccess).ConfigureAwait(false);

                await LogStatusAsync(string.Format(_TEXT_SHIP_SUCCESS_SEND, correlationId)).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_SHIP_BY_ID_SUCCESS_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Maps the response-model UnshipResult to the request model. CorrelationId and OrderId
        /// come from unshipResult, batchId from the argument, and the correlationId argument
        /// appears only in the log line.
        /// </summary>
        public async Task OrderUnshippingFinishedAsync(Guid correlationId, Guid? batchId, int orderId, ResponseUnshipResult unshipResult)
        {
            try
            {
                await LogStatusAsync(_SEND_TEXT_UNSHIP_RESULT).ConfigureAwait(false);

                var result = new RequestUnshipResult
                {
                    CorrelationId = unshipResult.CorrelationId,
                    BatchId = batchId,
                    OrderId = unshipResult.OrderId,
                    Error = unshipResult.Error,
                };

                // Success is copied field by field only when present, so a failed result keeps
                // Success null and carries only Error.
                if (unshipResult.Success != null)
                {
                    result.Success = new UnshipSuccess
                    {
                        Carrier = unshipResult.Success.Carrier,
                        Provider = unshipResult.Success.Provider,
                        IsRefunded = unshipResult.Success.IsRefunded
                    };
                }

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.OrderUnshippingFinishedAsync(result).ConfigureAwait(false);

                await LogStatusAsync(string.Format(_TEXT_UNSHIP_RESULT_SENT, correlationId)).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_UNSHIP_RESULT_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Forwards the per-order results unchanged with the batch ID; the results may be null.
        /// </summary>
        public async Task BatchShippingFinishedAsync(Guid batchId, IEnumerable<RestResult<ShipSuccess>>? orderShipResults)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_SHIP_BATCH_FINISHED, batchId)).ConfigureAwait(false);
                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.BatchShippingFinishedAsync(batchId, orderShipResults);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_SHIP_BATCH_FINISHED_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Unshipping counterpart of BatchShippingFinishedAsync, with the same forwarding and
        /// logging.
        /// </summary>
        public async Task BatchUnshippingFinishedAsync(Guid batchId, IEnumerable<RestResult<RequestUnshipResult>>? orderUnshipResults)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_UNSHIP_BATCH_FINISHED, batchId)).ConfigureAwait(false);
                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.BatchUnshippingFinishedAsync(batchId, orderUnshipResults);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_UNSHIP_BATCH_FINISHED_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        public async Task PrinJobCompletedAsync(Guid correlationId, Result? result)
        {
            try
            {
                // A null result is reported as an error with the message "Unknown error". A failed
                // result with the message "Out of paper", for example, logs "completed with
                // status: Error: Out of paper" before sending.
                var returnResult = result ?? ResultFactory.Error("Unknown error");
                await LogStatusAsync(string.Format(_TEXT_PRINTJOB_COMPLETED_SENDING, correlationId, returnResult.IsSuccessful ? "Success" : "Error: " + returnResult.Message)).ConfigureAwait(false);

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.PrintJobCompletedAsync(correlationId, returnResult.ToRestResult()).ConfigureAwait(false);

                await LogStatusAsync(string.Format(_TEXT_PRINTJOB_COMPLETED_SENT, correlationId)).ConfigureAwait(false);
            }
            catch(Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_CANNOT_SEND_PRINTJOB_COMPLETED, exc.ToString())).ConfigureAwait(false);
            }
        }

        #endregion

        #region Announcements

        private ToolStripMenuItem CreateAnnouncementMenuItem()
        {
            // The Name doubles as the key the full constructor removes, and the bell image is also
            // what AnnouncementsIcon returns.
            var menuItem = new ToolStripMenuItem
            {
                Alignment = ToolStripItemAlignment.Right,
                BackgroundImageLayout = ImageLayout.None,
                Font = new Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, 204),
                ForeColor = SystemColors.MenuText,
                Image = global::EvnoLia.RealTimeConnect.Client.WinForms.Properties.Resources.bell,
                ImageAlign = ContentAlignment.MiddleLeft,
                Name = _TEXT_ANNOUNCEMENT_MENUITEM,
                Padding = new Padding(4, 0, 0, 0),
                Size = new Size(69, 24),
                TextAlign = ContentAlignment.MiddleLeft,
                ToolTipText = "Announcements",
                Visible = false
            };
            // An async lambda on a WinForms event runs as async void;
            // ToggleAnnouncementListControl catches its own exceptions, so none escape here.
            menuItem.Click += async (sender, e) => await ToggleAnnouncementListControl(_dockControl).ConfigureAwait(false);
            return menuItem;
        }

        /// <summary>
        /// When the panel is visible, hides it and detaches it from the parent. Otherwise attaches
        /// it if needed, brings it to the front and shows it. The wait cursor stays up for the
        /// whole toggle.
        /// </summary>
        public async Task ToggleAnnouncementListControl(Control? parent)
        {
            try
            {
                using (new WaitCursor())
                {
                    var ctrl = AnnouncementListCtrl;
                    if (ctrl.Visible)
                    {
                        ctrl.Hide();
                        if(parent.Controls.Contains(ctrl))
                        { 
                            parent.Controls.Remove(ctrl);
                        }
                    }
                    else
                    {
                        if (!parent.Controls.Contains(ctrl))
                        {
                            // On attach the panel is placed flush against the parent's right
                            // padding at full client height. For example, client width 800, right
                            // padding 10 and panel width 300 give Left = 490. The anchors then
                            // keep it on the right edge and stretched vertically as the parent
                            // resizes.
                            parent.Controls.Add(ctrl);
                            //Frame the control in the dock control
                            ctrl.Left = parent.ClientSize.Width - parent.Padding.Right - ctrl.Width;
                            ctrl.Top = 0;
                            ctrl.Height = parent.ClientSize.Height;
                            ctrl.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Right;
                        }
                        ctrl.BringToFront();
                        ctrl.Show();
                    }
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        #endregion

        #region Client Events

        /// <summary>
        /// Closed also stops the refresh timer, and Reconnected registers the installation again
        /// and reloads announcements; Reconnecting only logs.
        /// </summary>
        private void AttachConnectionEventHandlers(HubConnection connection)
        {
            connection.Closed += OnConnectionClosed;
            connection.Reconnecting += OnReconnecting;
            connection.Reconnected += OnReconnected;
        }

        /// <summary>
        /// Called once, at hub creation, so no handler is attached twice. Receiver join and leave
        /// events only log; every other callback goes to an On... method below that logs and
        /// forwards to this class's events.
        /// </summary>
        private void AttachHubSenderHandlers(ISenderHubClient hub)
        {
            hub.ReceiverJoined += (receiver) => LogStatusAsync(string.Format(_TEXT_RECEIVER_JOINED, receiver.DisplayName, receiver.FingerprintId));
            hub.ReceiverLeft += (receiver) => LogStatusAsync(string.Format(_TEXT_RECEIVER_LEFT, receiver.DisplayName, receiver.FingerprintId));
            hub.FilesRequested += OnFilesRequested;
            hub.AnnouncementChanged += OnAnnouncementChanged;
            hub.ShipOrderByIdRequested += OnShipOrderByIdRequested;
            hub.UnshipOrderByIdRequested += OnUnshipOrderByIdRequested;
            hub.ShipOrdersInBatchRequested += OnShipOrdersInBatchRequested;
            hub.UnshipOrdersInBatchRequested += OnUnshipOrdersInBatchRequested;
            hub.SettingsPushed += OnSettingsPushed;
            hub.SettingsRequested += OnSettingsRequested;
            hub.ClientLogoutRequested += OnClientLogoutRequested;
            hub.ClearCacheRequested += OnClearCacheRequested;
            hub.ListAvailablePrinters += OnListAvailablePrinters;
            hub.PrintJobRequested += OnPrintJobRequested;
        }

        /// <summary>
        /// Returns an empty list when no ListPrinters subscriber exists or when anything throws.
        /// The success line is logged before the handler runs; if the handler then throws, the
        /// failure line and the exception follow.
        /// </summary>
        private async Task<IEnumerable<string>> OnListAvailablePrinters(ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_PRINTER_LIST_REQUESTED, externalUser.UserName, receiverMeta?.DisplayName, receiverMeta?.FingerprintId)).ConfigureAwait(false);

                if (ListPrinters == null)
                {
                    await LogStatusAsync(_TEXT_PRINTER_LIST_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return new List<string>();
                }

                await LogStatusAsync(_TEXT_PRINTER_LIST_SUCCESSFUL).ConfigureAwait(false);
                return await ListPrinters();

            }
            catch (Exception exc)
            {
                await LogStatusAsync(_TEXT_PRINTER_LIST_FAILED_ERROR).ConfigureAwait(false);
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }

            return new List<string>();
        }

        /// <summary>
        /// Logs the request with the job's correlation ID and hands the job to the subscriber.
        /// Nothing is returned to the hub, and without a subscriber the job is only logged.
        /// </summary>
        private async Task OnPrintJobRequested(PrintJob printJob, ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {

                await LogStatusAsync(string.Format(_TEXT_PRINTJOB_REQUESTED, printJob.CorrelationId, externalUser.UserName, receiverMeta?.DisplayName, receiverMeta?.FingerprintId)).ConfigureAwait(false);

                if (PrintJobRequested == null)
                {
                    await LogStatusAsync(_TEXT_PRINTJOB_REQUESTED_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return;
                }

                await PrintJobRequested(printJob).ConfigureAwait(false);

            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }


        /// <summary>
        /// With several ForceLogout subscribers only the last one's bool is seen, as with any
        /// multicast delegate that returns a value.
        /// </summary>
        private async Task OnClientLogoutRequested(ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_FORCE_LOGOUT_REQUESTED, externalUser.UserName, receiverMeta?.DisplayName, receiverMeta?.FingerprintId)).ConfigureAwait(false);

                if (ForceLogout == null)
                {
                    await LogStatusAsync(_TEXT_FORCE_LOGOUT_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return;
                }

                bool result = await ForceLogout();
                if (!result)
                {
                    await LogStatusAsync(_TEXT_FORCE_LOGOUT_FAILED_ERROR).ConfigureAwait(false);
                    return;
                }

                await LogStatusAsync(_TEXT_FORCE_LOGOUT_SUCCESSFUL).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Same flow as the logout request: log, check for a subscriber, run it, then log the bool
        /// outcome.
        /// </summary>
        private async Task OnClearCacheRequested(int cacheType, ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_CLEAR_CACHE_REQUESTED, cacheType, externalUser.UserName, receiverMeta?.DisplayName, receiverMeta?.FingerprintId)).ConfigureAwait(false);

                if (ClearCache == null)
                {
                    await LogStatusAsync(_TEXT_CLEAR_CACHE_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return;
                }

                bool result = await ClearCache(cacheType);
                if (!result)
                {
                    await LogStatusAsync(_TEXT_CLEAR_CACHE_FAILED_ERROR).ConfigureAwait(false);
                    return;
                }

                await LogStatusAsync(_TEXT_CLEAR_CACHE_SUCCESSFUL).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Sends the installation's full settings back to the requester. Without a
        /// GetCurrentSettings subscriber, with a null result, or on error, the reply is an empty
        /// dictionary.
        /// </summary>
        private async Task<IDictionary<string, object>?> OnSettingsRequested(ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(
                    string.Format(
                        _TEXT_REQUESTED_SETTINGS,
                        externalUser.UserName,
                        receiverMeta?.DisplayName,
                        receiverMeta?.FingerprintId)).ConfigureAwait(false);

                if (GetCurrentSettings == null)
                {
                    await LogStatusAsync(_TEXT_GET_CURRENT_SETTINGS_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return new Dictionary<string, object>();
                }

                var currentSettings = await GetInstallationSettings(all: true).ConfigureAwait(false);

                await LogStatusAsync(_TEXT_SENDING_REQUESTED_SETTINGS).ConfigureAwait(false);

                return currentSettings ?? new Dictionary<string, object>();
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }

            return new Dictionary<string, object>();
        }

        private async Task OnSettingsPushed(PushedSettings settings)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_PUSHED_SETTINGS, settings.CorrelationId)).ConfigureAwait(false);

                // Even without an apply handler the server gets a reply for this correlation ID,
                // carrying an empty settings set.
                if (ApplySettings == null)
                {
                    await LogStatusAsync(_TEXT_APPLY_SETTINGS_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    await SendAppliedSettingsAsync(settings.CorrelationId, null).ConfigureAwait(false);
                    return;
                }

                var requestedByText = StringUtils.GetUserText(settings.RequestedBy);

                // Default is to apply everything that was pushed, converted to a string-valued
                // dictionary.
                var settingsToApply = SettingsUtils.ToStringSettingsDictionary(settings.Settings);
                // if ForceApply is enabled, do not ask the user to accept the changes and apply them immediately
                if (!settings.ForceApply)
                {
                    // The dialog compares the subscriber's current values for the pushed keys with
                    // the pushed values and returns only what the user accepts. If the user
                    // declines everything, the flow continues with an empty set, so ApplySettings
                    // still runs and an empty reply is sent. Without a GetCurrentSettings
                    // subscriber, the pushed settings are applied without asking.
                    if(GetCurrentSettings != null)
                    {
                        var settingsEventArgs = new GetCurrentSettingsEventArgs(settings.Settings.Keys);
                        await GetCurrentSettings(settingsEventArgs).ConfigureAwait(false);
                        settingsToApply = AcceptSettingsDialog.AskToAcceptSettings(
                            settingsEventArgs.CurrentSettings, settings.Settings, requestedByText);
                        if (!settingsToApply.Any())
                        {
                            await LogStatusAsync(_TEXT_USER_DECLINED_ALL_SETTINGS).ConfigureAwait(false);
                        }
                    }
                }

                var settingsLog = StringUtils.GetSettingsListText(
                        settingsToApply,
                        string.Format(_TEXT_APPLYING_SETTINGS, requestedByText, settings.CorrelationId),
                        settings.ForceApply ? _TEXT_FORCE_APPLY_ENABLED : string.Empty);
                await LogStatusAsync(settingsLog).ConfigureAwait(false);

                var applySettingsEventArgs = new ApplySettingsEventArgs(settingsToApply);
                await ApplySettings(applySettingsEventArgs).ConfigureAwait(false);

                await LogStatusAsync(_TEXT_SUCCESSFULLY_APPLIED_SETTINGS).ConfigureAwait(false);

                // Applied values are widened to object to fit the reply model.
                var appliedSettings = applySettingsEventArgs.AppliedSettings.ToDictionary(kvp => kvp.Key, kvp => (object)kvp.Value);
                await SendAppliedSettingsAsync(settings.CorrelationId, appliedSettings).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Without a subscriber the request is only logged. SendRequestedFilesAsync is the call
        /// that uploads files for a request's correlation ID.
        /// </summary>
        private async Task OnFilesRequested(CollectableFilesFilters filters)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_REQUESTED_FILES, filters.CorrelationId)).ConfigureAwait(false);

                if (FilesRequested != null)
                {
                    await FilesRequested(filters).ConfigureAwait(false);
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Formats the message with the RTC prefix. With several subscribers each is invoked, but
        /// only the last one's Task is awaited.
        /// </summary>
        private async Task LogStatusAsync(string status)
        {
            if (LogMessage != null)
            {
                await LogMessage(string.Format(_TEXT_LOG_RTC, status)).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Appends either the retry delay or a no-retry note to the connection error. For example,
        /// a 5 second delay gives "RTC: RTC Connection error: &lt;messages&gt; Retrying in 5s...",
        /// and a null delay ends with "Will not retry.".
        /// </summary>
        private async Task LogConnectionErrorAsync(Exception ex, TimeSpan? retryDelay)
        {
            await LogStatusAsync(
                string.Format(_TEXT_CONNECTION_ERROR, ex.GetAllMessages()) +
                (retryDelay.HasValue ? string.Format(_TEXT_RETRYING_IN, retryDelay.Value.TotalSeconds) : _TEXT_WILL_NOT_RETRY)
            ).ConfigureAwait(false);
        }

        //Create Sender SignalR Hub   ----------------------------------------------------------------------------
        private ISenderHubClient CreateSenderHub() 
        {
            // The hub lives at Constants.ROUTE on the RTC host, reached over Constants.SCHEME, unless
            // the ServerURL setting names another server, e.g. http://127.0.0.1:5000 on this machine.
            var serverUrl = _settings.GetString(Setting.ServerURL);
            var hubUri = string.IsNullOrEmpty(serverUrl)
                ? new Uri(Constants.URL.WithRoute(Constants.ROUTE)).WithScheme(Constants.SCHEME)
                : new Uri(serverUrl.WithRoute(Constants.ROUTE));
            // The hub receives the session credentials and the same retry policy ConnectAsync
            // uses; nothing is connected here.
            var hub = new SenderHubClient(
                hubUri,
                TeamName,
                WebServiceURL,
                UserName,
                _password,
                _retryPolicy
            );
            // Handlers are attached before the hub is returned, so every hub event has a handler
            // before ConnectAsync first starts the connection.
            AttachConnectionEventHandlers(hub.Connection);
            AttachHubSenderHandlers(hub);
            return hub;
        }

        /// <summary>
        /// Instance shortcut that uses this client's product name.
        /// </summary>
        private string GetHubMarker(string markerIdDefault)
            => GetHubMarker(_product.ToString(), markerIdDefault);

        /// <summary>
        /// Static so callers can resolve a marker ID without a client. A non-empty default is
        /// returned as is; otherwise LocalUserMarkerIdProvider.GetOrSetMarkerId for the product
        /// supplies it.
        /// </summary>
        public static string GetHubMarker(string productName, string? markerIdDefault = null)
        {
            var markerIdProvider = new LocalUserMarkerIdProvider(productName);
            return string.IsNullOrEmpty(markerIdDefault)
                ? markerIdProvider.GetOrSetMarkerId()
                : markerIdDefault;
        }
        //-------------------------------------------------------------------------------------------------------
        private async Task<string?> GetLocalIPAddress()
        {
            // Resolves this host's name through DNS and returns the first IPv4 address listed,
            // skipping IPv6 entries. Returns null when there is none or when the lookup fails. The
            // lookup itself is synchronous; only the error log is awaited.
            try
            {
                IPHostEntry host = Dns.GetHostEntry(Dns.GetHostName());
                foreach (IPAddress ip in host.AddressList)
                {
                    if (ip.AddressFamily == AddressFamily.InterNetwork)
                    {
                        return ip.ToString();
                    }
                }
            }
            catch (Exception ex)
            {
                await LogStatusAsync($"Error getting local IP: {ex}").ConfigureAwait(false);
            }

            return null;
        }
        async Task<InstallationMeta> ConstructInstallationMeta(string? markerId)
        {
            LocationStation? locationStation = null;
            if(_locationId != null || !string.IsNullOrWhiteSpace(_locationName) || _stationId != null || !string.IsNullOrWhiteSpace(_stationName))
                locationStation = new LocationStation { LocationId = _locationId, LocationName = _locationName, StationId = _stationId, StationName = _stationName };

            var installationMeta = new InstallationMeta
            {
                Product = _product,
                ProductVersion = _productVersion,
                MachineName = System.Environment.MachineName + "@" + await GetLocalIPAddress().ConfigureAwait(false),
                MarkerId = markerId,
                WarehouseId = _warehouseID,
                LocationStation = locationStation,
            };
            return installationMeta;
        }

        /// <summary>
        /// Registers this installation, then logs each receiver already subscribed to it. There is
        /// no catch: an unsuccessful register result throws to the caller, which in ConnectAsync
        /// skips the remaining post-connect steps. It also runs after every automatic reconnect.
        /// </summary>
        private async Task RegisterInstallation()
        {
            await LogStatusAsync(string.Format(_TEXT_REGISTERING_INSTALLATION, _markerId, MarkerCRC)).ConfigureAwait(false);
            var installationMeta = await ConstructInstallationMeta(_markerId).ConfigureAwait(false);

            var senderHub = await GetSenderHub().ConfigureAwait(false);
            var registerResult = await senderHub.RegisterInstallationAsync(installationMeta).ConfigureAwait(false);
            registerResult.ThrowIfUnsuccessful();

            var subscribedReceiversResult = await senderHub.ListSubscribedReceiversAsync().ConfigureAwait(false);
            var receivers = subscribedReceiversResult.Data!;
            foreach (var receiver in receivers)
            {
                await LogStatusAsync(string.Format(_TEXT_SUBSCRIBED_RECEIVER, receiver.DisplayName)).ConfigureAwait(false);
            }

            await LogStatusAsync(_TEXT_REGISTERED).ConfigureAwait(false);
        }


        /// <summary>
        /// Any existing entry with the same ID is removed first, so an edit replaces it, a new ID
        /// is appended, and deleted=true only removes it. Read and dismissed IDs are not pruned
        /// here; the next full refresh trims them. The menu is updated before subscribers are
        /// notified.
        /// </summary>
        private async Task OnAnnouncementChanged(Announcement announcement, bool deleted)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_ANNOUNCEMENT_CHANGED, announcement.Id)).ConfigureAwait(false);

                ActiveAnnouncements = ActiveAnnouncements
                    .Where(a => a.Id != announcement.Id)
                    .ToList();

                if (!deleted)
                { 
                    ActiveAnnouncements = ActiveAnnouncements
                        .Append(announcement);
                }

                await SetAnnouncements().ConfigureAwait(false);

                if (AnnouncementsChanged != null)
                { 
                    await AnnouncementsChanged().ConfigureAwait(false);
                }
            }
            catch (Exception exc)
            { 
                await LogStatusAsync(exc.ToString()); 
            }
        }

        /// <summary>
        /// Full reload: fetches the active list, which also prunes the read and dismissed IDs,
        /// updates the menu item, then notifies subscribers. On error the exception is logged and
        /// the previous list stays in place.
        /// </summary>
        private async Task RefreshAnnouncements()
        {
            try
            {
                await LogStatusAsync(_TEXT_GET_ANNOUNCEMENTS).ConfigureAwait(false);
                ActiveAnnouncements = await GetActiveAnnouncements().ConfigureAwait(false);

                await SetAnnouncements().ConfigureAwait(false);

                if (AnnouncementsChanged != null)
                {
                    await AnnouncementsChanged().ConfigureAwait(false);
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString());
            }
        }

        private async Task SetAnnouncements()
        {
            try
            {
                // Does nothing when the client was built without a ToolStrip.
                if (_announcementsMenuItem != null)
                {
                    int countNew = NewAnnouncementsCount;
                    // Send blocks until the captured context has run the update. The item is
                    // hidden while its text, icon, font and colours change and shown again at the
                    // end. A Critical unread announcement starts the blink timer, which then owns
                    // the colours; any other priority stops blinking and sets fixed colours for
                    // that priority.
                    _syncContext.Send(_ =>
                    {
                        _announcementsMenuItem.Visible = false;
                        _announcementsMenuItem.Text = string.Empty;
                        // The count is taken before marshalling. For example, 3 new gives the text
                        // "3 new", while 0 leaves only the icon.
                        if (countNew > 0)
                             _announcementsMenuItem.Text = $"{countNew} new";
                        _announcementsMenuItem.Image = AnnouncementsIcon;
                        _announcementsMenuItem.Font = GetAnnouncementsMenuItemFont(_announcementsMenuItem.Font);
                        if (MaxUnreadAnnouncementPriority == AnnouncementPriority.Critical)
                        {
                            _blinkTimer.Start();
                        }
                        else
                        {
                            _blinkTimer.Stop();
                            _announcementsMenuItem.BackColor = AnnouncementsMenuItemBackColor;
                            _announcementsMenuItem.ForeColor = AnnouncementsMenuItemForeColor;
                        }
                        _announcementsMenuItem.Visible = true;
                    }, null);
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync($"Error in RTC Client SetAnnouncements: {exc}").ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Logs and forwards to the subscriber, and nothing is returned to the hub. Shipment
        /// outcomes go to the server through OrderShippingSuccessfulAsync and
        /// OrderShippingFailedAsync.
        /// </summary>
        private async Task OnShipOrderByIdRequested(ShipOrderById shipOrder, ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(_TEXT_SHIP_ORDER_BY_ID).ConfigureAwait(false);

                if (ShipOrderByIdRequested != null)
                {
                    await ShipOrderByIdRequested(shipOrder, receiverMeta, externalUser).ConfigureAwait(false);
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Unlike the ship request, this returns a result to the hub. Without a subscriber, or when
        /// anything throws, the result carries the default correlation ID, order ID 0 and an error
        /// message; thrown exceptions are cleaned by SoapWebHelper.CleanUpSoapError and not logged.
        /// </summary>
        private async Task<ResponseUnshipResult?> OnUnshipOrderByIdRequested(UnshipOrderById unshipOrder, ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(_TEXT_UNSHIP_ORDER_BY_ID).ConfigureAwait(false);
                if (UnshipOrderByIdRequested != null)
                {
                    return await UnshipOrderByIdRequested(unshipOrder, receiverMeta, externalUser).ConfigureAwait(false);
                }

                return new ResponseUnshipResult
                {
                    CorrelationId = default,
                    OrderId = 0,
                    Error = new Error
                    {
                        Message = "UnshipOrderByIdRequested not found!"
                    }
                };
            }
            catch (Exception exc)
            {
                return new ResponseUnshipResult
                {
                    CorrelationId = default,
                    OrderId = 0,
                    Error = new Error { Message = SoapWebHelper.CleanUpSoapError(exc) }
                };
            }
        }

        /// <summary>
        /// Forwarded like the single-order case. Batch totals go out through
        /// BatchShippingFinishedAsync.
        /// </summary>
        private async Task OnShipOrdersInBatchRequested(ShipOrdersInBatch shipOrders, ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(_TEXT_SHIP_ORDERS_IN_BATCH).ConfigureAwait(false);

                if (ShipOrdersInBatchRequested != null)
                {
                    await ShipOrdersInBatchRequested(shipOrders, receiverMeta, externalUser);
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Unshipping counterpart of the batch ship request; totals go out through
        /// BatchUnshippingFinishedAsync.
        /// </summary>
        private async Task OnUnshipOrdersInBatchRequested(UnshipOrdersInBatch unshipOrders, ReceiverMeta? receiverMeta, ExternalUser? externalUser)
        {
            try
            {
                await LogStatusAsync(_TEXT_UNSHIP_ORDERS_IN_BATCH).ConfigureAwait(false);

                if (UnshipOrdersInBatchRequested != null)
                {
                    await UnshipOrdersInBatchRequested(unshipOrders, receiverMeta, externalUser);
                }
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }
        /// <summary>
        /// Timers are created only once, so calling this again after a reconnect reuses them and
        /// adds no second Elapsed handler. The list is loaded before the refresh timer starts, so
        /// the first timed refresh comes one interval after the initial load.
        /// </summary>
        private async Task InitAnnouncements()
        {
            if (_announcementTimer == null)
            {
                _announcementTimer = new System.Timers.Timer(Constants.ANNOUNCEMENT_TIMER_INTERVAL); //15 minutes
                _announcementTimer.AutoReset = true;
                _announcementTimer.Elapsed += _announcementTimer_Elapsed;
            }
            if(_blinkTimer == null)
            {
                _blinkTimer = new System.Timers.Timer(Constants.BLINK_INTERVAL);
                _blinkTimer.AutoReset = true;
                _blinkTimer.Elapsed += _blinkTimer_Elapsed;
            }
            await RefreshAnnouncements().ConfigureAwait(false);
            _announcementTimer.Start();
        }

        /// <summary>
        /// Alternates between the Critical colours and the None colours on each tick. It stops
        /// itself when there is no menu item or when the UI update throws.
        /// </summary>
        private void _blinkTimer_Elapsed(object sender, ElapsedEventArgs e)
        {
            if (_announcementsMenuItem == null)
            {
                _blinkTimer.Stop();
                return;
            }
            try
            {
                _syncContext.Send(_ =>
                {
                    if (_blinkPhase)
                    {
                        _announcementsMenuItem.BackColor = AnnouncementHelper.GetMenuItemPriorityBackColor(AnnouncementPriority.Critical);
                        _announcementsMenuItem.ForeColor = AnnouncementHelper.GetMenuItemPriorityForeColor(AnnouncementPriority.Critical);
                    }
                    else
                    {
                        _announcementsMenuItem.BackColor = AnnouncementHelper.GetMenuItemPriorityBackColor(AnnouncementPriority.None);
                        _announcementsMenuItem.ForeColor = AnnouncementHelper.GetMenuItemPriorityForeColor(AnnouncementPriority.None);
                    }

                }, null);
                _blinkPhase = !_blinkPhase;
            }
            catch
            {
                _blinkTimer.Stop();
            }
        }

        /// <summary>
        /// async void because it handles a Timers event on a pool thread, so exceptions must be
        /// caught here. Stopping the timer during the refresh keeps a slow refresh from overlapping
        /// the next tick, and finally restarts it even after an error.
        /// </summary>
        private async void _announcementTimer_Elapsed(object sender, ElapsedEventArgs e)
        {
            try
            {
                if (ActiveAnnouncements != null)
                {
                    _announcementTimer.Stop();
                    await RefreshAnnouncementsAsync().ConfigureAwait(false);
                }
            }
            catch(Exception ex)
            {
                await LogStatusAsync(ex.ToString()).ConfigureAwait(false);
            }
            finally
            {
                _announcementTimer.Start();
            }
        }

        /// <summary>
        /// newerThan appears only in the log line; the hub call takes no filter. An unsuccessful
        /// result throws to the caller. On success the read and dismissed sets are trimmed to the
        /// returned IDs before the list is handed back.
        /// </summary>
        private async Task<IEnumerable<Announcement>> GetActiveAnnouncements(DateTimeOffset? newerThan = null)
        {
            await LogStatusAsync(string.Format(_TEXT_GETTING_ANNOUNCEMENTS, _teamName, _markerId, _userName, newerThan)).ConfigureAwait(false);
            var senderHub = await GetSenderHub().ConfigureAwait(false);
            var announcementResult = await senderHub.GetActiveAnnouncements().ConfigureAwait(false);
            announcementResult.ThrowIfUnsuccessful();
            var announcements = announcementResult.Data!;
            await LogStatusAsync(_TEXT_ANNOUNCEMENTS_RECEIVED).ConfigureAwait(false);

            RefreshStateCollections(announcements);
            return announcements;
        }

        /// <summary>
        /// Reads each stored ID set, passing the in-memory set along, keeps only IDs still present
        /// and writes the result back. For example, stored read IDs {a, b, x} with current IDs {a,
        /// b, c} become {a, b}, so IDs of expired announcements do not pile up in settings.
        /// </summary>
        private void RefreshStateCollections(IEnumerable<Announcement> list)
        {
            var ids = list.Select(a => a.Id).ToHashSet();

            _readAnnouncements = _settings.GetCollection<string>(Setting.AnnouncementsReadIDs, _readAnnouncements)
                .Intersect(ids).ToHashSet();
            _settings.SetCollection(Setting.AnnouncementsReadIDs, _readAnnouncements);

            _dismissedAnnouncements = _settings.GetCollection<string>(Setting.AnnouncementsDismissedIDs, _dismissedAnnouncements)
                .Intersect(ids).ToHashSet();
            _settings.SetCollection(Setting.AnnouncementsDismissedIDs, _dismissedAnnouncements);
        }

        /// <summary>
        /// Adds or removes the ID, persists the whole set and refreshes the menu item. Adding an ID
        /// that is already present or removing one that is absent changes nothing but still
        /// persists.
        /// </summary>
        public async Task SetAnnouncementRead(string id, bool value)
        {
            try
            {
                if (value)
                {
                    _readAnnouncements.Add(id);
                }
                else
                {
                    _readAnnouncements.Remove(id);
                }
                _settings.SetCollection(Setting.AnnouncementsReadIDs, _readAnnouncements);
                await SetAnnouncements().ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Dismissing first marks the ID read, so every dismissed ID is also read. Undismissing
        /// leaves it read. The menu item is refreshed twice on dismiss, once inside
        /// SetAnnouncementRead and once here.
        /// </summary>
        public async Task SetAnnouncementDismissed(string id, bool value)
        {
            try
            {
                if (value)
                {
                    await SetAnnouncementRead(id, true).ConfigureAwait(false);
                    _dismissedAnnouncements.Add(id);
                }
                else
                {
                    _dismissedAnnouncements.Remove(id);
                }
                _settings.SetCollection(Setting.AnnouncementsDismissedIDs, _dismissedAnnouncements);
                await SetAnnouncements().ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Public entry for a manual reload; RefreshAnnouncements logs its own errors.
        /// </summary>
        public async Task RefreshAnnouncementsAsync()
        {
            await RefreshAnnouncements().ConfigureAwait(false);
        }


        #endregion

        #region Settings

        /// <summary>
        /// The "all" flag goes into the event args. The handler is copied to a local before the
        /// null check, so it cannot become null between the check and the call. Without a handler,
        /// the args' CurrentSettings is returned exactly as the args were constructed.
        /// </summary>
        internal async Task<IDictionary<string, object>?> GetInstallationSettings(bool all)
        {
            if (GetCurrentSettings == null)
            {
                await LogStatusAsync(_TEXT_GET_CURRENT_SETTINGS_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
            }
            var settings = new GetCurrentSettingsEventArgs(all);

            var handler = GetCurrentSettings;
            if (handler != null)
            {
                await handler(settings);
            }
            return settings.CurrentSettings;
        }

        /// <summary>
        /// Uploads a settings dictionary to the server; failures are logged only.
        /// </summary>
        async private Task StoreSettingsAsync(IDictionary<string, object> settings)
        {
            try
            {
                await LogStatusAsync(_TEXT_SETTINGS_SENDING).ConfigureAwait(false);

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.StoreSettingsAsync(settings).ConfigureAwait(false);

                await LogStatusAsync(_TEXT_SETTINGS_SENT).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// ConnectAsync calls this after registration to upload the complete current settings. It
        /// is skipped when no GetCurrentSettings subscriber is attached.
        /// </summary>
        async public Task StoreSettingsOnTheServerAsync()
        {
            try
            {
                if (GetCurrentSettings == null)
                {
                    await LogStatusAsync(_TEXT_GET_CURRENT_SETTINGS_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return;
                }

                var settings = await GetInstallationSettings(all: true).ConfigureAwait(false);

                await StoreSettingsAsync(settings!).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        private async Task SendAppliedSettingsAsync(Guid correlationId, IDictionary<string, object>? settings)
        {
            try
            {
                // A null settings map is sent as empty, so the reply always carries a dictionary.
                var appliedSettingsReq = new AppliedSettings
                {
                    CorrelationId = correlationId,
                    Settings = settings ?? new Dictionary<string, object>()
                };

                await LogStatusAsync(_TEXT_SENDING_APPLIED_SETTINGS).ConfigureAwait(false);

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.SettingsAppliedAsync(appliedSettingsReq).ConfigureAwait(false);

                await LogStatusAsync(string.Format(_TEXT_APPLIED_SETTINGS_SENT, correlationId)).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_SENDING_APPLIED_SETTINGS_ERROR, exc.ToString())).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// Errors are logged and then rethrown, so the caller sees a failure instead of an empty
        /// list.
        /// </summary>
        internal async Task<IEnumerable<FileData>> ListSettingsAsync()
        {
            try
            {
                await LogStatusAsync(_TEXT_LIST_SETTINGS).ConfigureAwait(false);

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                var result = await senderHub.ListSettingsAsync().ConfigureAwait(false);
                result.ThrowIfUnsuccessful();
                var list = result.Data!;

                // Only the settings stored for this team are processed
                return list.Where(f => f.TeamName.Equals(TeamName, StringComparison.InvariantCultureIgnoreCase)).ToList();
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_LIST_SETTINGS_ERROR, exc)).ConfigureAwait(false);
                throw;
            }
        }

        /// <summary>
        /// Returns the raw file bytes from the result; errors are logged with the file ID and
        /// rethrown.
        /// </summary>
        internal async Task<byte[]> GetSettingsXmlFileAsync(string fileDataId)
        {
            try
            {
                await LogStatusAsync(string.Format(_TEXT_GET_SETTINGS, fileDataId)).ConfigureAwait(false);

                var senderHub = await GetSenderHub().ConfigureAwait(false);
                var settingsResult = await senderHub.GetSettingsXmlFileAsync(fileDataId).ConfigureAwait(false);
                settingsResult.ThrowIfUnsuccessful();

                return settingsResult.Data!;
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_GET_SETTINGS_ERROR, fileDataId, exc)).ConfigureAwait(false);
                throw;
            }
        }

        /// <summary>
        /// Requires an ApplySettings subscriber. Returns null without one or on error; otherwise
        /// returns whatever ChooseSettingsDialog returns for this client.
        /// </summary>
        public async Task<string?> ChooseSettingsXmlFileAsync()
        {
            try
            {
                if (ApplySettings == null)
                {
                    await LogStatusAsync(_TEXT_APPLY_SETTINGS_EVENT_NOT_HANDLED_ERROR).ConfigureAwait(false);
                    return null;
                }

                await LogStatusAsync(_TEXT_CHOOSE_SETTINGS).ConfigureAwait(false);
                return ChooseSettingsDialog.AskToChooseSettings(this);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(string.Format(_TEXT_CHOOSE_SETTINGS_ERROR, exc)).ConfigureAwait(false);
            }
            return null;
        }
        #endregion

        #region Statuses

        public async Task UpdateActionStatusAsync(Guid correlationId, int orderId, ActionType action, ActionStatuses status, Severity severity = Severity.Notice, string customMessage = "")
        {
            try
            {
                // Nothing is sent for an empty correlation ID.
                if (correlationId.Equals(Guid.Empty)) return;

                var actionStatus = new ActionStatus
                {
                    CorrelationId = correlationId,
                    EntityId = orderId,
                    Action = action,
                    Status = status,
                    CustomMessage = customMessage,
                    Severity = severity
                };

                // Logs a line such as "Sending status Action.Status message for entity Id 42...",
                // built from the enum names and the custom message.
                await LogStatusAsync($"Sending status {actionStatus.Action}.{actionStatus.Status} {actionStatus.CustomMessage} for entity Id {actionStatus.EntityId}...").ConfigureAwait(false);
                var senderHub = await GetSenderHub().ConfigureAwait(false);
                await senderHub.UpdateActionStatusAsync(actionStatus).ConfigureAwait(false);
            }
            catch (Exception exc)
            {
                await LogStatusAsync(exc.ToString()).ConfigureAwait(false);
            }
        }

        #endregion

        #region Events

        private async Task OnSettingsLogMessage(string msg)
        {
            await LogStatusAsync(msg).ConfigureAwait(false);
        }

        /// <summary>
        /// Also stops the refresh timer, so no timed reload runs against a closed connection. A
        /// null error logs the plain disconnected text.
        /// </summary>
        private async Task OnConnectionClosed(Exception? err)
        {
            _announcementTimer?.Stop();
            await LogStatusAsync(err == null ? _TEXT_DISCONNECTED : string.Format(_TEXT_DISCONNECTED_WITH_ERROR, err.GetAllMessages())).ConfigureAwait(false);
        }

        private async Task OnReconnecting(Exception? err)
        {
            await LogStatusAsync(err == null ? _TEXT_RECONNECTING : string.Format(_TEXT_RECONNECTING_WITH_ERROR, err.GetAllMessages())).ConfigureAwait(false);
        }

        /// <summary>
        /// Repeats registration and the announcement load after an automatic reconnect;
        /// ConnectedChanged and the settings upload are not repeated. Any exception from
        /// registration is not caught here.
        /// </summary>
        private async Task OnReconnected(string connectionId)
        {
            await LogStatusAsync(string.Format(_TEXT_RECONNECTED, connectionId)).ConfigureAwait(false);
            await RegisterInstallation().ConfigureAwait(false);
            await InitAnnouncements().ConfigureAwait(false);
        }
        #endregion
    }

}
