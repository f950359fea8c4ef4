namespace FcDalriroMedicineNoteProvider {
	/// <summary>
	/// 定数
	/// </summary>
	public static class EmnConst {
		/// <summary>
		/// DB接続先（[MSEE] ds, instance, db）を持つiniファイル（実行ファイルと同じフォルダ）
		/// </summary>
		public const string IniFileName = "FirstCare.ini";

		/// <summary>
		/// 調剤年月日の表示形式
		/// </summary>
		public const string DateFormat = "yyyy/MM/dd";
	}
}
