/*
 * Exposes string.IsNullOrWhiteSpace as a plain static method. It is true for null, empty and
 * whitespace-only text.
 */
namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// コントラクトの条件式で使う補助メソッド
    /// </summary>
    public static class ContractUtility
    {
        public static bool IsNullOrWhiteSpace(string value)
        {
            return string.IsNullOrWhiteSpace(value);
        }
    }
}
