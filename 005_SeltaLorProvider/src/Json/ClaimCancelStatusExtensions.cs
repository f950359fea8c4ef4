/*
 * Reads the caption for a ClaimCancelStatus value from the CaptionAttribute placed on its enum
 * member, using reflection. The nullable overload returns null for a null input and otherwise
 * hands the unwrapped value to the non-nullable overload, which does the lookup.
 */
using System.Linq;
using System.Reflection;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// OCRエラーCSV取消事由コードの拡張クラス
    /// </summary>
    public static class ClaimCancelStatusExtensions
    {
        /// <summary>
        /// このNull許容型OCRエラーCSV取消事由コードの名前付き定数を、対応するキャプション文字列に変換します。
        /// </summary>
        /// <param name="cancelStatus">このNull許容型OCRエラーCSV取消事由コード</param>
        /// <returns>キャプション文字列</returns>
        public static string GetCaption(this ClaimCancelStatus? cancelStatus)
        {
            // The cast is needed so that the call binds to the non-nullable overload; passing the
            // nullable value as it is would pick this same method again and recurse without end.
            return cancelStatus == null ? null : GetCaption((ClaimCancelStatus)cancelStatus);
        }

        /// <summary>
        /// このOCRエラーCSV取消事由コードの名前付き定数を、対応するキャプション文字列に変換します。
        /// </summary>
        /// <remarks>このOCRエラーCSV取消事由コードに対応するキャプションを取得できない場合は、nullを返します。</remarks>
        /// <param name="cancelStatus">OCRエラーCSV取消事由コード</param>
        /// <returns>キャプション文字列。取得できない場合はnullを返します。</returns>
        public static string GetCaption(this ClaimCancelStatus cancelStatus)
        {
            // The member is found by its ToString name. A value with no named member, such as a
            // cast number, finds no member, and the ?. operator then yields null. A member without
            // a CaptionAttribute also yields null.
            return typeof(ClaimCancelStatus).GetMember(cancelStatus.ToString()).FirstOrDefault()?
                .GetCustomAttributes<CaptionAttribute>().Select(a => a.Caption).FirstOrDefault();
        }

    }
}
