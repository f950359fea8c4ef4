namespace FcDalriroMedicineNoteProvider.Model {
	/// <summary>
	/// 利用者データ
	/// </summary>
	class UserData {
		/// <summary>
		/// プライマリーキー
		/// </summary>
		public string PrimaryKey { get; set; }

		/// <summary>
		/// 外部参照：利用者ID
		/// </summary>
		public string FkRiyosya { get; set; }

		/// <summary>
		/// ユーザーID
		/// </summary>
		public int UserId { get; set; }

		/// <summary>
		/// メンバーID
		/// </summary>
		public string MemberId { get; set; }
	}
}
