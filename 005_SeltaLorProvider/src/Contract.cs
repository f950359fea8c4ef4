/*
 * Provides the Contract calls this assembly uses; Requires is the only one that does work at run
 * time.
 */
using System;
using System.Diagnostics;

namespace SeltaLorProvider
{
    /// <summary>
    /// System.Diagnostics.Contracts の代わり（コントラクトのリライターなしでも事前条件を実行時に検査する）。
    /// 名前空間 SeltaLorProvider の型として、using System.Diagnostics.Contracts より先に見つかります。
    /// </summary>
    internal static class Contract
    {
        public static void Requires<TException>(bool condition, string userMessage = null) where TException : Exception
        {
            // TException needs a public constructor that takes one string; otherwise
            // Activator.CreateInstance throws MissingMethodException instead.
            if (!condition)
                throw (TException)Activator.CreateInstance(typeof(TException), "Precondition failed: " + userMessage);
        }

        /// <summary>
        /// Calls are dropped unless CONTRACTS_FULL is defined, and the body is empty in any case.
        /// </summary>
        [Conditional("CONTRACTS_FULL")]
        public static void Ensures(bool condition) { }

        [Conditional("CONTRACTS_FULL")]
        public static void Assume(bool condition, string userMessage) { }

        /// <summary>
        /// Always returns default(T), so Result&lt;T&gt;() passed to Ensures checks nothing.
        /// </summary>
        public static T Result<T>() { return default(T); }
    }
}
