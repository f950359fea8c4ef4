namespace FcDalriroMedicineNoteProvider.Model {
	/// <summary>
	/// ログイン情報
	/// </summary>
	class LoginData {
		public string Email { get; set; }

		public string Password { get; set; }

		/// <summary>
		/// 施設コード
		/// </summary>
		public string ClientCode { get; set; }

		/// <summary>
		/// 保存済みの情報だけでログインできるか
		/// </summary>
		public bool IsOK() {
			return !string.IsNullOrEmpty(this.Email) && !string.IsNullOrEmpty(this.Password) && !string.IsNullOrEmpty(this.ClientCode);
		}
	}
}
