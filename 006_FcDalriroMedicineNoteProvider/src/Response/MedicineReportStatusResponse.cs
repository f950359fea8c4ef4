/*
 * Deserializes the application-status response. A missing "applications" leaves the list null,
 * which EmnProvider reports as an error.
 */
using FcDalriroMedicineNoteProvider.Entity;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// お薬手帳利用申請ステイタス一覧のレスポンス（かかりつけ薬局ごと）
	/// </summary>
	class MedicineReportStatusResponse : ApiResponse {
		[JsonProperty("applications")]
		public List<MedicineReportStatus> Applications { get; set; }
	}
}
