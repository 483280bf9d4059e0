namespace EvnoLia.RealTimeConnect.Client.WinForms;

partial class AnnouncementDialog
{
    private System.ComponentModel.IContainer components = null;
    internal System.Windows.Forms.Panel pnlButtons;
    internal System.Windows.Forms.Button btnClose;
    private System.Windows.Forms.Panel pnlMain;
    private System.Windows.Forms.Label lblTitle;
    private System.Windows.Forms.Panel pnlTitle;
    private System.Windows.Forms.PictureBox pbIcon;
    private System.Windows.Forms.TableLayoutPanel tlpMetadata;
    private System.Windows.Forms.Label lblVersionTo;
    private System.Windows.Forms.Label lblVersionFrom;
    private System.Windows.Forms.Label label6;
    private System.Windows.Forms.Label label1;
    private System.Windows.Forms.Label lblActiveUntil;
    private System.Windows.Forms.Label lblActiveFrom;
    private System.Windows.Forms.Label lblPriority;
    private System.Windows.Forms.Label lblType;
    private System.Windows.Forms.Label label5;
    private System.Windows.Forms.Label label4;
    private System.Windows.Forms.Label label2;
    private System.Windows.Forms.Label label3;
    private System.Windows.Forms.WebBrowser wbBody;
    private ShipBridge.ExtensibilityCSharp.SCControls.CollapsiblePanel cpMetadata;

    private bool _resizing = false;

    protected override void Dispose(bool disposing)
    {
        if (disposing && components != null)
        {
            components.Dispose();
        }
        base.Dispose(disposing);
    }

