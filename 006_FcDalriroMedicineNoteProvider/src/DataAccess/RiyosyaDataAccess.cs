/*
 * Loads a user's name, kana, gender and birth date from M_利用者_個人 by primary key.
 */
using FcDalriroMedicineNoteProvider.Model;
using System;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// 利用者の個人情報（M_利用者_個人）
	/// </summary>
	class RiyosyaDataAccess : BaseDataAccess {
		public RiyosyaData GetRiyosyaData(string riyosyaKey) {
			// If no row matches, Rows[0] throws IndexOutOfRangeException.
			var row = Query("SELECT [姓], [名], [姓_ﾌﾘｶﾞﾅ], [名_ﾌﾘｶﾞﾅ], [性別], [生年月日] FROM [M_利用者_個人] WHERE [PK_利用者] = @p0", riyosyaKey).Rows[0];
			// Gender is kept as text, and a NULL gender gives "". A NULL birth date becomes
			// DateTime.MinValue.
			return new RiyosyaData {
				PkRiyosya = riyosyaKey, LastName = row[0] as string, FirstName = row[1] as string, LastNameKana = row[2] as string, FirstNameKana = row[3] as string,
				Gender = row[4].ToString(), Birthday = row[5] is DBNull ? DateTime.MinValue : Convert.ToDateTime(row[5])
			};
		}
	}
}
