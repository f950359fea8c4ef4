/*
 * Stores the usage part of one prescription as a single row per note ID and RP number, replacing
 * any earlier row.
 */
using FcDalriroMedicineNoteProvider.Entity;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// 処方箋情報（お薬手帳ID, RP番号）
	/// </summary>
	class PrescriptionDataAccess : BaseDataAccess {
		const string Table = "T_EPARKお薬手帳連携_処方箋情報";

		static readonly Dictionary<string, string> Columns = new Dictionary<string, string> {
			{ "用法名称", "usage_name" }, { "調剤数量", "usage_number" }, { "調剤単位", "usage_unit" }, { "用法補足", "usage_supplements" }, { "処方服用注意", "prescription_attentions" },
		};

		public bool SetPrescriptionData(Prescription prescription, int? medicineReportId, int rpNo) {
			var keys = new Dictionary<string, object> { { "お薬手帳ID", medicineReportId }, { "RP番号", rpNo } };
			return TryStore(() => {
				Delete(Table, keys);
				// Only the five usage columns are written. FormulaRecords and Medicines are bound
				// to typed properties, so they never appear in prescription.Values.
				Insert(Table, keys, prescription.Values, Columns);
			});
		}
	}
}
