/*
 * Tests settings diffing, the conversion of setting values to text, and the file-backed settings
 * store. The store tests point the config home at a fresh temp folder before each test, then
 * restore the previous XDG_CONFIG_HOME value and delete the folder afterwards. Each stored value
 * is checked by reading it back through a new instance.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.Json;
using EvnoLia.RealTimeConnect.Client.WinForms;
using Xunit;

namespace RealTimeConnect.Tests
{
    public class SettingsDiffTests
    {
        [Fact]
        public void Diff_OneRowPerNewSetting_ChangedOnesSelected()
        {
            // The diff has a row for each key of the second dictionary, in order, and none for
            // keys that are only in the first ("Old"). A row is selected when its key is new or
            // its value differs, so A is not selected, B ("2" to "3") is, and C is selected with a
            // null old value.
            var diff = SettingsUtils.GetSettingsDiff(
                new Dictionary<string, string> { ["A"] = "1", ["B"] = "2", ["Old"] = "x" },
                new Dictionary<string, string> { ["A"] = "1", ["B"] = "3", ["C"] = "new" }).ToList();

            Assert.Equal(new[] { "A", "B", "C" }, diff.Select(d => d.SettingName));
            Assert.False(diff[0].Selected);
            Assert.True(diff[1].Selected);
            Assert.Equal("2", diff[1].OldValue);
            Assert.Null(diff[2].OldValue);
            Assert.True(diff[2].Selected);
        }

        [Fact]
        public void ToStrings_PushedJsonValuesAndHostValuesCompareAsText()
        {
            // Deserializing into object gives JsonElement values, so this checks that JSON text
            // and plain CLR values become the same strings, for example 2.5 becomes "2.5" and null
            // stays null.
            var pushed = JsonSerializer.Deserialize<Dictionary<string, object>>("{\"S\":\"text\",\"N\":2.5,\"Z\":null}");
            var fromJson = SettingsUtils.ToStringSettingsDictionary(pushed);
            var fromHost = SettingsUtils.ToStringSettingsDictionary(new Dictionary<string, object> { ["S"] = "text", ["N"] = 2.5, ["Z"] = null });

            Assert.Equal(new Dictionary<string, string> { ["S"] = "text", ["N"] = "2.5", ["Z"] = null }, fromJson);
            Assert.Equal(fromJson, fromHost);
            Assert.Empty(SettingsUtils.ToStringSettingsDictionary(null));
        }
    }

    public sealed class SettingsStoreTests : IDisposable
    {
        /// <summary>
        /// Kept so that Dispose can put the environment back for later tests.
        /// </summary>
        readonly string _oldConfigHome = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME");
        /// <summary>
        /// A GUID suffix gives every test instance its own empty config folder.
        /// </summary>
        readonly string _configHome = Path.Combine(Path.GetTempPath(), "rtc-store-" + Guid.NewGuid().ToString("N"));

        public SettingsStoreTests()
        {
            ReceiveBridgeHost.SetConfigHome(_configHome);
        }

        public void Dispose()
        {
            ReceiveBridgeHost.SetConfigHome(_oldConfigHome);
            Directory.Delete(_configHome, true);
        }

        [Fact]
        public void ValuesSurviveANewInstance()
        {
            // The marker id must stay the same when a new provider reads it back.
            var markerId = new LocalUserMarkerIdProvider("Product").GetOrSetMarkerId();
            var settings = new RTCSettings("Product");
            settings.SetInt(Setting.AnnouncementListWidth, 400);
            settings.SetCollection(Setting.AnnouncementsReadIDs, new[] { "a", "b" });

            var again = new RTCSettings("Product");
            Assert.Equal(400, again.GetInt(Setting.AnnouncementListWidth));
            Assert.Equal(new[] { "a", "b" }, again.GetCollection<string>(Setting.AnnouncementsReadIDs));
            Assert.Equal(markerId, new LocalUserMarkerIdProvider("Product").GetOrSetMarkerId());
        }

        [Fact]
        public void UnknownOrBrokenValuesFallBackToDefaults()
        {
            var folder = Path.Combine(_configHome, "Product");
            Directory.CreateDirectory(folder);
            // The file has an unknown element, a collection that can't be parsed, and a width that
            // isn't a number.
            File.WriteAllText(Path.Combine(folder, "RTSSettings.xml"),
                "<RTSSettings><Unknown>1</Unknown><AnnouncementsReadIDs>[broken</AnnouncementsReadIDs><AnnouncementDialogWidth>wide</AnnouncementDialogWidth></RTSSettings>");
            var settings = new RTCSettings("Product");

            Assert.Equal(new[] { "x" }, settings.GetCollection(Setting.AnnouncementsReadIDs, new[] { "x" }));
            Assert.Equal(660, settings.GetInt(Setting.AnnouncementDialogWidth, 660));
            // A write saves the file again, and the saved file no longer contains the unknown
            // element.
            settings.SetInt(Setting.AnnouncementDialogLeft, 10);
            Assert.DoesNotContain("Unknown", File.ReadAllText(Path.Combine(folder, "RTSSettings.xml")));
        }
    }
}
