/*
 * Defines a display caption attribute and the two status enums whose members carry it.
 */
using System;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 画面に表示する名称
    /// </summary>
    [AttributeUsage(AttributeTargets.All, AllowMultiple = false, Inherited = true)]
    public class CaptionAttribute : Attribute
    {
        public string Caption { get; set; }

        public CaptionAttribute(string caption)
        {
            Caption = caption;
        }
    }

    /// <summary>
    /// 請求の取消状態
    /// </summary>
    public enum ClaimCancelStatus
    {
        /// <summary>
        /// Numbering starts at 1, so the default value 0 has no member and no caption.
        /// </summary>
        [Caption("取消要求中")] Requested = 1,
        [Caption("取消済")] Canceled = 2,
        [Caption("取消不可")] Rejected = 3,
    }

    /// <summary>
    /// 過誤の対応状態
    /// </summary>
    public enum RefundStatus
    {
        /// <summary>
        /// Numbering starts at 0, so an unset value reads as Unattended.
        /// </summary>
        [Caption("未対応")] Unattended = 0,
        [Caption("対応中")] Attending = 1,
        [Caption("対応済")] Completed = 2,
    }
}
