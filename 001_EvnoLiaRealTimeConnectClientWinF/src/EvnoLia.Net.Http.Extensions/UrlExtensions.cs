using System;

namespace EvnoLia.Net.Http.Extensions
{
    public static class UrlExtensions
    {
        /// <summary>
        /// Joins a base URL and a route with exactly one '/' between them.
        /// </summary>
        public static string WithRoute(this string baseUrl, string route)
            => baseUrl.TrimEnd('/') + "/" + route.TrimStart('/');

        /// <summary>
        /// The same address with another scheme. A default port goes with the old scheme.
        /// </summary>
        public static Uri WithScheme(this Uri uri, string scheme)
            => new UriBuilder(uri) { Scheme = scheme, Port = uri.IsDefaultPort ? -1 : uri.Port }.Uri;
    }
}
