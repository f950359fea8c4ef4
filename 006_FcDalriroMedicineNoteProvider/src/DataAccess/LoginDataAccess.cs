/*
 * Reads and writes the single active login row (email, password, facility code). Rows whose
 * deletion column is set are ignored.
 */
using FcDalriroMedicineNoteProvider.Model;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// ログイン情報（1行）
	/// </summary>
	class LoginDataAccess : BaseDataAccess {
		const string Table = "M_EPARKお薬手帳連携_ログイン情報";

		public LoginData GetLoginData() {
			var table = Query("SELECT TOP 1 [メールアドレス], [パスワード], [施設コード] FROM [" + Table + "] WHERE [レコード削除情報] IS NULL");
			// With no active row, an empty LoginData with null fields is returned instead of an
			// exception.
			if(table.Rows.Count == 0) return new LoginData();
			var row = table.Rows[0];
			return new LoginData { Email = row[0] as string, Password = row[1] as string, ClientCode = row[2] as string };
		}

		public void UpdateLoginData(string email, string password, string clientCode) {
			// Updates every active row. When none exists the update affects zero rows, and a new
			// row is inserted with fresh stamps instead.
			if(Execute("UPDATE [" + Table + "] SET [メールアドレス] = @p0, [パスワード] = @p1, [施設コード] = @p2, [レコード更新情報] = @p3 WHERE [レコード削除情報] IS NULL", email, password, clientCode, Stamp) == 0) {
				Insert(Table, new Dictionary<string, object> { { "メールアドレス", email }, { "パスワード", password }, { "施設コード", clientCode } });
			}
		}
	}
}
