/*
 * Shows the client's active announcements as a stack of AnnouncementCard controls, with toolbar
 * counters and toggles for "new only" and "show dismissed". Active, read and dismissed data are
 * read live from IRealTimeConnectClient. LoadAnnouncements rebuilds every card on the captured
 * synchronization context when the client raises AnnouncementsChanged, when a toggle changes, or
 * when a card is dismissed. The panel's width comes from settings at construction and is saved
 * whenever it is hidden. A drag on the left-hand splitter resizes the panel while keeping its
 * right edge in place.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using System.Windows.Forms;
using ShipBridge.ExtensibilityCSharp;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;
using EvnoLia.RealTimeSupport.Rest.SimpleModels;

namespace EvnoLia.RealTimeConnect.Client.WinForms;

public class AnnouncementListControl : UserControl
{
	private const string _FMT_TOTAL = "{0} total";

	private const string _FMT_NEW = "{0} new";

	private const string _FMT_DISMISSED = "{0} dismissed";

	private readonly IRealTimeConnectClient _rtcClient;

	private RTCSettings _settings => _rtcClient.Settings;

	private IEnumerable<Announcement> _active => _rtcClient.ActiveAnnouncements;

	private IEnumerable<string> _read => _rtcClient.ReadAnnouncements;

	private IEnumerable<string> _dismissed => _rtcClient.DismissedAnnouncements;

	/// <summary>
	/// Captured while the field initializer runs. Send can only marshal card and counter updates
	/// back to the thread that constructed the control.
	/// </summary>
	private SynchronizationContext _syncContext = SynchronizationContext.Current;

	/// <summary>
	/// True while cards are being rebuilt, so a focus loss during that time does not hide the panel
	/// through the Leave handler.
	/// </summary>
	private bool _loading;

	private bool _splitterClicked;

	private IContainer components;

	private ToolStrip tsMenu;

	private ToolStripButton btnRefresh;

	internal ToolStrip tsTitleBar;

	internal ToolStripButton btnHide;

	internal ToolStripLabel ToolStripLabel1;

	private Panel pnlList;

	private Splitter splitter1;

	private Panel pnlMain;

	private Panel pnlBorder;

	private ToolStripLabel lblCountTotal;

	private ToolStripSeparator toolStripSeparator1;

	private ToolStripButton btnShowAll;

	private ToolStripLabel lblDismissed;

	private ToolStripButton btnCountNew;

	public AnnouncementListControl(IRealTimeConnectClient rtcClient)
	{
		_rtcClient = rtcClient;
		InitializeComponent();
		LoadSettings();
		LoadAnnouncements();
		_rtcClient.AnnouncementsChanged += delegate
		{
			LoadAnnouncements();
			return Task.CompletedTask;
		};
	}

	private void LoadSettings()
	{
		// Falls back to 320 px when no width has been stored.
		base.Width = _settings.GetInt(Setting.AnnouncementListWidth, 320);
	}

	private void SaveSettings()
	{
		_settings.SetInt(Setting.AnnouncementListWidth, base.Width);
	}

	/// <summary>
	/// Both filters are applied lazily. They are evaluated against the current read and dismissed
	/// sets when the cards are enumerated.
	/// </summary>
	private IEnumerable<Announcement> FilterList(IEnumerable<Announcement> list)
	{
		if (btnCountNew.Checked)
		{
			list = list.Where((Announcement a) => !_read.Contains(a.Id));
		}
		if (!btnShowAll.Checked)
		{
			list = list.Where((Announcement a) => !_dismissed.Contains(a.Id));
		}
		return list;
	}

	private void SetCounters()
	{
		// Example: 10 active, 2 dismissed and 5 read, of which 1 is dismissed. Total is 8, the
		// read-but-not-dismissed count is 4, and new is 8 − 4 = 4.
		int notDismissedCount = _active.Count() - _dismissed.Count();
		int newCount = notDismissedCount - _read.Except(_dismissed).Count();
		// Send blocks the caller until the UI thread has run the delegate. The card read handler
		// calls this from a continuation that is off the UI thread.
		_syncContext.Send(delegate
		{
			lblCountTotal.Text = string.Format(_FMT_TOTAL, notDismissedCount);
			btnCountNew.Text = string.Format(_FMT_NEW, newCount);
			lblDismissed.Text = string.Format(_FMT_DISMISSED, _dismissed.Count());
			lblDismissed.Visible = (btnShowAll.Visible = _dismissed.Count() > 0);
			pnlList.Focus();
		}, null);
	}

	private void LoadAnnouncements()
	{
		_loading = true;
		try
		{
			_syncContext.Send(delegate
			{
				// The scroll offset is saved before the rebuild and restored afterwards, clamped
				// to the new scroll range.
				int scrollValue = pnlList.VerticalScroll.Value;
				using WaitCursor waitCursor = new WaitCursor(this);
				using Disabler disabler = new Disabler(pnlMain);
				IEnumerable<Announcement> list = FilterList(_active);
				pnlList.SuspendLayout();
				try
				{
					ClearCards();
					foreach (Announcement announcement in list)
					{
						AnnouncementCard announcementCard = new AnnouncementCard(announcement, _read.Contains(announcement.Id), _dismissed.Contains(announcement.Id), _settings);
						announcementCard.AnnouncementRead += async delegate(string id)
						{
							// Marking an item as read only refreshes the counters. A dismissal
							// reloads the whole list because the current filter may now hide that
							// card.
							await _rtcClient.SetAnnouncementRead(id, true).ConfigureAwait(continueOnCapturedContext: false);
							SetCounters();
						};
						announcementCard.AnnouncementDismissed += async delegate(string id)
						{
							await _rtcClient.SetAnnouncementDismissed(id, true).ConfigureAwait(continueOnCapturedContext: false);
							LoadAnnouncements();
						};
						pnlList.Controls.Add(announcementCard);
						announcementCard.Dock = DockStyle.Top;
						// With Dock.Top, controls nearer the front are docked later. Bringing each
						// new card to the front therefore places it below the earlier ones, so the
						// cards appear top to bottom in list order.
						announcementCard.BringToFront();
					}
				}
				finally
				{
					pnlList.ResumeLayout(performLayout: true);
					pnlList.VerticalScroll.Value = Math.Max(pnlList.VerticalScroll.Minimum, Math.Min(scrollValue, pnlList.VerticalScroll.Maximum));
					SetCounters();
				}
			}, null);
		}
		finally
		{
			_loading = false;
		}
	}

	protected override void OnVisibleChanged(EventArgs e)
	{
		if (!base.Visible)
		{
			SaveSettings();
		}
		base.OnVisibleChanged(e);
	}

	/// <summary>
	/// Cards are cleared and the list repainted right away. New cards arrive through
	/// AnnouncementsChanged once the refresh completes.
	/// </summary>
	private async void btnRefresh_Click(object sender, EventArgs e)
	{
		using Disabler disabler = new Disabler(pnlMain);
		ClearCards();
		pnlList.Refresh();
		await _rtcClient.RefreshAnnouncementsAsync();
	}

	private void btnHide_Click(object sender, EventArgs e)
	{
		Hide();
	}

	private void ClearCards()
	{
		// The controls are copied to an array before clearing the collection. Clear does not
		// dispose removed controls, so each card is disposed explicitly.
		Control[] cards = pnlList.Controls.Cast<Control>().ToArray();
		pnlList.Controls.Clear();
		foreach (Control card in cards)
		{
			card.Dispose();
		}
	}

	private void splitter1_MouseDown(object sender, MouseEventArgs e)
	{
		if (e.Button == MouseButtons.Left)
		{
			// The bordered list panel is hidden during a drag so the cards are not laid out again
			// on every mouse move.
			pnlBorder.Visible = false;
			pnlBorder.SuspendLayout();
			_splitterClicked = true;
		}
	}

	private void splitter1_MouseUp(object sender, MouseEventArgs e)
	{
		if (e.Button == MouseButtons.Left)
		{
			pnlBorder.ResumeLayout(performLayout: true);
			pnlBorder.Visible = true;
			pnlBorder.Refresh();
			_splitterClicked = false;
		}
	}

	private void splitter1_MouseMove(object sender, MouseEventArgs e)
	{
		if (!_splitterClicked)
		{
			return;
		}
		// e.X is relative to the splitter at the left edge, so dragging left gives a negative X.
		// For example, width 320 with X = −30 becomes 350, and Left moves so that Right stays
		// fixed.
		int width = base.Width - e.X;
		if (base.MinimumSize.Width > 0)
		{
			width = Math.Max(width, base.MinimumSize.Width);
		}
		if (base.MaximumSize.Width > 0)
		{
			width = Math.Min(width, base.MaximumSize.Width);
		}
		int left = base.Right - width;
		base.Width = width;
		base.Left = left;
	}

	private void AnnouncementListControl_VisibleChanged(object sender, EventArgs e)
	{
		if (base.Visible)
		{
			pnlList.Focus();
		}
	}

	private void AnnouncementListControl_Leave(object sender, EventArgs e)
	{
		// Hides the panel when focus leaves it, unless a rebuild is in progress.
		if (!_loading)
		{
			Hide();
		}
	}

	private void btnShowAll_CheckedChanged(object sender, EventArgs e)
	{
		LoadAnnouncements();
	}

	private void btnCountNew_CheckedChanged(object sender, EventArgs e)
	{
		LoadAnnouncements();
	}

	private void lblCountTotal_Click(object sender, EventArgs e)
	{
		// Unchecking "new" raises CheckedChanged, which reloads the unfiltered list.
		if (btnCountNew.Checked)
		{
			btnCountNew.Checked = false;
		}
	}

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
		System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(EvnoLia.RealTimeConnect.Client.WinForms.AnnouncementListControl));
		this.tsMenu = new System.Windows.Forms.ToolStrip();
		this.btnRefresh = new System.Windows.Forms.ToolStripButton();
		this.btnShowAll = new System.Windows.Forms.ToolStripButton();
		this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
		this.btnCountNew = new System.Windows.Forms.ToolStripButton();
		this.lblCountTotal = new System.Windows.Forms.ToolStripLabel();
		this.lblDismissed = new System.Windows.Forms.ToolStripLabel();
		this.tsTitleBar = new System.Windows.Forms.ToolStrip();
		this.btnHide = new System.Windows.Forms.ToolStripButton();
		this.ToolStripLabel1 = new System.Windows.Forms.ToolStripLabel();
		this.pnlList = new System.Windows.Forms.Panel();
		this.splitter1 = new System.Windows.Forms.Splitter();
		this.pnlMain = new System.Windows.Forms.Panel();
		this.pnlBorder = new System.Windows.Forms.Panel();
		this.tsMenu.SuspendLayout();
		this.tsTitleBar.SuspendLayout();
		this.pnlMain.SuspendLayout();
		this.pnlBorder.SuspendLayout();
		base.SuspendLayout();
		this.tsMenu.BackColor = System.Drawing.SystemColors.MenuBar;
		this.tsMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden;
		this.tsMenu.Items.AddRange(new System.Windows.Forms.ToolStripItem[6] { this.btnRefresh, this.btnShowAll, this.toolStripSeparator1, this.btnCountNew, this.lblCountTotal, this.lblDismissed });
		this.tsMenu.Location = new System.Drawing.Point(1, 26);
		this.tsMenu.Name = "tsMenu";
		this.tsMenu.Size = new System.Drawing.Size(251, 31);
		this.tsMenu.TabIndex = 0;
		this.tsMenu.Text = "toolStrip1";
		this.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
		this.btnRefresh.Font = new System.Drawing.Font("Segoe UI", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 204);
		this.btnRefresh.Image = EvnoLia.RealTimeConnect.Client.WinForms.Properties.Resources.refresh;
		this.btnRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None;
		this.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta;
		this.btnRefresh.Name = "btnRefresh";
		this.btnRefresh.Size = new System.Drawing.Size(28, 28);
		this.btnRefresh.Text = "Refresh";
		this.btnRefresh.ToolTipText = "Refresh";
		this.btnRefresh.Click += new System.EventHandler(btnRefresh_Click);
		this.btnShowAll.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right;
		this.btnShowAll.CheckOnClick = true;
		this.btnShowAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text;
		this.btnShowAll.Image = (System.Drawing.Image)resources.GetObject("btnShowAll.Image");
		this.btnShowAll.ImageTransparentColor = System.Drawing.Color.Magenta;
		this.btnShowAll.Name = "btnShowAll";
		this.btnShowAll.Size = new System.Drawing.Size(40, 28);
		this.btnShowAll.Text = "Show";
		this.btnShowAll.CheckedChanged += new System.EventHandler(btnShowAll_CheckedChanged);
		this.toolStripSeparator1.Name = "toolStripSeparator1";
		this.toolStripSeparator1.Size = new System.Drawing.Size(6, 31);
		this.btnCountNew.CheckOnClick = true;
		this.btnCountNew.Font = new System.Drawing.Font("Segoe UI", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 204);
		this.btnCountNew.ImageTransparentColor = System.Drawing.Color.Magenta;
		this.btnCountNew.Name = "btnCountNew";
		this.btnCountNew.Size = new System.Drawing.Size(37, 28);
		this.btnCountNew.Text = "new";
		this.btnCountNew.CheckedChanged += new System.EventHandler(btnCountNew_CheckedChanged);
		this.lblCountTotal.Name = "lblCountTotal";
		this.lblCountTotal.Padding = new System.Windows.Forms.Padding(3, 0, 0, 0);
		this.lblCountTotal.Size = new System.Drawing.Size(34, 28);
		this.lblCountTotal.Text = "total";
		this.lblCountTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
		this.lblCountTotal.Click += new System.EventHandler(lblCountTotal_Click);
		this.lblDismissed.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right;
		this.lblDismissed.ForeColor = System.Drawing.SystemColors.GrayText;
		this.lblDismissed.Name = "lblDismissed";
		this.lblDismissed.Size = new System.Drawing.Size(59, 28);
		this.lblDismissed.Text = "dismissed";
		this.tsTitleBar.AutoSize = false;
		this.tsTitleBar.BackColor = System.Drawing.SystemColors.ControlLightLight;
		this.tsTitleBar.CanOverflow = false;
		this.tsTitleBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden;
		this.tsTitleBar.ImageScalingSize = new System.Drawing.Size(8, 8);
		this.tsTitleBar.Items.AddRange(new System.Windows.Forms.ToolStripItem[2] { this.btnHide, this.ToolStripLabel1 });
		this.tsTitleBar.Location = new System.Drawing.Point(1, 1);
		this.tsTitleBar.Name = "tsTitleBar";
		this.tsTitleBar.ShowItemToolTips = false;
		this.tsTitleBar.Size = new System.Drawing.Size(251, 25);
		this.tsTitleBar.Stretch = true;
		this.tsTitleBar.TabIndex = 1;
		this.tsTitleBar.Text = "Announcements";
		this.btnHide.AutoSize = false;
		this.btnHide.AutoToolTip = false;
		this.btnHide.BackColor = System.Drawing.SystemColors.ControlLightLight;
		this.btnHide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text;
		this.btnHide.Font = new System.Drawing.Font("Webdings", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 2);
		this.btnHide.ImageTransparentColor = System.Drawing.Color.Magenta;
		this.btnHide.Margin = new System.Windows.Forms.Padding(0);
		this.btnHide.Name = "btnHide";
		this.btnHide.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never;
		this.btnHide.Size = new System.Drawing.Size(22, 22);
		this.btnHide.Text = "r";
		this.btnHide.Click += new System.EventHandler(btnHide_Click);
		this.ToolStripLabel1.Name = "ToolStripLabel1";
		this.ToolStripLabel1.Size = new System.Drawing.Size(95, 22);
		this.ToolStripLabel1.Text = "Announcements";
		this.pnlList.AutoScroll = true;
		this.pnlList.BackColor = System.Drawing.SystemColors.Control;
		this.pnlList.Dock = System.Windows.Forms.DockStyle.Fill;
		this.pnlList.Location = new System.Drawing.Point(0, 0);
		this.pnlList.Margin = new System.Windows.Forms.Padding(4, 3, 4, 3);
		this.pnlList.Name = "pnlList";
		this.pnlList.Padding = new System.Windows.Forms.Padding(4, 3, 4, 3);
		this.pnlList.Size = new System.Drawing.Size(249, 120);
		this.pnlList.TabIndex = 2;
		this.splitter1.BackColor = System.Drawing.SystemColors.Control;
		this.splitter1.Location = new System.Drawing.Point(1, 1);
		this.splitter1.Margin = new System.Windows.Forms.Padding(0);
		this.splitter1.Name = "splitter1";
		this.splitter1.Size = new System.Drawing.Size(3, 180);
		this.splitter1.TabIndex = 0;
		this.splitter1.TabStop = false;
		this.splitter1.MouseDown += new System.Windows.Forms.MouseEventHandler(splitter1_MouseDown);
		this.splitter1.MouseMove += new System.Windows.Forms.MouseEventHandler(splitter1_MouseMove);
		this.splitter1.MouseUp += new System.Windows.Forms.MouseEventHandler(splitter1_MouseUp);
		this.pnlMain.BackColor = System.Drawing.SystemColors.Control;
		this.pnlMain.Controls.Add(this.pnlBorder);
		this.pnlMain.Controls.Add(this.tsMenu);
		this.pnlMain.Controls.Add(this.tsTitleBar);
		this.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill;
		this.pnlMain.Location = new System.Drawing.Point(4, 1);
		this.pnlMain.Name = "pnlMain";
		this.pnlMain.Padding = new System.Windows.Forms.Padding(1);
		this.pnlMain.Size = new System.Drawing.Size(253, 180);
		this.pnlMain.TabIndex = 0;
		this.pnlBorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
		this.pnlBorder.Controls.Add(this.pnlList);
		this.pnlBorder.Dock = System.Windows.Forms.DockStyle.Fill;
		this.pnlBorder.Location = new System.Drawing.Point(1, 57);
		this.pnlBorder.Margin = new System.Windows.Forms.Padding(0);
		this.pnlBorder.Name = "pnlBorder";
		this.pnlBorder.Size = new System.Drawing.Size(251, 122);
		this.pnlBorder.TabIndex = 3;
		base.AutoScaleDimensions = new System.Drawing.SizeF(7f, 15f);
		base.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
		base.Controls.Add(this.pnlMain);
		base.Controls.Add(this.splitter1);
		this.Font = new System.Drawing.Font("Segoe UI", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 204);
		this.MinimumSize = new System.Drawing.Size(260, 150);
		base.Name = "AnnouncementListControl";
		base.Padding = new System.Windows.Forms.Padding(1);
		base.Size = new System.Drawing.Size(258, 182);
		base.VisibleChanged += new System.EventHandler(AnnouncementListControl_VisibleChanged);
		base.Leave += new System.EventHandler(AnnouncementListControl_Leave);
		this.tsMenu.ResumeLayout(false);
		this.tsMenu.PerformLayout();
		this.tsTitleBar.ResumeLayout(false);
		this.tsTitleBar.PerformLayout();
		this.pnlMain.ResumeLayout(false);
		this.pnlMain.PerformLayout();
		this.pnlBorder.ResumeLayout(false);
		base.ResumeLayout(false);
	}
}
