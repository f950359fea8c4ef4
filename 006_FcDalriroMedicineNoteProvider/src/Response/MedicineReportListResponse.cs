/*
 * Deserializes the note-list response; "medicine_reports" is null when the item is absent.
 */
using FcDalriroMedicineNoteProvider.Entity;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// お薬手帳一覧取得のレスポンス
	/// </summary>
	class MedicineReportListResponse : ApiResponse {
		[JsonProperty("medicine_reports")]
		public List<MedicineReport> MedicineReports { get; set; }
	}
}
