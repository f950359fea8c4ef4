/*
 * Event data that carries three account strings: a corp ID, a login ID and a password value.
 */
using System;

namespace SeltaLor
{
    /// <summary>
    /// アカウントに関するイベント引数。
    /// </summary>
    public class AccountEventArgs : EventArgs
    {
        public string CorpId { get; set; }

        public string LoginId { get; set; }

        public string EncryptedPassword { get; set; }
    }
}
