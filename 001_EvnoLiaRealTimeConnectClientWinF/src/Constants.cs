/*
 * Holds the hub endpoint and scheme, the retry count, retry intervals (named in seconds) and timer
 * periods used elsewhere by the client.
 */
namespace EvnoLia.RealTimeConnect.Client.WinForms;

internal class Constants
{
	public const string URL = "https://rtc.example";

	public const string ROUTE = "/hubs/sender";

	public const string SCHEME = "https";

	public const int SHORT_RETRIES = 5;

	public const int SHORT_RETRY_INTERVAL_SEC = 10;

	public const int LONG_RETRY_INTERVAL_SEC = 180;

	public const int ANNOUNCEMENT_TIMER_INTERVAL = 900000;

	public const int BLINK_INTERVAL = 250;
}
