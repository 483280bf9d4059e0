/*
 * Models a hub reply: RestResult holds the success flag, message and source, RestResult<T> adds a
 * payload, and RestResultFactory builds both shapes.
 */
namespace EvnoLia.RealTimeSupport.Rest.ResultModels
{
    /// <summary>
    /// Success or error envelope of a hub reply.
    /// </summary>
    public class RestResult
    {
        public bool IsSuccessful { get; set; }
        public string? Message { get; set; }
        public string? Source { get; set; }
    }

    public class RestResult<T> : RestResult
    {
        /// <summary>
        /// On an error built by RestResultFactory, Data keeps the default of T, e.g. null for a
        /// reference type.
        /// </summary>
        public T Data { get; set; }
    }

    public static class RestResultFactory
    {
        public static RestResult Success() => new RestResult { IsSuccessful = true };

        /// <summary>
        /// Leaves Source null; only the generic Error sets it.
        /// </summary>
        public static RestResult Error(string message) => new RestResult { IsSuccessful = false, Message = message };

        public static RestResult<T> Success<T>(T data) => new RestResult<T> { IsSuccessful = true, Data = data };

        public static RestResult<T> Error<T>(string message, string? source) => new RestResult<T> { IsSuccessful = false, Message = message, Source = source };
    }
}
