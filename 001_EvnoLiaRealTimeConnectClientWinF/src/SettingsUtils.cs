using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text.Json;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    internal static class SettingsUtils
    {
        /// <summary>
        /// Values as text. Values pushed from the hub arrive as JsonElement: a JSON string gives
        /// its text, any other JSON its raw text. A null dictionary gives an empty one.
        /// </summary>
        public static IDictionary<string, string> ToStringSettingsDictionary(IDictionary<string, object>? settings)
        {
            if (settings == null)
                return new Dictionary<string, string>();
            return settings.ToDictionary(kvp => kvp.Key, kvp => ToSettingString(kvp.Value));
        }

        static string? ToSettingString(object? value) => value switch
        {
            null => null,
            JsonElement { ValueKind: JsonValueKind.String } element => element.GetString(),
            JsonElement { ValueKind: JsonValueKind.Null } => null,
            JsonElement element => element.GetRawText(),
            _ => Convert.ToString(value, CultureInfo.InvariantCulture),
        };

        /// <summary>
        /// One row for each new setting with its current value, if any. Rows whose value changes
        /// come selected.
        /// </summary>
        public static IEnumerable<SettingDiff> GetSettingsDiff(IDictionary<string, string> oldSettings, IDictionary<string, string> newSettings)
        {
            return newSettings.Select(kvp =>
            {
                oldSettings.TryGetValue(kvp.Key, out var oldValue);
                return new SettingDiff
                {
                    SettingName = kvp.Key,
                    OldValue = oldValue,
                    NewValue = kvp.Value,
                    Selected = oldValue != kvp.Value
                };
            }).ToList();
        }
    }
}
