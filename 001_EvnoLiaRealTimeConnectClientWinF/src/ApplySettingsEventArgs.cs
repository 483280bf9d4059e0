/*
 * Carries the settings to apply, fixed at construction, and lets a handler report back which of
 * them it applied.
 */
using System.Collections.Generic;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    public class ApplySettingsEventArgs
    {
        public IDictionary<string, string> Settings { get; private set; }
        public IDictionary<string, string> AppliedSettings { get; set; }

        public ApplySettingsEventArgs(IDictionary<string, string> settings)
        {
            Settings = settings;
        }
    }
}
