using System;
using System.Text.RegularExpressions;

namespace ShipBridge
{
    public static class SoapWebHelper
    {
        const string _SERVER_UNABLE = "Server was unable to process request.";

        /// <summary>
        /// A short message for the user from a web service error: the innermost part after the
        /// last "--->" of a SOAP fault, without the server's stack trace and the exception type
        /// name, e.g. "Order 12 not found." from
        /// "Server was unable to process request. ---> System.Exception: Order 12 not found.\n   at ...".
        /// </summary>
        public static string CleanUpSoapError(Exception ex)
        {
            if (ex == null)
                return string.Empty;
            if (ex is AggregateException aggregate && aggregate.InnerExceptions.Count == 1)
                return CleanUpSoapError(aggregate.InnerException);

            var message = ex.Message ?? string.Empty;
            var arrow = message.LastIndexOf("--->", StringComparison.Ordinal);
            if (arrow >= 0)
                message = message.Substring(arrow + 4);
            var stackTrace = message.IndexOf("\n   at ", StringComparison.Ordinal);
            if (stackTrace >= 0)
                message = message.Substring(0, stackTrace);
            message = Regex.Replace(message, @"^\s*[\w\.]+Exception:\s*", string.Empty).Trim();
            if (message.Length == 0 || message == _SERVER_UNABLE)
                return ex.Message ?? string.Empty;
            return message;
        }
    }
}

namespace ShipBridge.Extensibility
{
    // Imported by RealTimeConnectClient; none of its types is used there.
}
