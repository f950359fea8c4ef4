namespace FcDalriroMedicineNoteProvider.Model {
	/// <summary>
	/// 処方データ
	/// </summary>
	class PrescriptionData {
		/// <summary>
		/// プライマリーキー
		/// </summary>
		public string PrimaryKey { get; set; }

		/// <summary>
		/// お薬お知らせID
		/// </summary>
		public int MedicineReportId { get; set; }

		/// <summary>
		/// 処方番号
		/// </summary>
		public int ReportNumber { get; set; }

		/// <summary>
		/// 服用時点名
		/// </summary>
		public string UsageName { get; set; }

		/// <summary>
		/// 服用時点服用日数・回数
		/// </summary>
		public int UsageNumber { get; set; }

		/// <summary>
		/// 服用時点服用日数・単位
		/// </summary>
		public string UsageUnit { get; set; }

		/// <summary>
		/// 服用時点ごとの補足事項
		/// </summary>
		public string UsageSupplements { get; set; }

		/// <summary>
		/// 処方の注意事項
		/// </summary>
		public string PrescriptionAttentions { get; set; }
	}
}
