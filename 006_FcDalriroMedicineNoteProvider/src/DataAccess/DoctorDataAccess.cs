/*
 * Replaces the prescribing-doctor rows for one note ID and RP number. Existing rows for that key
 * are deleted first. Then one row per formula record is inserted, with doctor and department names
 * taken from the received items.
 */
using FcDalriroMedicineNoteProvider.Entity;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// 処方医師情報（お薬手帳ID, RP番号 ごとに医師の人数分）
	/// </summary>
	class DoctorDataAccess : BaseDataAccess {
		const string Table = "T_EPARKお薬手帳連携_処方医師情報";

		static readonly Dictionary<string, string> Columns = new Dictionary<string, string> { { "医師氏名", "doctor_name" }, { "診療科名", "department_name" } };

		public bool SetDoctorData(List<FormulaRecord> formulaRecords, int? medicineReportId, int rpNo) {
			var keys = new Dictionary<string, object> { { "お薬手帳ID", medicineReportId }, { "RP番号", rpNo } };
			return TryStore(() => {
				Delete(Table, keys);
				// All records share the same key values, so a key can hold several rows. An empty
				// list leaves the key with no rows.
				foreach(var record in formulaRecords) Insert(Table, keys, record.Values, Columns);
			});
		}
	}
}