    private void InitializeComponent()
    {
        System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AnnouncementDialog));
        pnlButtons = new System.Windows.Forms.Panel();
        btnClose = new System.Windows.Forms.Button();
        pnlMain = new System.Windows.Forms.Panel();
        wbBody = new System.Windows.Forms.WebBrowser();
        pnlTitle = new System.Windows.Forms.Panel();
        lblTitle = new System.Windows.Forms.Label();
        pbIcon = new System.Windows.Forms.PictureBox();
        cpMetadata = new ShipBridge.ExtensibilityCSharp.SCControls.CollapsiblePanel();
        tlpMetadata = new System.Windows.Forms.TableLayoutPanel();
        lblVersionTo = new System.Windows.Forms.Label();
        lblVersionFrom = new System.Windows.Forms.Label();
        label6 = new System.Windows.Forms.Label();
        label1 = new System.Windows.Forms.Label();
        lblActiveUntil = new System.Windows.Forms.Label();
        lblActiveFrom = new System.Windows.Forms.Label();
        lblPriority = new System.Windows.Forms.Label();
        lblType = new System.Windows.Forms.Label();
        label5 = new System.Windows.Forms.Label();
        label4 = new System.Windows.Forms.Label();
        label2 = new System.Windows.Forms.Label();
        label3 = new System.Windows.Forms.Label();
        pnlButtons.SuspendLayout();
        pnlMain.SuspendLayout();
        pnlTitle.SuspendLayout();
        ((System.ComponentModel.ISupportInitialize)pbIcon).BeginInit();
        cpMetadata.ContainerPanel.SuspendLayout();
        cpMetadata.SuspendLayout();
        tlpMetadata.SuspendLayout();
        SuspendLayout();
        //
        // pnlButtons
        //
        pnlButtons.Controls.Add(btnClose);
        pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom;
        pnlButtons.Location = new System.Drawing.Point(6, 395);
        pnlButtons.Name = "pnlButtons";
        pnlButtons.Padding = new System.Windows.Forms.Padding(3, 6, 3, 3);
        pnlButtons.Size = new System.Drawing.Size(637, 44);
        pnlButtons.TabIndex = 37;
        //
        // btnClose
        //
        btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        btnClose.Dock = System.Windows.Forms.DockStyle.Right;
        btnClose.Font = new System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        btnClose.Location = new System.Drawing.Point(514, 6);
        btnClose.Name = "btnClose";
        btnClose.Size = new System.Drawing.Size(120, 35);
        btnClose.TabIndex = 1;
        btnClose.Text = "&Close";
        btnClose.UseVisualStyleBackColor = true;
        //
        // pnlMain
        //
        pnlMain.Controls.Add(wbBody);
        pnlMain.Controls.Add(pnlTitle);
        pnlMain.Controls.Add(cpMetadata);
        pnlMain.Dock = System.Windows.Forms.DockStyle.Fill;
        pnlMain.Location = new System.Drawing.Point(6, 6);
        pnlMain.Name = "pnlMain";
        pnlMain.Padding = new System.Windows.Forms.Padding(3);
        pnlMain.Size = new System.Drawing.Size(637, 389);
        pnlMain.TabIndex = 38;
        //
        // wbBody
        //
        wbBody.Dock = System.Windows.Forms.DockStyle.Fill;
        wbBody.IsWebBrowserContextMenuEnabled = false;
        wbBody.Location = new System.Drawing.Point(3, 63);
        wbBody.MinimumSize = new System.Drawing.Size(20, 20);
        wbBody.Name = "wbBody";
        wbBody.ScriptErrorsSuppressed = true;
        wbBody.Size = new System.Drawing.Size(631, 298);
        wbBody.TabIndex = 8;
        wbBody.WebBrowserShortcutsEnabled = false;
        //
        // pnlTitle
        //
        pnlTitle.AutoSize = true;
        pnlTitle.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        pnlTitle.Controls.Add(lblTitle);
        pnlTitle.Controls.Add(pbIcon);
        pnlTitle.Dock = System.Windows.Forms.DockStyle.Top;
        pnlTitle.Location = new System.Drawing.Point(3, 3);
        pnlTitle.Name = "pnlTitle";
        pnlTitle.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        pnlTitle.Size = new System.Drawing.Size(631, 60);
        pnlTitle.TabIndex = 7;
        //
        // lblTitle
        //
        lblTitle.Dock = System.Windows.Forms.DockStyle.Top;
        lblTitle.Font = new System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblTitle.Location = new System.Drawing.Point(38, 3);
        lblTitle.Name = "lblTitle";
        lblTitle.Padding = new System.Windows.Forms.Padding(3, 3, 3, 9);
        lblTitle.Size = new System.Drawing.Size(593, 54);
        lblTitle.TabIndex = 0;
        lblTitle.Text = "Title";
        //
        // pbIcon
        //
        pbIcon.Dock = System.Windows.Forms.DockStyle.Left;
        pbIcon.Location = new System.Drawing.Point(0, 3);
        pbIcon.Margin = new System.Windows.Forms.Padding(0);
        pbIcon.MaximumSize = new System.Drawing.Size(38, 0);
        pbIcon.MinimumSize = new System.Drawing.Size(38, 38);
        pbIcon.Name = "pbIcon";
        pbIcon.Padding = new System.Windows.Forms.Padding(3, 0, 3, 3);
        pbIcon.Size = new System.Drawing.Size(38, 54);
        pbIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
        pbIcon.TabIndex = 6;
        pbIcon.TabStop = false;
        //
        // cpMetadata
        //
        cpMetadata.AnimationInterval = 1;
        cpMetadata.AutoSize = true;
        cpMetadata.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        cpMetadata.BackColor = System.Drawing.Color.Transparent;
        cpMetadata.Collapsed = true;
        //
        // cpMetadata.ContainerPanel
        //
        cpMetadata.ContainerPanel.AutoSize = true;
        cpMetadata.ContainerPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        cpMetadata.ContainerPanel.Controls.Add(tlpMetadata);
        cpMetadata.ContainerPanel.Dock = System.Windows.Forms.DockStyle.Top;
        cpMetadata.ContainerPanel.Location = new System.Drawing.Point(0, 25);
        cpMetadata.ContainerPanel.Name = "pnlMain";
        cpMetadata.ContainerPanel.Size = new System.Drawing.Size(631, 84);
        cpMetadata.ContainerPanel.TabIndex = 0;
        cpMetadata.Dock = System.Windows.Forms.DockStyle.Bottom;
        cpMetadata.HeaderBackColorEnd = System.Drawing.SystemColors.Control;
        cpMetadata.HeaderBackColorStart = System.Drawing.SystemColors.ControlLight;
        cpMetadata.HeaderFont = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        cpMetadata.HeaderImage = null;
        cpMetadata.HeaderText = "Announcement info";
        cpMetadata.HeaderTextAutoEllipsis = false;
        cpMetadata.HeaderTextColor = System.Drawing.Color.Black;
        cpMetadata.Location = new System.Drawing.Point(3, 361);
        cpMetadata.MinimumSize = new System.Drawing.Size(0, 25);
        cpMetadata.Name = "cpMetadata";
        cpMetadata.ShowHeaderSeparator = true;
        cpMetadata.Size = new System.Drawing.Size(631, 25);
        cpMetadata.TabIndex = 9;
        //
        // tlpMetadata
        //
        tlpMetadata.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        tlpMetadata.ColumnCount = 5;
        tlpMetadata.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
        tlpMetadata.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
        tlpMetadata.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20F));
        tlpMetadata.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
        tlpMetadata.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
        tlpMetadata.Controls.Add(lblVersionTo, 4, 1);
        tlpMetadata.Controls.Add(lblVersionFrom, 4, 0);
        tlpMetadata.Controls.Add(label6, 3, 1);
        tlpMetadata.Controls.Add(label1, 3, 0);
        tlpMetadata.Controls.Add(lblActiveUntil, 1, 3);
        tlpMetadata.Controls.Add(lblActiveFrom, 1, 2);
        tlpMetadata.Controls.Add(lblPriority, 1, 1);
        tlpMetadata.Controls.Add(lblType, 1, 0);
        tlpMetadata.Controls.Add(label5, 0, 3);
        tlpMetadata.Controls.Add(label4, 0, 2);
        tlpMetadata.Controls.Add(label2, 0, 0);
        tlpMetadata.Controls.Add(label3, 0, 1);
        tlpMetadata.Dock = System.Windows.Forms.DockStyle.Top;
        tlpMetadata.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 204);
        tlpMetadata.Location = new System.Drawing.Point(0, 0);
        tlpMetadata.Margin = new System.Windows.Forms.Padding(3, 6, 3, 3);
        tlpMetadata.Name = "tlpMetadata";
        tlpMetadata.RowCount = 4;
        tlpMetadata.RowStyles.Add(new System.Windows.Forms.RowStyle());
        tlpMetadata.RowStyles.Add(new System.Windows.Forms.RowStyle());
        tlpMetadata.RowStyles.Add(new System.Windows.Forms.RowStyle());
        tlpMetadata.RowStyles.Add(new System.Windows.Forms.RowStyle());
        tlpMetadata.Size = new System.Drawing.Size(631, 84);
        tlpMetadata.TabIndex = 3;
        //
        // lblVersionTo
        //
        lblVersionTo.AutoSize = true;
        lblVersionTo.Dock = System.Windows.Forms.DockStyle.Left;
        lblVersionTo.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblVersionTo.Location = new System.Drawing.Point(424, 21);
        lblVersionTo.Name = "lblVersionTo";
        lblVersionTo.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        lblVersionTo.Size = new System.Drawing.Size(63, 21);
        lblVersionTo.TabIndex = 11;
        lblVersionTo.Text = "Version to";
        //
        // lblVersionFrom
        //
        lblVersionFrom.AutoSize = true;
        lblVersionFrom.Dock = System.Windows.Forms.DockStyle.Left;
        lblVersionFrom.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblVersionFrom.Location = new System.Drawing.Point(424, 0);
        lblVersionFrom.Name = "lblVersionFrom";
        lblVersionFrom.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        lblVersionFrom.Size = new System.Drawing.Size(79, 21);
        lblVersionFrom.TabIndex = 10;
        lblVersionFrom.Text = "Version from";
        //
        // label6
        //
        label6.AutoSize = true;
        label6.Dock = System.Windows.Forms.DockStyle.Right;
        label6.Location = new System.Drawing.Point(314, 21);
        label6.Name = "label6";
        label6.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        label6.Size = new System.Drawing.Size(104, 21);
        label6.TabIndex = 9;
        label6.Text = "Product version to";
        //
        // label1
        //
        label1.AutoSize = true;
        label1.Dock = System.Windows.Forms.DockStyle.Right;
        label1.Location = new System.Drawing.Point(299, 0);
        label1.Name = "label1";
        label1.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        label1.Size = new System.Drawing.Size(119, 21);
        label1.TabIndex = 8;
        label1.Text = "Product version from";
        //
        // lblActiveUntil
        //
        lblActiveUntil.AutoSize = true;
        lblActiveUntil.Dock = System.Windows.Forms.DockStyle.Left;
        lblActiveUntil.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblActiveUntil.Location = new System.Drawing.Point(70, 63);
        lblActiveUntil.Name = "lblActiveUntil";
        lblActiveUntil.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        lblActiveUntil.Size = new System.Drawing.Size(61, 21);
        lblActiveUntil.TabIndex = 7;
        lblActiveUntil.Text = "Valid until";
        //
        // lblActiveFrom
        //
        lblActiveFrom.AutoSize = true;
        lblActiveFrom.Dock = System.Windows.Forms.DockStyle.Left;
        lblActiveFrom.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblActiveFrom.Location = new System.Drawing.Point(70, 42);
        lblActiveFrom.Name = "lblActiveFrom";
        lblActiveFrom.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        lblActiveFrom.Size = new System.Drawing.Size(64, 21);
        lblActiveFrom.TabIndex = 6;
        lblActiveFrom.Text = "Valid from";
        //
        // lblPriority
        //
        lblPriority.AutoSize = true;
        lblPriority.Dock = System.Windows.Forms.DockStyle.Left;
        lblPriority.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblPriority.Location = new System.Drawing.Point(70, 21);
        lblPriority.Name = "lblPriority";
        lblPriority.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        lblPriority.Size = new System.Drawing.Size(48, 21);
        lblPriority.TabIndex = 5;
        lblPriority.Text = "Priority";
        //
        // lblType
        //
        lblType.AutoSize = true;
        lblType.Dock = System.Windows.Forms.DockStyle.Left;
        lblType.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
        lblType.Location = new System.Drawing.Point(70, 0);
        lblType.Name = "lblType";
        lblType.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        lblType.Size = new System.Drawing.Size(33, 21);
        lblType.TabIndex = 4;
        lblType.Text = "Type";
        //
        // label5
        //
        label5.AutoSize = true;
        label5.Dock = System.Windows.Forms.DockStyle.Right;
        label5.Location = new System.Drawing.Point(5, 63);
        label5.Name = "label5";
        label5.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        label5.Size = new System.Drawing.Size(59, 21);
        label5.TabIndex = 3;
        label5.Text = "Valid until";
        //
        // label4
        //
        label4.AutoSize = true;
        label4.Dock = System.Windows.Forms.DockStyle.Right;
        label4.Location = new System.Drawing.Point(3, 42);
        label4.Name = "label4";
        label4.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        label4.Size = new System.Drawing.Size(61, 21);
        label4.TabIndex = 2;
        label4.Text = "Valid from";
        //
        // label2
        //
        label2.AutoSize = true;
        label2.Dock = System.Windows.Forms.DockStyle.Right;
        label2.Location = new System.Drawing.Point(33, 0);
        label2.Name = "label2";
        label2.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        label2.Size = new System.Drawing.Size(31, 21);
        label2.TabIndex = 0;
        label2.Text = "Type";
        //
        // label3
        //
        label3.AutoSize = true;
        label3.Dock = System.Windows.Forms.DockStyle.Right;
        label3.Location = new System.Drawing.Point(19, 21);
        label3.Name = "label3";
        label3.Padding = new System.Windows.Forms.Padding(0, 3, 0, 3);
        label3.Size = new System.Drawing.Size(45, 21);
        label3.TabIndex = 1;
        label3.Text = "Priority";
        //
        // AnnouncementDialog
        //
        AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        CancelButton = btnClose;
        ClientSize = new System.Drawing.Size(649, 445);
        Controls.Add(pnlMain);
        Controls.Add(pnlButtons);
        DoubleBuffered = true;
        Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 204);
        Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
        MinimizeBox = false;
        MinimumSize = new System.Drawing.Size(500, 320);
        Name = "AnnouncementDialog";
        Padding = new System.Windows.Forms.Padding(6);
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
        Text = "Announcement details";
        Resize += AnnouncementDialog_Resize;
        pnlButtons.ResumeLayout(false);
        pnlMain.ResumeLayout(false);
        pnlMain.PerformLayout();
        pnlTitle.ResumeLayout(false);
        pnlTitle.PerformLayout();
        ((System.ComponentModel.ISupportInitialize)pbIcon).EndInit();
        cpMetadata.ContainerPanel.ResumeLayout(false);
        cpMetadata.ResumeLayout(false);
        cpMetadata.PerformLayout();
        tlpMetadata.ResumeLayout(false);
        tlpMetadata.PerformLayout();
        ResumeLayout(false);
    }
}
