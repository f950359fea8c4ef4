using System.Text.RegularExpressions;

namespace WelroNo.Data.Form
{
	/// <summary>
	/// テキストバリデータクラス
	/// </summary>
	/// <remarks>
	/// 各種文字の存在チェック、型チェックを行います
	/// </remarks>
	public class TextValidator
	{
		/// <summary>
		/// ひらがな、カタカナ、漢字等含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsKanji(string value)
		{
			// Null and empty input is never reported as containing any character kind.
			if (string.IsNullOrEmpty(value)) return false;
			//日本語に含まれる可能性のある文字
			if (Regex.IsMatch(value, @"[\p{IsCJKUnifiedIdeographs}\p{IsCJKRadicalsSupplement}\p{IsKangxiRadicals}\p{IsCJKUnifiedIdeographsExtensionA}]|\u3005|\u3007|[\u3021-\u3029]|[\u3038-\u303B]|[\uD840-\uD869][\uDC00-\uDFFF]|\uD869[\uDC00-\uDEDF][\uD840-\uD869][\uDC00-\uDFFF]|\uD869[\uDC00-\uDEDF]\uD869[\uDF00-\uDFFF]|[\uD86A-\uD86C][\uDC00-\uDFFF]|\uD86D[\uDC00-\uDF34]\uD86D[\uDF40-\uDFFF]|\uD86E[\uDC00-\uDC1D]\uD87E[\uDC00-\uDE1D]"))
			{
				// The pattern also matches surrogate pairs, so some CJK extension characters
				// outside the BMP count as kanji.
				return true;
			}

			return false;
		}
		/// <summary>
		/// ひらがな、含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsHiragana(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			//日本語に含まれる可能性のある文字
			if (Regex.IsMatch(value, "[ぁ-ん]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 全角カタカナ、含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsFullKatakana(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			//日本語に含まれる可能性のある文字
			if (Regex.IsMatch(value, @"[ァ-ヶ]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 半角カタカナ、含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsHalfKatakana(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			//日本語に含まれる可能性のある文字
			if (Regex.IsMatch(value, @"[ｦ-ﾟｰ]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 数字含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsNumber(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			if (ExistsHalfNumber(value))
			{
				return true;
			}
			if (ExistsFullNumber(value))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 半角数字含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsHalfNumber(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// In .NET [0-9] is literal ASCII, unlike \d, which also matches other Unicode digits.
			if (Regex.IsMatch(value, "[0-9]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 全角数字含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsFullNumber(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			//日本語に含まれる可能性のある文字
			if (Regex.IsMatch(value, @"[０-９]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 半角記号含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsHalfSymbol(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// ≠ is included in the half-width symbol class alongside the ASCII punctuation ranges.
			if (Regex.IsMatch(value, @"[!-/:-@≠\[-`{-~]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 英字含み文字列チェック　全角半角
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsAlphabet(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			if (ExistsHalfAlphabet(value))
			{
				return true;
			}
			if (ExistsFullAlphabet(value))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 半角英字含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsHalfAlphabet(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			if (Regex.IsMatch(value, @"[a-zA-Z]"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 全角英字含み文字列チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool ExistsFullAlphabet(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			//日本語に含まれる可能性のある文字
			if (Regex.IsMatch(value, @"[ａ-ｚＡ-Ｚ]"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 国保連ユーザーIDの文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsKokuhorenUserId(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 半角英数字（KJ始まり）
			if (Regex.IsMatch(value, @"^KJ[a-zA-Z0-9]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 全角ひらがなかチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsFullHiragana(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 全角ひらがな
			if (Regex.IsMatch(value, @"^[ぁ-ん]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 全角カタカナかチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsFullKatakana(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 全角カタカナ
			if (Regex.IsMatch(value, @"^[ァ-ヶー]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 全角記号かチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsFullSymbol(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 全角記号（◯～、）
			if (Regex.IsMatch(value, "^[◯-、]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 許可全角文字かチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsFullChar(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// ｢全角ひらがな｣｢全角カタカナ｣｢漢字｣「繰り返し記号（々）」の４種がすべて該当
			if (Regex.IsMatch(value, "^[ぁ-んァ-ヶ一-\u9FFF々]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 半角数字かチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsHalfNumber(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 半角数字　０～９に該当
			if (Regex.IsMatch(value, "^[0-9]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 半角英数かチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsHalfNumberAndAlphabet(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 半角英数字に該当
			if (Regex.IsMatch(value, "^[0-9a-zA-Z]+$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 半角数字とハイフンかチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsHalfNumberAndHyphen(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 半角数字　０～９とハイフンに該当
			if (Regex.IsMatch(value, "^[-0-9]+$"))
			{
				// Hyphen-only input such as "---" also passes.
				return true;
			}
			return false;
		}
		/// <summary>
		/// 電話番号のチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsTelephoneNumber(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 電話番号は、２～５桁のハイフンで区切った　半角数字かチェック
			if (Regex.IsMatch(value, "^[0-9]{2,5}-[0-9]{1,4}-[0-9]{3,4}$"))
			{
				return true;
			}

			return false;
		}
		/// <summary>
		/// 郵便番号のチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsZipCode(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// Here \d also accepts other Unicode decimal digits, such as full-width ０-９.
			if (Regex.IsMatch(value, @"^\d{3}-\d{4}$"))
			{
				return true;
			}

			return false;
		}

		/// <summary>
		/// 全角文字か全角記号かチェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsFullCharAndFullSymbol(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// ｢全角ひらがな｣｢全角カタカナ｣｢漢字｣「繰り返し記号」「括弧」「半角英数字」「許可記号」のいずれかに該当
			if (Regex.IsMatch(value, @"^[\(\)<>\[\]\{\}a-zA-Z0-9ぁ-んァ-ヶ々〇〻一-\u9FFFー－―‐ー‐-―‘-‟、。，．・：；？！゛゜´｀¨＾￣＿ヽヾゝゞ〃仝〆／＼～∥｜…‥°′″]+$"))
			{
				return true;
			}
			return false;
		}

		/// <summary>
		/// 略語の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviationCharacter(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 株,有,名,資,同,医,財,社,学,福,独,行,税,大
			if (Regex.IsMatch(value, @"[\(（][株有名資同医財社学福独行税大][\)）]"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 前略語の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviationCharacterFrontBrackets(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 株,有,名,資,同,医,財,社,学,福,独,行,税,大
			if (Regex.IsMatch(value, @"[\(（][株有名資同医財社学福独行税大]$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 後略語の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviationCharacterRearBrackets(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 株,有,名,資,同,医,財,社,学,福,独,行,税,大
			if (Regex.IsMatch(value, @"^[株有名資同医財社学福独行税大][\)）]"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// ２文字略語の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviation2Characters(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 一財,公財,一社,特非,地独,協組,生協,農協連,社協,特養
			if (Regex.IsMatch(value, @"[\(（](一財|公財|一社|特非|地独|協組|生協|農協連|社協|特養)[\)）]"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// ２文字前略語の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviation2CharactersFrontBrackets(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 一財,公財,一社,特非,地独,協組,生協,農協連,社協,特養
			if (Regex.IsMatch(value, @"[\(（](一財|公財|一社|特非|地独|協組|生協|農協連|社協|特養)$"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// ２文字後略語の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviation2CharactersRearBrackets(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// 一財,公財,一社,特非,地独,協組,生協,農協連,社協,特養
			if (Regex.IsMatch(value, @"^(一財|公財|一社|特非|地独|協組|生協|農協連|社協|特養)[\)）]"))
			{
				return true;
			}
			return false;
		}
		/// <summary>
		/// 略語に含まれる機種依存文字の文字チェック
		/// </summary>
		/// <param name="value">調査する文字列</param>
		/// <returns></returns>
		public static bool IsAbbreviationMachineDependentCharacters(string value)
		{
			if (string.IsNullOrEmpty(value)) return false;
			// ㈱,㈲
			if (Regex.IsMatch(value, @"[㈱㈲]"))
			{
				return true;
			}
			return false;
		}
	}
}
