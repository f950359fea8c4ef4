using Newtonsoft.Json;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// 利用者の取り込みのレスポンス
	/// </summary>
	class AddMyDrugStoreResponse : ApiResponse {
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
	}
}
