namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// くすりのしおり取得のレスポンス（項目は Values）
	/// </summary>
	class MedicineSioriResponse : ApiResponse {
	}
}
