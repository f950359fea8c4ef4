/*
 * Stores one received medicine as a single row keyed by note ID, RP number, code type and code.
 * Any earlier row with the same key is deleted first.
 */
using FcDalriroMedicineNoteProvider.Entity;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// 薬剤情報（お薬手帳ID, RP番号, 薬品コード種別, 薬品コード）
	/// </summary>
	class MedicineDataAccess : BaseDataAccess {
		const string Table = "T_EPARKお薬手帳連携_薬剤情報";

		static readonly Dictionary<string, string> Columns = new Dictionary<string, string> {
			{ "薬剤名称", "medicine_name" }, { "用量", "dose" }, { "単位名", "unit_name" }, { "薬品補足", "medicine_supplements" }, { "薬品服用注意", "medicine_attentions" }, { "薬剤情報存在有無", "has_information" },
		};

		public bool SetMedicineData(Medicine medicine, int? medicineReportId, int rpNo) {
			// The RP number comes from the caller, not from medicine.RpNo. The four key values are
			// used for the delete and are also written into the new row.
			var keys = new Dictionary<string, object> { { "お薬手帳ID", medicineReportId }, { "RP番号", rpNo }, { "薬品コード種別", medicine.MedicineType }, { "薬品コード", medicine.MedicineCode } };
			return TryStore(() => {
				Delete(Table, keys);
				Insert(Table, keys, medicine.Values, Columns);
			});
		}
	}
}
