/*
 * Shows a modal grid that compares current and pushed setting values, and returns the settings the
 * user ticks. AskToAcceptSettings builds a diff from both dictionaries, binds it to the grid,
 * names the sender in the label and blocks on ShowDialog. Only the Accept handler fills
 * _acceptedSettings, so cancelling or closing the dialog returns the empty dictionary created in
 * the constructor.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

using ShipBridge.ExtensibilityCSharp.Extensions;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    public partial class AcceptSettingsDialog : Form
    {
        IDictionary<string, string> _acceptedSettings;

        private AcceptSettingsDialog()
        {
            this.InitializeComponent();
            this.grdDiff.DoubleBuffered(true);
            _acceptedSettings = new Dictionary<string, string>();
        }

        public static IDictionary<string, string> AskToAcceptSettings(
                    IDictionary<string, object> oldSettings, 
                    IDictionary<string, object> newSettings,
                    string pushedByName)
        {

            AcceptSettingsDialog dialog = new AcceptSettingsDialog();
            var settingsDiff = SettingsUtils.GetSettingsDiff(
                                SettingsUtils.ToStringSettingsDictionary(oldSettings),
                                SettingsUtils.ToStringSettingsDictionary(newSettings));

            dialog.LoadSettings(settingsDiff);
            dialog.LoadPushedBy(pushedByName);

            dialog.ShowDialog();
            // This is empty unless Accept was pressed. For example, ticking two of five rows
            // returns a two-entry dictionary.
            return dialog._acceptedSettings;

        }

        private void AcceptSettingsDialog_Load(object sender, EventArgs e)
        {

        }

        void LoadPushedBy(string name)
        {
            this.lblPushedBy.Text = name + " wants to push the following settings:";
        }
        void LoadSettings(IEnumerable<SettingDiff> settingsDiff)
        {
            this.grdDiff.SuspendLayout();
            try
            {
                grdDiff.DataSource = null;
                grdDiff.DataSource = settingsDiff;

                // Binding auto-generates columns. Replacing them with the designer columns keeps
                // the checkbox, read-only and header setup, which match SettingDiff through
                // DataPropertyName.
                SetSettingsDiffColumns();

            }
            finally
            {
                grdDiff.ResumeLayout(true);
            }
        }

        void SetSettingsDiffColumns()
        {
            this.grdDiff.Columns.Clear();
            grdDiff.Columns.AddRange(colSelect, colSettingName, colOldValue, colNewValue);
        }

        IDictionary<string, string> ReadSettings()
        {
            // Relies on LoadSettings having bound a SettingDiff sequence. It maps each ticked
            // row's name to its new value, and ToDictionary throws if two ticked rows share a
            // name.
            return ((IEnumerable<SettingDiff>)this.grdDiff.DataSource)
                   .Where(d => d.Selected)
                   .ToDictionary(d => d.SettingName, d => d.NewValue);
        }

        private void btnRestart_Click(object sender, EventArgs e)
        {
        }

        private void btnAccept_Click(object sender, EventArgs e) => this._acceptedSettings = ReadSettings();

        private void grdDiff_RowPrePaint(object sender, DataGridViewRowPrePaintEventArgs e)
        {
            DataGridViewRow row = this.grdDiff.Rows[e.RowIndex];
            SettingDiff diff = (SettingDiff)row?.DataBoundItem;

            if (diff == null)
                return;

            // Settings whose value does not change are drawn grey, so the rows that differ stand
            // out.
            if (diff.OldValue == diff.NewValue)
            {
                row.DefaultCellStyle.BackColor = System.Drawing.SystemColors.ControlLight;
                row.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.GrayText;
            }

        }
    }
}
