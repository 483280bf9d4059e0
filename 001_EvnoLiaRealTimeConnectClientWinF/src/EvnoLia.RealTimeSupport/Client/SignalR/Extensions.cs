using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Threading.Tasks;
using Microsoft.AspNetCore.SignalR.Client;
using EvnoLia.RealTimeSupport.Rest.ResultModels;

namespace EvnoLia.RealTimeSupport.Client.SignalR.Extensions
{
    public static class RetryPolicyExtensions
    {
        /// <summary>
        /// Runs action until it succeeds. After each failure onError gets the exception and the
        /// policy's next delay; a null delay means the policy gives up, and this returns without
        /// throwing.
        /// </summary>
        public static async Task UsePolicy(this IRetryPolicy policy, Func<Task> action, Func<Exception, TimeSpan?, Task> onError)
        {
            var elapsed = Stopwatch.StartNew();
            long previousRetryCount = 0;
            while (true)
            {
                try
                {
                    await action().ConfigureAwait(false);
                    return;
                }
                catch (Exception exc)
                {
                    var delay = policy.NextRetryDelay(new RetryContext
                    {
                        PreviousRetryCount = previousRetryCount++,
                        ElapsedTime = elapsed.Elapsed,
                        RetryReason = exc
                    });
                    await onError(exc, delay).ConfigureAwait(false);
                    if (delay == null)
                        return;
                    await Task.Delay(delay.Value).ConfigureAwait(false);
                }
            }
        }
    }

    public static class ExceptionExtensions
    {
        /// <summary>
        /// The messages of the exception and all its inner exceptions, each once, in order.
        /// </summary>
        public static string GetAllMessages(this Exception exception)
            => string.Join(" ", Flatten(exception).Select(e => e.Message).Distinct());

        static IEnumerable<Exception> Flatten(Exception? exception)
        {
            if (exception == null)
                yield break;
            yield return exception;
            IEnumerable<Exception> inner = exception is AggregateException aggregate ? aggregate.InnerExceptions : new[] { exception.InnerException };
            foreach (var e in inner.SelectMany(Flatten))
                yield return e;
        }
    }

    public static class RestResultExtensions
    {
        public static void ThrowIfUnsuccessful(this RestResult result)
        {
            if (!result.IsSuccessful)
                throw new InvalidOperationException(result.Message);
        }
    }
}
