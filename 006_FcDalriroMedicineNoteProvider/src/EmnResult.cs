namespace FcDalriroMedicineNoteProvider {
	/// <summary>
	/// 処理結果コード（Success/Error は OK/NG の別名）
	/// </summary>
	public enum EmnResultCode { OK, NG, Cancel, Success = OK, Error = NG }

	/// <summary>
	/// 処理結果
	/// </summary>
	public class EmnResult {
		public EmnResultCode Result { get; set; }

		public string Message { get; set; }

		/// <summary>
		/// アクセストークン（ログイン成功時のみ）
		/// </summary>
		public string Token { get; set; }
	}
}
