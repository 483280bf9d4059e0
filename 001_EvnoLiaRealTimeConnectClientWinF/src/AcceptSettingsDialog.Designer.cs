namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    partial class AcceptSettingsDialog
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AcceptSettingsDialog));
            this.lblPushedBy = new System.Windows.Forms.Label();
            this.pnlButtons = new System.Windows.Forms.Panel();
            this.btnAccept = new System.Windows.Forms.Button();
            this.btnRestart = new System.Windows.Forms.Button();
            this.btnCancel = new System.Windows.Forms.Button();
            this.grdDiff = new System.Windows.Forms.DataGridView();
            this.colSelect = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            this.colSettingName = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.colOldValue = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.colNewValue = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.pnlMain = new System.Windows.Forms.Panel();
            this.pnlButtons.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdDiff)).BeginInit();
            this.pnlMain.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblPushedBy
            // 
            this.lblPushedBy.AutoSize = true;
            this.lblPushedBy.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblPushedBy.Font = new System.Drawing.Font("Segoe UI", 9.75F);
            this.lblPushedBy.Location = new System.Drawing.Point(3, 3);
            this.lblPushedBy.Name = "lblPushedBy";
            this.lblPushedBy.Padding = new System.Windows.Forms.Padding(3, 2, 3, 2);
            this.lblPushedBy.Size = new System.Drawing.Size(296, 21);
            this.lblPushedBy.TabIndex = 0;
            this.lblPushedBy.Text = "User <> requests to push the following settings:";
            // 
            // pnlButtons
            // 
            this.pnlButtons.Controls.Add(this.btnAccept);
            this.pnlButtons.Controls.Add(this.btnRestart);
            this.pnlButtons.Controls.Add(this.btnCancel);
            this.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pnlButtons.Location = new System.Drawing.Point(0, 352);
            this.pnlButtons.Name = "pnlButtons";
            this.pnlButtons.Padding = new System.Windows.Forms.Padding(3, 6, 3, 3);
            this.pnlButtons.Size = new System.Drawing.Size(666, 44);
            this.pnlButtons.TabIndex = 37;
            // 
            // btnAccept
            // 
            this.btnAccept.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnAccept.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnAccept.Font = new System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(204)));
            this.btnAccept.Location = new System.Drawing.Point(265, 6);
            this.btnAccept.Name = "btnAccept";
            this.btnAccept.Size = new System.Drawing.Size(120, 35);
            this.btnAccept.TabIndex = 1;
            this.btnAccept.Text = "&Accept";
            this.btnAccept.UseVisualStyleBackColor = true;
            this.btnAccept.Click += new System.EventHandler(this.btnAccept_Click);
            // 
            // btnRestart
            // 
            this.btnRestart.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnRestart.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnRestart.Font = new System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(204)));
            this.btnRestart.Location = new System.Drawing.Point(385, 6);
            this.btnRestart.Name = "btnRestart";
            this.btnRestart.Size = new System.Drawing.Size(158, 35);
            this.btnRestart.TabIndex = 3;
            this.btnRestart.Text = "Accept and &restart";
            this.btnRestart.UseVisualStyleBackColor = true;
            this.btnRestart.Visible = false;
            this.btnRestart.Click += new System.EventHandler(this.btnRestart_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnCancel.Font = new System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(204)));
            this.btnCancel.Location = new System.Drawing.Point(543, 6);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(120, 35);
            this.btnCancel.TabIndex = 2;
            this.btnCancel.Text = "&Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;
            // 
            // grdDiff
            // 
            this.grdDiff.AllowUserToAddRows = false;
            this.grdDiff.AllowUserToDeleteRows = false;
            this.grdDiff.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.grdDiff.BackgroundColor = System.Drawing.SystemColors.Window;
            this.grdDiff.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.grdDiff.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal;
            this.grdDiff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.grdDiff.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.colSelect,
            this.colSettingName,
            this.colOldValue,
            this.colNewValue});
            this.grdDiff.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdDiff.EnableHeadersVisualStyles = false;
            this.grdDiff.Location = new System.Drawing.Point(3, 24);
            this.grdDiff.MultiSelect = false;
            this.grdDiff.Name = "grdDiff";
            this.grdDiff.RowHeadersWidth = 20;
            this.grdDiff.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect;
            this.grdDiff.ShowEditingIcon = false;
            this.grdDiff.ShowRowErrors = false;
            this.grdDiff.Size = new System.Drawing.Size(660, 325);
            this.grdDiff.TabIndex = 5;
            this.grdDiff.RowPrePaint += new System.Windows.Forms.DataGridViewRowPrePaintEventHandler(this.grdDiff_RowPrePaint);
            // 
            // colSelect
            // 
            this.colSelect.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None;
            this.colSelect.DataPropertyName = "Selected";
            this.colSelect.FillWeight = 40.60914F;
            this.colSelect.Frozen = true;
            this.colSelect.HeaderText = "Select";
            this.colSelect.Name = "colSelect";
            this.colSelect.Resizable = System.Windows.Forms.DataGridViewTriState.False;
            this.colSelect.Width = 50;
            // 
            // colSettingName
            // 
            this.colSettingName.DataPropertyName = "SettingName";
            this.colSettingName.FillWeight = 63.75635F;
            this.colSettingName.HeaderText = "Setting Name";
            this.colSettingName.Name = "colSettingName";
            this.colSettingName.ReadOnly = true;
            // 
            // colOldValue
            // 
            this.colOldValue.DataPropertyName = "OldValue";
            this.colOldValue.FillWeight = 47.81726F;
            this.colOldValue.HeaderText = "Current Value";
            this.colOldValue.Name = "colOldValue";
            this.colOldValue.ReadOnly = true;
            this.colOldValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // colNewValue
            // 
            this.colNewValue.DataPropertyName = "NewValue";
            this.colNewValue.FillWeight = 47.81726F;
            this.colNewValue.HeaderText = "New Value";
            this.colNewValue.Name = "colNewValue";
            this.colNewValue.ReadOnly = true;
            this.colNewValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // pnlMain
            // 
            this.pnlMain.Controls.Add(this.grdDiff);
            this.pnlMain.Controls.Add(this.lblPushedBy);
            this.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlMain.Location = new System.Drawing.Point(0, 0);
            this.pnlMain.Name = "pnlMain";
            this.pnlMain.Padding = new System.Windows.Forms.Padding(3);
            this.pnlMain.Size = new System.Drawing.Size(666, 352);
            this.pnlMain.TabIndex = 39;
            // 
            // AcceptSettingsDialog
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new System.Drawing.Size(666, 396);
            this.Controls.Add(this.pnlMain);
            this.Controls.Add(this.pnlButtons);
            this.DoubleBuffered = true;
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MinimumSize = new System.Drawing.Size(650, 240);
            this.Name = "AcceptSettingsDialog";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Pushed settings";
            this.Load += new System.EventHandler(this.AcceptSettingsDialog_Load);
            this.pnlButtons.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.grdDiff)).EndInit();
            this.pnlMain.ResumeLayout(false);
            this.pnlMain.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Label lblPushedBy;
        internal System.Windows.Forms.Panel pnlButtons;
        internal System.Windows.Forms.Button btnAccept;
        internal System.Windows.Forms.Button btnCancel;
        internal System.Windows.Forms.Button btnRestart;
        private System.Windows.Forms.DataGridView grdDiff;
        private System.Windows.Forms.Panel pnlMain;
        private System.Windows.Forms.DataGridViewCheckBoxColumn colSelect;
        private System.Windows.Forms.DataGridViewTextBoxColumn colSettingName;
        private System.Windows.Forms.DataGridViewTextBoxColumn colOldValue;
        private System.Windows.Forms.DataGridViewTextBoxColumn colNewValue;
    }
}
