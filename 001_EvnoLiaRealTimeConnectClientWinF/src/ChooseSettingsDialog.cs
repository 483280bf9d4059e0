/*
 * Lets the user pick one of the team's saved settings files and returns its XML text.
 * AskToChooseSettings shows the dialog modally, and OnLoad fills the list from the client.
 * Restore, Enter or a double-click downloads the selected file, decodes it into _settingsXml and
 * closes the dialog with OK. A failure at either step only replaces the label text and keeps the
 * dialog open.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using EvnoLia.RealTimeSupport.Rest.Projections;
using ShipBridge.ExtensibilityCSharp;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// Lists the settings files saved on the server for the client's team and fetches the chosen
    /// one.
    /// </summary>
    public class ChooseSettingsDialog : Form
    {
        const string _TEXT_LOADING = "Loading the saved settings...";
        const string _TEXT_NO_SETTINGS = "No settings are saved for your team.";
        const string _TEXT_CHOOSE = "Choose the settings to restore:";

        private readonly RealTimeConnectClient _client;
        /// <summary>
        /// Stays null unless a download succeeds, which is also the only path that sets
        /// DialogResult.OK.
        /// </summary>
        private string? _settingsXml;

        private Label lblInfo;
        private ListBox lstFiles;
        private Panel pnlButtons;
        private Button btnOK;
        private Button btnCancel;

        private ChooseSettingsDialog(RealTimeConnectClient client)
        {
            _client = client;
            InitializeComponent();
        }

        /// <summary>
        /// Returns the XML text of the chosen settings file, or null when the user cancels.
        /// </summary>
        public static string? AskToChooseSettings(RealTimeConnectClient client)
        {
            using var dialog = new ChooseSettingsDialog(client);
            // The field is read before the using declaration disposes the dialog on return.
            return dialog.ShowDialog() == DialogResult.OK ? dialog._settingsXml : null;
        }

        /// <summary>
        /// Declared async void, so the form shows at once with the loading text while the list is
        /// fetched.
        /// </summary>
        protected override async void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            using (new WaitCursor(this))
            {
                try
                {
                    var files = (await _client.ListSettingsAsync()).ToList();
                    lstFiles.DataSource = files;
                    lblInfo.Text = files.Any() ? _TEXT_CHOOSE : _TEXT_NO_SETTINGS;
                }
                catch (Exception exc)
                {
                    lblInfo.Text = exc.Message;
                }
            }
        }

        private async void btnOK_Click(object sender, EventArgs e)
        {
            // With no selection the click does nothing and the dialog stays open.
            if (lstFiles.SelectedItem is not FileData file)
                return;
            using (new WaitCursor(this))
            using (new Disabler(this))
            {
                try
                {
                    var content = await _client.GetSettingsXmlFileAsync(file.Id!);
                    // The reader honours a byte order mark, so the text starts with the XML itself.
                    using var reader = new StreamReader(new MemoryStream(content), true);
                    _settingsXml = reader.ReadToEnd();
                    // Setting DialogResult on a modal form closes it, so ShowDialog returns OK.
                    DialogResult = DialogResult.OK;
                }
                catch (Exception exc)
                {
                    lblInfo.Text = exc.Message;
                }
            }
        }

        /// <summary>
        /// lstFiles is added before lblInfo and pnlButtons, so it is docked last and fills the
        /// space the other two leave.
        /// </summary>
        private void InitializeComponent()
        {
            lblInfo = new Label();
            lstFiles = new ListBox();
            pnlButtons = new Panel();
            btnOK = new Button();
            btnCancel = new Button();
            pnlButtons.SuspendLayout();
            SuspendLayout();
            lblInfo.AutoSize = true;
            lblInfo.Dock = DockStyle.Top;
            lblInfo.Padding = new Padding(3, 2, 3, 4);
            lblInfo.Name = "lblInfo";
            lblInfo.Text = _TEXT_LOADING;
            lstFiles.Dock = DockStyle.Fill;
            lstFiles.DisplayMember = nameof(FileData.Name);
            lstFiles.IntegralHeight = false;
            lstFiles.Name = "lstFiles";
            lstFiles.DoubleClick += btnOK_Click;
            btnOK.Dock = DockStyle.Right;
            btnOK.Name = "btnOK";
            btnOK.Size = new System.Drawing.Size(100, 30);
            btnOK.Text = "&Restore";
            btnOK.Click += btnOK_Click;
            btnCancel.DialogResult = DialogResult.Cancel;
            btnCancel.Dock = DockStyle.Right;
            btnCancel.Name = "btnCancel";
            btnCancel.Size = new System.Drawing.Size(100, 30);
            btnCancel.Text = "&Cancel";
            pnlButtons.Controls.Add(btnOK);
            pnlButtons.Controls.Add(btnCancel);
            pnlButtons.Dock = DockStyle.Bottom;
            pnlButtons.Name = "pnlButtons";
            pnlButtons.Padding = new Padding(3, 6, 3, 3);
            pnlButtons.Size = new System.Drawing.Size(400, 39);
            AcceptButton = btnOK;
            CancelButton = btnCancel;
            ClientSize = new System.Drawing.Size(400, 300);
            Controls.Add(lstFiles);
            Controls.Add(lblInfo);
            Controls.Add(pnlButtons);
            Font = new System.Drawing.Font("Segoe UI", 9F);
            MinimizeBox = false;
            MaximizeBox = false;
            Name = "ChooseSettingsDialog";
            Padding = new Padding(3);
            ShowIcon = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterScreen;
            Text = "Restore settings";
            pnlButtons.ResumeLayout(false);
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
