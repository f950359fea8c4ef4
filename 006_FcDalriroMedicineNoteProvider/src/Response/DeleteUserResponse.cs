using Newtonsoft.Json;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// ファミリー会員削除API のレスポンス
	/// </summary>
	class DeleteUserResponse : ApiResponse {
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
