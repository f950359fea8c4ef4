/*
 * Stores the drug-leaflet data of one medicine as a single row. Any row with the same note ID, RP
 * number, code type and code is deleted before inserting.
 */
using FcDalriroMedicineNoteProvider.Response;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// くすりのしおり情報（お薬手帳ID, RP番号, 薬品コード種別, 薬品コード）
	/// </summary>
	class MedicineSioriDataAccess : BaseDataAccess {
		const string Table = "T_EPARKお薬手帳連携_くすりのしおり情報";

		static readonly Dictionary<string, string> Columns = new Dictionary<string, string> {
			{ "レコード番号", "record_no" }, { "ヘッダー", "header" }, { "製造販売者", "manufacturer" }, { "製品名", "product_name" }, { "画像", "image" },
			{ "効能", "efficacy" }, { "使用上の注意", "precautions" }, { "主成分_日本語", "ingredient_ja" }, { "主成分_英語", "ingredient_en" },
			{ "剤型テキスト", "form_text" }, { "シート記載", "sheet" }, { "用法・用量", "dosage" }, { "生活上の注意", "life_precautions" },
			{ "副作用", "side_effects" }, { "保管方法その他", "storage" }, { "フッタ", "footer" },
		};

		public bool SetMedicineSioriData(MedicineSioriResponse siori, int? medicineReportId, int rpNo, int medicineType, string medicineCode) {
			// The response type has no typed key properties, so code type and code come in as
			// separate arguments. All 16 mapped columns take their values from siori.Values, or
			// NULL when an item is absent.
			var keys = new Dictionary<string, object> { { "お薬手帳ID", medicineReportId }, { "RP番号", rpNo }, { "薬品コード種別", medicineType }, { "薬品コード", medicineCode } };
			return TryStore(() => {
				Delete(Table, keys);
				Insert(Table, keys, siori.Values, Columns);
			});
		}
	}
}
