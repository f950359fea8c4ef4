/*
 * Maps the note-detail response. Note ID, user ID, dispensing date and prescriptions bind to typed
 * properties, and every other item falls into the inherited Values.
 */
using FcDalriroMedicineNoteProvider.Entity;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// お薬手帳詳細取得のレスポンス（薬局・医療機関などの項目は Values）
	/// </summary>
	class MedicineReportDetailResponse : ApiResponse {
		/// <summary>
		/// A null ID becomes the key for both the delete and the insert.
		/// </summary>
		[JsonProperty("medicine_report_id")]
		public int? MedicineReportId { get; set; }

		[JsonProperty("user_id")]
		public int UserId { get; set; }

		/// <summary>
		/// 調剤年月日
		/// </summary>
		[JsonProperty("dispensing_date")]
		public DateTime? DispensingDate { get; set; }

		[JsonProperty("prescriptions")]
		public List<Prescription> Prescriptions { get; set; }
	}
}
