/*
 * Exception for transmission errors, built from a message alone.
 */
using System;

namespace SeltaLorProvider
{
    /// <summary>
    /// 伝送処理の例外
    /// </summary>
    public class ValderiaException : Exception
    {
        public ValderiaException(string message) : base(message)
        {
        }
    }
}
