// Stands in for the AsyncAwaitBestPractices package (not served here): only the SafeFireAndForget
// extension that the real-time connect client calls.
using System;
using System.Threading.Tasks;

namespace AsyncAwaitBestPractices
{
    internal static class SafeFireAndForgetExtensions
    {
        /// <summary>
        /// Runs the task without waiting for it. A fault goes to onException when one is given and
        /// is swallowed otherwise; nothing is thrown to the caller.
        /// </summary>
        public static async void SafeFireAndForget(this Task task, Action<Exception>? onException = null, bool continueOnCapturedContext = false)
        {
            try
            {
                await task.ConfigureAwait(continueOnCapturedContext);
            }
            catch (Exception exc)
            {
                onException?.Invoke(exc);
            }
        }
    }
}
