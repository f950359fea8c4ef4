/*
 * Keeps one detail row per medicine note and answers per-user queries over those rows.
 * SetMedicineNoteDetailData replaces the row for a note ID. GetLatestDate and GetMedicineNoteList
 * join to the user link table through FK_利用者 and skip detail rows marked deleted.
 */
using FcDalriroMedicineNoteProvider.Response;
using System;
using System.Collections.Generic;
using System.Data;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// お薬手帳詳細情報（1冊 = お薬手帳ID 1行）
	/// </summary>
	class MedicineNoteDetailDataAccess : BaseDataAccess {
		const string Table = "T_EPARKお薬手帳連携_お薬手帳詳細情報";

		// 利用者の手帳（連携解除後の手帳も含む）
		const string FromRiyosya = " FROM [" + Table + "] d INNER JOIN [" + UserTable + "] u ON u.[ユーザーID] = d.[ユーザーID] WHERE u.[FK_利用者] = @p0 AND d.[レコード削除情報] IS NULL";

		static readonly Dictionary<string, string> Columns = new Dictionary<string, string> {
			{ "調剤薬局名称", "pharmacy_name" }, { "調剤薬局電話番号", "pharmacy_tel" }, { "調剤薬局住所", "pharmacy_address" }, { "薬剤師氏名", "pharmacist_name" },
			{ "医療機関等名称", "medical_institution_name" }, { "お薬手帳メモ", "memo" }, { "服用注意", "attentions" }, { "調剤負担金", "burden" },
			{ "調剤負担金出処", "burden_origin" }, { "服用注意コメント", "attention_comment" }, { "備考コメント", "remarks_comment" }, { "体重", "weight" },
		};

		public bool SetMedicineNoteDetailData(MedicineReportDetailResponse detail) {
			var keys = new Dictionary<string, object> { { "お薬手帳ID", detail.MedicineReportId } };
			return TryStore(() => {
				Delete(Table, keys);
				// User ID and dispensing date are typed properties and so are absent from Values;
				// they are added to the row here next to the key. A null date is stored as NULL.
				Insert(Table, new Dictionary<string, object>(keys) { { "ユーザーID", detail.UserId }, { "調剤年月日", detail.DispensingDate } }, detail.Values, Columns);
			});
		}

		/// <summary>
		/// 最新の調剤年月日（無ければ空文字）
		/// </summary>
		public string GetLatestDate(string riyosyaKey) {
			// MAX over no rows still returns one row holding NULL, so Rows[0] exists and the
			// DBNull check gives "".
			var latest = Query("SELECT MAX(d.[調剤年月日])" + FromRiyosya, riyosyaKey).Rows[0][0];
			return latest is DBNull ? "" : Convert.ToDateTime(latest).ToString(EmnConst.DateFormat);
		}

		/// <summary>
		/// 利用者の手帳一覧（新しい順）
		/// </summary>
		public DataTable GetMedicineNoteList(string riyosyaKey) {
			// In SQL Server, NULL dates sort last under DESC.
			return Query("SELECT d.[調剤年月日], d.[調剤薬局名称], d.[医療機関等名称], d.[薬剤師氏名]" + FromRiyosya + " ORDER BY d.[調剤年月日] DESC", riyosyaKey);
		}
	}
}
