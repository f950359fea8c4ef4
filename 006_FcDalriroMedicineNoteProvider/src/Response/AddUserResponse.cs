using Newtonsoft.Json;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// ファミリー会員作成APIのレスポンス
	/// </summary>
	class AddUserResponse : ApiResponse {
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
		/// ファミリー番号
		/// </summary>
		[JsonProperty("child_member_no")]
		public string ChildMemberNo { get; set; }
	}
}
