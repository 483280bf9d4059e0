using System;
using Microsoft.AspNetCore.SignalR.Client;

namespace EvnoLia.RealTimeSupport.Client.SignalR.Policies
{
    /// <summary>
    /// Retries at the short interval for the first shortRetries attempts, then at the long
    /// interval for as long as it takes. It never gives up.
    /// </summary>
    public class ShortThenLongRetryPolicy : IRetryPolicy
    {
        private readonly TimeSpan _shortInterval;
        private readonly TimeSpan _longInterval;
        private readonly int _shortRetries;

        public ShortThenLongRetryPolicy(TimeSpan shortInterval, TimeSpan longInterval, int shortRetries)
        {
            _shortInterval = shortInterval;
            _longInterval = longInterval;
            _shortRetries = shortRetries;
        }

        public TimeSpan? NextRetryDelay(RetryContext retryContext)
            => retryContext.PreviousRetryCount < _shortRetries ? _shortInterval : _longInterval;
    }
}
