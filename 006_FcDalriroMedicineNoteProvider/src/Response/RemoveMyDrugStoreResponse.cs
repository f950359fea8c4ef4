using Newtonsoft.Json;
using System.Collections.Generic;

namespace FcDalriroMedicineNoteProvider.Response {
	/// <summary>
	/// 利用者の取り込み解除のレスポンス
	/// </summary>
	class RemoveMyDrugStoreResponse : ApiResponse {
		/// <summary>
		/// 結果
		/// 
		/// 成功：OK
		/// 存在しない：NG
		///			→　ErrMsgに　「存在しないユーザーID」
		/// </summary>
		[JsonProperty("result")]
		public string Result { get; set; }

		/// <summary>
		/// ユーザーIDリスト
		/// </summary>
		[JsonProperty("user_id_list")]
		public List<string> UserIdList { get; set; }
	}
}
