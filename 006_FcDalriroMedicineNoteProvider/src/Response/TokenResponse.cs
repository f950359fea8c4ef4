using Newtonsoft.Json;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// Tokenのレスポンス
	/// </summary>
	class TokenResponse : ApiResponse {
		/// <summary>
		/// アクセストークン
		/// </summary>
		[JsonProperty("access_token")]
		public string AccessToken { get; set; }

		/// <summary>
		/// 有効時間
		/// </summary>
		[JsonProperty("expires_in")]
		public string ExpireIn { get; set; }

		/// <summary>
		/// タイプ
		/// </summary>
		[JsonProperty("token_type")]
		public string TokenType { get; set; }

		/// <summary>
		/// スコープ
		/// </summary>
		[JsonProperty("scope")]
		public string Scope { get; set; }

		/// <summary>
		/// リフレッシュトークン
		/// </summary>
		[JsonProperty("refresh_token")]
		public string RefreshToken { get; set; }
	}
}
