using Newtonsoft.Json;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// 新規利用申請のレスポンス
	/// </summary>
	class ApplyMedicineReportResponse : ApiResponse {
		/// <summary>
		/// メンバーID
		/// </summary>
		[JsonProperty("member_id")]
		public string MemberId { get; set; }

		/// <summary>
		/// ユーザーID
		/// </summary>
		[JsonProperty("user_id")]
		public string UserId { get; set; }

		/// <summary>
		/// 申請ID
		/// </summary>
		[JsonProperty("application_id")]
		public string ApplicationId { get; set; }
	}
}
