/*
 * Checks run in a fixed order. Optional fields and an empty fax pass at once, then a blank value
 * fails for every other kind, and only then does the kind's own TextValidator format test run.
 * Required has no format test, so any non-blank value passes.
 */
using WelroNo.Data.Enum;
using WelroNo.Data.Form;

namespace WelroNo.Constraints
{
    /// <summary>
    /// Input rules of the form fields. Each check returns the error message, or null when the value passes.
    /// </summary>
    public static class InputRule
    {
        public static string Check(InputKind kind, string value)
        {
            // null is treated as an empty string, so a null required value gets the blank message.
            value = value ?? string.Empty;
            if (kind == InputKind.Optional || (kind == InputKind.Fax && value == string.Empty))
            {
                return null;
            }
            if (value.Trim() == string.Empty)
            {
                return "入力してください。";
            }
            switch (kind)
            {
                case InputKind.Name:
                    return TextValidator.ExistsHalfKatakana(value) || TextValidator.IsAbbreviationMachineDependentCharacters(value)
                        ? "半角カナや機種依存文字（㈱など）は使用できません。" : null;
                case InputKind.Kana:
                    return TextValidator.IsFullKatakana(value.Replace("ー", "").Replace("　", "")) ? null : "全角カタカナで入力してください。";
                case InputKind.Telephone:
                case InputKind.Fax:
                    return TextValidator.IsTelephoneNumber(value) ? null : "半角数字をハイフンで区切って入力してください（例：03-1234-5678）。";
                case InputKind.ZipCode:
                    return TextValidator.IsZipCode(value) ? null : "半角数字をハイフンで区切って入力してください（例：123-4567）。";
                case InputKind.OfficeNumber:
                    // The length must also be exactly 10, so "12345" fails even though it is all
                    // digits.
                    return TextValidator.IsHalfNumber(value) && value.Length == 10 ? null : "事業所番号は半角数字10桁で入力してください。";
                case InputKind.KokuhorenUserId:
                    return TextValidator.IsKokuhorenUserId(value) ? null : "KJで始まる半角英数字で入力してください。";
            }
            return null;
        }

        /// <summary>
        /// Index 0 of every selection list is the "選択してください" prompt.
        /// </summary>
        public static string CheckSelected(int index)
        {
            // -1, the index for no selection, fails as well.
            return index > 0 ? null : "選択してください。";
        }
    }
}
