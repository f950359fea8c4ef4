using System;

namespace FcDalriroMedicineNoteProvider.Model {
	/// <summary>
	/// 利用者情報
	/// </summary>
	public class RiyosyaData {
		/// <summary>
		/// プライマリーキー
		/// </summary>
		public string PrimaryKey { get; set; }

		/// <summary>
		/// 利用者ID
		/// </summary>
		public string PkRiyosya { get; set; }

		/// <summary>
		/// 名
		/// </summary>
		public string FirstName { get; set; }

		/// <summary>
		/// 名16進数
		/// </summary>
		public string FirstNameHexadecimal { get; set; }

		/// <summary>
		/// 姓
		/// </summary>
		public string LastName { get; set; }

		/// <summary>
		/// 姓16進数
		/// </summary>
		public string LastNameHexadecimal { get; set; }

		/// <summary>
		/// 名カナ
		/// </summary>
		public string FirstNameKana { get; set; }

		/// <summary>
		/// 姓カナ
		/// </summary>
		public string LastNameKana { get; set; }

		/// <summary>
		/// 性別
		/// </summary>
		public string Gender { get; set; }

		/// <summary>
		/// 生年月日
		/// </summary>
		public DateTime Birthday { get; set; }

		/// <summary>
		/// アレルギー
		/// </summary>
		public string Allergy { get; set; }

		/// <summary>
		/// お薬による副作用歴
		/// </summary>
		public string SideEff { get; set; }

		/// <summary>
		/// 過去の病歴
		/// </summary>
		public string PastDis { get; set; }

		/// <summary>
		/// 妊娠の有無
		/// </summary>
		public string Pregnancy { get; set; }

		/// <summary>
		/// 迎合服用
		/// </summary>
		public string LimitingIgnored { get; set; }

		/// <summary>
		/// 外部連携フラグ
		/// </summary>
		public string ExternalIgnoreFlg { get; set; }
		
		/// <summary>
		/// テスト患者フラグ
		/// </summary>
		public string TestFlg { get; set; }

		/// <summary>
		/// 使用者のフルネームを返却する
		/// </summary>
		/// <returns>フルネーム</returns>
		public string GetFullName() {
			return string.Format("{0} {1}", this.GetLastName(), this.GetFirstName());
		}

		/// <summary>
		/// 使用者の姓を返却する
		/// </summary>
		/// <returns>利用者姓</returns>
		public string GetLastName() {
			string result = "";

			// Family name first with one space between; string.Format renders a null part as
			// empty, so last name "A" with a null first name gives "A ".
			if(string.IsNullOrEmpty(this.LastNameHexadecimal) || this.LastNameHexadecimal.Equals("\0")) {
				result = this.LastName;
			} else {
				result = this.LastNameHexadecimal;
			}

			return result;
		}

		/// <summary>
		/// 使用者の名を返却する
		/// </summary>
		/// <returns>利用者名</returns>
		public string GetFirstName() {
			string result = "";

			// Same precedence as GetLastName: FirstNameHexadecimal wins unless it is null, empty
			// or a single NUL character.
			if(string.IsNullOrEmpty(this.FirstNameHexadecimal) || this.FirstNameHexadecimal.Equals("\0")) {
				result = this.FirstName;
			} else {
				result = this.FirstNameHexadecimal;
			}

			return result;
		}
	}
}
