/*
 * Shows one announcement as a clickable card and reports the user's actions upward through two
 * events that carry the announcement's Id. The constructor fixes the card's look from the read and
 * dismissed flags. A click anywhere except Dismiss runs Open, which unbolds the title, raises
 * AnnouncementRead and then shows the announcement dialog. Dismiss only raises
 * AnnouncementDismissed and leaves removing the card to whoever listens.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;

namespace EvnoLia.RealTimeConnect.Client.WinForms;

/// <summary>
/// One announcement in AnnouncementListControl: type icon, title (bold while unread, tinted by
/// priority) and active dates. Clicking opens it and marks it read; Dismiss hides it from the list.
/// </summary>
public class AnnouncementCard : UserControl
{
	private readonly Announcement _announcement;

	private readonly RTCSettings _settings;

	private PictureBox pbType;

	private Label lblTitle;

	private Label lblDates;

	private LinkLabel lnkDismiss;

	public event Action<string> AnnouncementRead;

	public event Action<string> AnnouncementDismissed;

	public AnnouncementCard(Announcement announcement, bool read, bool dismissed, RTCSettings settings)
	{
		_announcement = announcement;
		_settings = settings;
		InitializeComponent();
		pbType.Image = AnnouncementHelper.GetTypeImage16x16(announcement.Type);
		lblTitle.Text = announcement.Title;
		lblTitle.BackColor = AnnouncementHelper.GetPriorityColor(announcement.Priority);
		// Unread titles start bold; Open switches the font back once the card is clicked.
		lblTitle.Font = new Font(Font, read ? FontStyle.Regular : FontStyle.Bold);
		// With both dates the text reads "start - end"; without ActiveUntil only the start is
		// shown.
		lblDates.Text = AnnouncementHelper.GetFormattedDateTime(announcement.ActiveFrom);
		if (announcement.ActiveUntil.HasValue)
		{
			lblDates.Text += " - " + AnnouncementHelper.GetFormattedDateTime(announcement.ActiveUntil);
		}
		// A dismissed card keeps its place but gets gray text and no Dismiss link, so the link
		// cannot raise the event a second time.
		lnkDismiss.Visible = !dismissed;
		if (dismissed)
		{
			lblTitle.ForeColor = SystemColors.GrayText;
		}
	}

	private void Open(object sender, EventArgs e)
	{
		lblTitle.Font = new Font(Font, FontStyle.Regular);
		AnnouncementRead?.Invoke(_announcement.Id);
		AnnouncementDialog.Display(_announcement, _settings);
	}

	private void lnkDismiss_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
	{
		AnnouncementDismissed?.Invoke(_announcement.Id);
	}

	private void InitializeComponent()
	{
		pbType = new PictureBox();
		lblTitle = new Label();
		lblDates = new Label();
		lnkDismiss = new LinkLabel();
		SuspendLayout();
		pbType.Location = new Point(4, 5);
		pbType.Name = "pbType";
		pbType.Size = new Size(16, 16);
		pbType.Click += Open;
		lblTitle.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
		lblTitle.AutoEllipsis = true;
		lblTitle.Cursor = Cursors.Hand;
		lblTitle.Location = new Point(24, 4);
		lblTitle.Name = "lblTitle";
		lblTitle.Size = new Size(220, 19);
		lblTitle.Click += Open;
		lblDates.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
		lblDates.ForeColor = SystemColors.GrayText;
		lblDates.Location = new Point(24, 24);
		lblDates.Name = "lblDates";
		lblDates.Size = new Size(160, 17);
		lblDates.Click += Open;
		lnkDismiss.Anchor = AnchorStyles.Top | AnchorStyles.Right;
		lnkDismiss.AutoSize = true;
		lnkDismiss.Location = new Point(190, 24);
		lnkDismiss.Name = "lnkDismiss";
		lnkDismiss.Text = "Dismiss";
		lnkDismiss.LinkClicked += lnkDismiss_LinkClicked;
		BorderStyle = BorderStyle.FixedSingle;
		Controls.Add(pbType);
		Controls.Add(lblTitle);
		Controls.Add(lblDates);
		Controls.Add(lnkDismiss);
		Cursor = Cursors.Hand;
		Name = "AnnouncementCard";
		Size = new Size(248, 46);
		Click += Open;
		ResumeLayout(false);
		PerformLayout();
	}
}
