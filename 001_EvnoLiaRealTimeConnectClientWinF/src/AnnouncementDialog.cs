/*
 * Shows one announcement in a modal dialog: the title is coloured by priority, the Markdown body
 * is rendered as HTML in an embedded browser, and metadata fills labels. Display builds the dialog
 * and shows it. The constructor restores the saved size, fills the controls, and only then hooks
 * link navigation. Closing writes the position and size back to the settings. Clicked links never
 * navigate the embedded browser: http-like schemes open outside the dialog, and fragments scroll
 * within the rendered body.
 */
using Markdig;
using System;
using System.Windows.Forms;
using EvnoLia.RealTimeSupport.Rest.ResponseModels;

namespace EvnoLia.RealTimeConnect.Client.WinForms;

public partial class AnnouncementDialog : Form
{
    readonly RTCSettings _settings = null;

    AnnouncementDialog(Announcement announcement, RTCSettings settings)
    {
        _settings = settings;

        InitializeComponent();

        LoadSettings();

        LoadAnnouncement(announcement);

        // Subscribed only after the body is loaded, because the handler cancels every navigation,
        // including the one that setting DocumentText starts.
        wbBody.Navigating += wbBody_Navigating;

    }

    #region Public methods

    public static DialogResult Display(Announcement announcement, RTCSettings settings)
    {
        var dialog = new AnnouncementDialog(announcement, settings);

        return dialog.ShowDialog();
    }

    #endregion

    void LoadSettings()
    {
        Size = new(_settings.GetInt(Setting.AnnouncementDialogWidth, 660),
                   _settings.GetInt(Setting.AnnouncementDialogHeight, 480));
    }

    void SaveSettings()
    {
        _settings.SetInt(Setting.AnnouncementDialogLeft, Location.X);
        _settings.SetInt(Setting.AnnouncementDialogTop, Location.Y);
        _settings.SetInt(Setting.AnnouncementDialogWidth, Size.Width);
        _settings.SetInt(Setting.AnnouncementDialogHeight, Size.Height);
    }

    protected override void OnFormClosing(FormClosingEventArgs e)
    {
        SaveSettings();

        base.OnFormClosing(e);
    }

    void LoadBody(string value)
    {
        // DisableHtml makes raw HTML in the announcement text appear escaped instead of being
        // rendered.
        var pipeline = new MarkdownPipelineBuilder()
            .UseAdvancedExtensions().UseEmojiAndSmiley().DisableHtml().Build();

        var html = Markdown.ToHtml(value, pipeline);

        wbBody.DocumentText = html;

        while (wbBody.DocumentText != html)
            Application.DoEvents();
        //
        // The HtmlDocument returned by ReadyState 'Complete' and also
        // by the DocumentCompleted event is not final, as setting
        // DocumentText can overwrite the HtmlDocument until it is loaded with the
        // new DocumentText.

        var document = wbBody.Document;

        // The default font is applied only when the rendered body carries no inline style of its
        // own.
        if (String.IsNullOrEmpty(document.Body.Style))
        {
            document.Body.Style = "font-size:10pt;font-family:Segoe UI";
        }
    }

    void LoadAnnouncement(Announcement announcement)
    {
        pbIcon.Image = AnnouncementHelper.GetTypeImage32x32(announcement.Type);

        lblTitle.Text = announcement.Title;
        AnnouncementHelper.AutoSizeLabel(lblTitle, 0);
        lblTitle.BackColor = AnnouncementHelper.GetPriorityColor(announcement.Priority);

        LoadBody(announcement.Body);

        lblType.Text = announcement.Type.ToString();
        lblPriority.Text = announcement.Priority.ToString();

        lblActiveFrom.Text = AnnouncementHelper.GetFormattedDateTime(announcement.ActiveFrom);
        lblActiveUntil.Text = AnnouncementHelper.GetFormattedDateTime(announcement.ActiveUntil);

        lblVersionFrom.Text = announcement.ProductVersionFrom;
        lblVersionTo.Text = announcement.ProductVersionTo;
    }

    private void AnnouncementDialog_Resize(object sender, EventArgs e)
    {
        // The flag stops re-entry if sizing the title label raises Resize again while it runs.
        if (_resizing) return;

        _resizing = true;
        try
        {
            AnnouncementHelper.AutoSizeLabel(lblTitle, 0);
        }
        finally
        {
            _resizing = false;
        }

    }

    void JumpToRequestedAnchor(string anchor)
    {
        var anchorElement = wbBody.Document.GetElementById(anchor);

        if (anchorElement != null)
            anchorElement.ScrollIntoView(true);
    }

    private void wbBody_Navigating(object sender, WebBrowserNavigatingEventArgs e)
    {
        if (e.Url?.Scheme?.ToLowerInvariant().Contains("http") == true)
        {
            System.Diagnostics.Process.Start(e.Url.ToString());
        }
        else if (e.Url?.Fragment?.StartsWith("#") == true)
        {
            // Substring(1) strips the leading '#', so "#intro" looks up the element with id
            // "intro".
            JumpToRequestedAnchor(e.Url.Fragment.Substring(1));
        }

        // Cancelled in every branch, including unmatched URLs, so the browser always keeps showing
        // the rendered announcement.
        e.Cancel = true;
    }

}
