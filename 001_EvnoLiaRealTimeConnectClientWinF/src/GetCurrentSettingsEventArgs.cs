using System.Collections.Generic;
using System.Linq;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// Asks the host for its current settings: all of them, or those named in Keys. The handler
    /// fills CurrentSettings.
    /// </summary>
    public class GetCurrentSettingsEventArgs
    {
        public IEnumerable<string> Keys { get; private set; }
        public bool All { get; private set; }
        public IDictionary<string, object> CurrentSettings { get; set; }

        public GetCurrentSettingsEventArgs(IEnumerable<string> keys)
        {
            Keys = keys.ToList();
            CurrentSettings = new Dictionary<string, object>();
        }

        public GetCurrentSettingsEventArgs(bool all)
        {
            Keys = new List<string>();
            All = all;
            CurrentSettings = new Dictionary<string, object>();
        }
    }
}
