/*
 * Defines the JSON shapes of received medicine-note data for Newtonsoft.Json. Named properties
 * bind to fixed fields. EmnEntity's extension-data dictionary collects all other items, so the
 * data-access classes can copy them into table columns by item name.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.Entity {
	/// <summary>
	/// 受信データ（型で受けない項目はそのまま Values に残り、項目名→列名で表へ格納する）
	/// </summary>
	public class EmnEntity {
		/// <summary>
		/// Newtonsoft puts here every JSON property not matched by a [JsonProperty] member of the
		/// actual type. Insert also accepts this dictionary being null.
		/// </summary>
		[JsonExtensionData] public IDictionary<string, JToken> Values { get; set; }
	}

	/// <summary>
	/// お薬手帳一覧の1件
	/// </summary>
	public class MedicineReport {
		/// <summary>
		/// Nullable, so a missing or null ID deserializes as null instead of failing.
		/// </summary>
		[JsonProperty("medicine_report_id")] public int? MedicineReportId { get; set; }
		[JsonProperty("user_id")] public int UserId { get; set; }
		/// <summary>
		/// 出処（1: ファミリー会員の手帳）
		/// </summary>
		[JsonProperty("origin")] public int? Origin { get; set; }
	}

	/// <summary>
	/// 処方（お薬手帳詳細の1件）
	/// </summary>
	public class Prescription : EmnEntity {
		/// <summary>
		/// Both lists are bound here and so stay out of Values. Either is null when its item is
		/// absent.
		/// </summary>
		[JsonProperty("formula_records")] public List<FormulaRecord> FormulaRecords { get; set; }
		[JsonProperty("medicines")] public List<Medicine> Medicines { get; set; }
	}

	/// <summary>
	/// 処方医師
	/// </summary>
	public class FormulaRecord : EmnEntity {
	}

	/// <summary>
	/// 薬剤
	/// </summary>
	public class Medicine : EmnEntity {
		/// <summary>
		/// These three are bound, so they are not in Values.
		/// </summary>
		[JsonProperty("rp_no")] public int RpNo { get; set; }
		[JsonProperty("medicine_type")] public int MedicineType { get; set; }
		[JsonProperty("medicine_code")] public string MedicineCode { get; set; }
	}

	/// <summary>
	/// かかりつけ薬局と利用申請の状態
	/// </summary>
	public class MedicineReportStatus {
		[JsonProperty("shop_id")] public string ShopId { get; set; }
		[JsonProperty("shop_name")] public string ShopName { get; set; }
		[JsonProperty("patient_number")] public string PatientNumber { get; set; }
		[JsonProperty("application_id")] public string ApplicationId { get; set; }
		[JsonProperty("status")] public string Status { get; set; }
	}
}
