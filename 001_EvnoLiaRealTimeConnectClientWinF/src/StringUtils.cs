/*
 * Formats text for the client: a requester's user name with a fallback, and a settings list built
 * line by line.
 */
using System.Collections.Generic;
using System.Text;
using EvnoLia.RealTimeSupport.Rest.Projections;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    internal static class StringUtils
    {
        const string _TEXT_UNKNOWN_USER = "Unknown user";

        /// <summary>
        /// A null user, or a name that is missing or only whitespace, gives "Unknown user".
        /// </summary>
        public static string GetUserText(ExternalUser? requestedBy)
            => string.IsNullOrWhiteSpace(requestedBy?.UserName) ? _TEXT_UNKNOWN_USER : requestedBy!.UserName!;

        /// <summary>
        /// The header, one "  Name = Value" line a setting, then the footer unless it is empty.
        /// </summary>
        public static string GetSettingsListText(IDictionary<string, string> settings, string header, string footer)
        {
            var text = new StringBuilder(header);
            // Each line break goes before its line, so the text has no trailing newline; with no
            // settings only the header and footer remain.
            foreach (var setting in settings)
                text.AppendLine().Append("  ").Append(setting.Key).Append(" = ").Append(setting.Value);
            if (!string.IsNullOrEmpty(footer))
                text.AppendLine().Append(footer);
            return text.ToString();
        }
    }
}
