/*
 * Declares an empty cancellation exception and a settable cancel flag that starts false.
 */
using System;

namespace VelraLio
{
    // キャンセルクラス
    public class CancelException:System.ApplicationException
    {
    }
    public class IsCancel
    {
        private bool _isCancel = false;

        public bool isCancel { get => _isCancel; set => _isCancel = value; }
    }
}
