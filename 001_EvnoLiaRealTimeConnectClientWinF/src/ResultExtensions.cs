using EvnoLia.RealTimeSupport.Rest.ResultModels;
using EvnoLia.Results;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// Вспомогательные методы по трансформации <see cref="ValueResult{TData}"/>
    /// в <see cref="RestResult{TData}"/> (и/или <see cref="Result"/> в <see cref="RestResult"/>).
    /// </summary>
    public static class ResultExtensions
    {
        /// <summary>
        /// Трансформирует <see cref="Result"/> в <see cref="RestResult"/>.
        /// </summary>
        /// <param name="result">Внутренний результат.</param>
        /// <returns><see cref="RestResult"/>.</returns>
        public static RestResult ToRestResult(this Result result) =>
            result.IsSuccessful ? 
                RestResultFactory.Success() :
                RestResultFactory.Error(result.Message);
        /// <summary>
        /// Трансформирует <see cref="Result{TData}"/> в <see cref="RestResult{TData}"/>.
        /// </summary>
        /// <param name="result">Внутренний результат.</param>
        /// <typeparam name="T">Тип возвращаемого значения.</typeparam>
        /// <returns><see cref="RestResult{TData}"/>.</returns>
        public static RestResult<T> ToRestResult<T>(this Result<T> result) where T : class =>
            result.IsSuccessful ? 
                RestResultFactory.Success(result.Data) :
                RestResultFactory.Error<T>(result.Message, result.Source); 
        /// <summary>
        /// Трансформирует внутренний <see cref="ValueResult{TData}"/> в <see cref="RestResult{TData}"/>.
        /// </summary>
        /// <param name="result">Внутренний результат.</param>
        /// <typeparam name="T">Тип возвращаемого значения.</typeparam>
        /// <returns><see cref="RestResult{TData}"/>.</returns>

        public static RestResult<T> ToValueRestResult<T>(this ValueResult<T> result) where T : struct =>
            result.IsSuccessful ?
                RestResultFactory.Success(result.Data) :
                RestResultFactory.Error<T>(result.Message, result.Source);
    }
}
