namespace EvnoLia.Results
{
    /// <summary>
    /// In-process outcome of an operation: success, or an error with its message.
    /// </summary>
    public class Result
    {
        public bool IsSuccessful { get; }
        public string Message { get; }
        public string Source { get; }

        internal Result(bool isSuccessful, string message, string source)
        {
            IsSuccessful = isSuccessful;
            Message = message;
            Source = source;
        }
    }

    /// <summary>
    /// A <see cref="Result"/> that carries data on success.
    /// </summary>
    public class Result<T> : Result
    {
        public T Data { get; }

        internal Result(bool isSuccessful, T data, string message, string source) : base(isSuccessful, message, source)
        {
            Data = data;
        }
    }

    /// <summary>
    /// A <see cref="Result"/> that carries a value type on success.
    /// </summary>
    public class ValueResult<T> : Result where T : struct
    {
        public T Data { get; }

        internal ValueResult(bool isSuccessful, T data, string message, string source) : base(isSuccessful, message, source)
        {
            Data = data;
        }
    }

    public static class ResultFactory
    {
        public static Result Success() => new Result(true, string.Empty, null);

        public static Result Error(string message) => new Result(false, message, null);
    }
}
