using FcDalriroMedicineNoteProvider.Entity;
using Newtonsoft.Json;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// APIレスポンスの共通部分
	/// </summary>
	class ApiResponse : EmnEntity {
		/// <summary>
		/// エラーメッセージ（成功時は null）
		/// </summary>
		[JsonProperty("error_message")]
		public string ErrorMessage { get; set; }
	}
}
