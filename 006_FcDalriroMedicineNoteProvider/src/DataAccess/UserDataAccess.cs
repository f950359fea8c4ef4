/*
 * Manages the link between a local user (FK_利用者) and a medicine-note account. A row is active
 * while its deletion column is NULL. Unlinking stamps that column instead of deleting the row.
 * Relinking clears it again, so existing rows are reused.
 */
using FcDalriroMedicineNoteProvider.Model;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// 利用者とお薬手帳ユーザーの連携（連携解除は [レコード削除情報] を埋める）
	/// </summary>
	class UserDataAccess : BaseDataAccess {
		/// <summary>
		/// 連携中の全ユーザーID
		/// </summary>
		public List<string> GetUserIdList() {
			// ToString turns a NULL ID into "".
			return Query("SELECT [ユーザーID] FROM [" + UserTable + "] WHERE [レコード削除情報] IS NULL").Rows.Cast<DataRow>().Select(r => r[0].ToString()).ToList();
		}

		/// <summary>
		/// 連携中の利用者（ユーザーID, FK_利用者）
		/// </summary>
		public DataTable GetUserList() {
			return Query("SELECT [ユーザーID], [FK_利用者] FROM [" + UserTable + "] WHERE [レコード削除情報] IS NULL");
		}

		/// <summary>
		/// 連携情報。未連携なら UserId は int.MinValue
		/// </summary>
		public UserData GetUserData(string riyosyaKey) {
			// With several active rows, only the first returned is used. MemberId stays null when
			// no active row exists.
			var table = Query("SELECT [ユーザーID], [EPARK会員ID] FROM [" + UserTable + "] WHERE [FK_利用者] = @p0 AND [レコード削除情報] IS NULL", riyosyaKey);
			var data = new UserData { FkRiyosya = riyosyaKey, UserId = int.MinValue };
			if(table.Rows.Count > 0) {
				data.UserId = Convert.ToInt32(table.Rows[0][0]);
				data.MemberId = table.Rows[0][1] as string;
			}
			return data;
		}

		/// <summary>
		/// 会員ID（includeDeleted: 連携解除済みの行も見る）。無ければ空文字
		/// </summary>
		public string GetMemberId(string riyosyaKey, bool includeDeleted) {
			// The deletion filter is appended only when includeDeleted is false. With true, a user
			// with several rows gets whichever one the query returns first.
			var table = Query("SELECT [EPARK会員ID] FROM [" + UserTable + "] WHERE [FK_利用者] = @p0" + (includeDeleted ? "" : " AND [レコード削除情報] IS NULL"), riyosyaKey);
			// A NULL member ID gives null, not "".
			return table.Rows.Count == 0 ? "" : table.Rows[0][0] as string;
		}

		public void UpdateUserData(string riyosyaKey, string userId, string memberId) {
			// The update does not filter on the deletion column, so it revives an unlinked row
			// with the new IDs. A new row is inserted only when the user has no row at all.
			if(Execute("UPDATE [" + UserTable + "] SET [ユーザーID] = @p1, [EPARK会員ID] = @p2, [レコード削除情報] = NULL, [レコード更新情報] = @p3 WHERE [FK_利用者] = @p0", riyosyaKey, userId, memberId, Stamp) == 0) {
				Insert(UserTable, new Dictionary<string, object> { { "FK_利用者", riyosyaKey }, { "ユーザーID", userId }, { "EPARK会員ID", memberId } });
			}
		}

		public void DeleteUserData(string riyosyaKey) {
			// One @p1 value fills both stamp columns. Rows already unlinked keep their original
			// deletion stamp.
			Execute("UPDATE [" + UserTable + "] SET [レコード削除情報] = @p1, [レコード更新情報] = @p1 WHERE [FK_利用者] = @p0 AND [レコード削除情報] IS NULL", riyosyaKey, Stamp);
		}
	}
}
