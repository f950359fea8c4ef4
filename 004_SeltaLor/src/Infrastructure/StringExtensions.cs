/*
 * Substring helpers that return null for null input and the whole string when the requested length
 * exceeds it.
 */
namespace SeltaLor.Infrastructure
{
	static class StringExtensions
	{
		/// <summary>
		/// 先頭から指定文字数を返す
		/// <para>指定された文字数が文字列長より多い場合は文字列全体を返す</para>
		/// </summary>
		public static string Left(this string s, int length)
		{
			if (s == null)
			{
				return null;
			}
			// A negative length still reaches Substring and throws ArgumentOutOfRangeException.
			return (length > s.Length) ? s : s.Substring(0, length);
		}

		/// <summary>
		/// 末尾から指定文字数を返す
		/// <para>指定された文字数が文字列長より多い場合は文字列全体を返す</para>
		/// </summary>
		public static string Right(this string s, int length)
		{
			if (s == null)
			{
				return null;
			}
			return (length > s.Length) ? s : s.Substring(s.Length - length);
		}
	}
}
