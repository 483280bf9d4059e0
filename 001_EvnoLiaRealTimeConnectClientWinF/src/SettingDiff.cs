namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// One row of AcceptSettingsDialog: a pushed setting beside its current value.
    /// </summary>
    public class SettingDiff
    {
        public bool Selected { get; set; }
        public string SettingName { get; set; }
        public string? OldValue { get; set; }
        public string? NewValue { get; set; }
    }
}
