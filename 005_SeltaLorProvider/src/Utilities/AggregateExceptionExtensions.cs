using System;
using System.Runtime.ExceptionServices;

namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// Rethrows the only inner exception of an AggregateException through ExceptionDispatchInfo, so
    /// callers see its real type and original stack trace.
    /// </summary>
    public static class AggregateExceptionExtensions
    {
        /// <summary>
        /// 内部例外が1つだけの場合は、そのスタックトレースを保ったまま投げます。複数の場合は何もしません。
        /// </summary>
        public static void ThrowSingleInnerException(this AggregateException aggregateException)
        {
            // With zero or several inner exceptions this returns without throwing.
            if (aggregateException.InnerExceptions.Count == 1)
                ExceptionDispatchInfo.Capture(aggregateException.InnerExceptions[0]).Throw();
        }
    }
}
