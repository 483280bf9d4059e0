namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// Keys of RTCSettings; each is an element name in RTSSettings.xml.
    /// </summary>
    public enum Setting
    {
        AnnouncementsReadIDs,
        AnnouncementsDismissedIDs,
        AnnouncementDialogLeft,
        AnnouncementDialogTop,
        AnnouncementDialogWidth,
        AnnouncementDialogHeight,
        AnnouncementListWidth,
        /// <summary>
        /// Address of the RTC server, e.g. http://127.0.0.1:5000; empty means Constants.URL.
        /// </summary>
        ServerURL
    }
}
