/*
 * Wraps each call of the medicine-note web service in one method that puts its arguments into a
 * key/value dictionary and hands it to a shared generic sender. The sender takes the endpoint path
 * from settings, adds the Bearer token and parses the JSON reply into the caller's response type.
 * The token request is the only call made without a token. The status, report list, report detail
 * and leaflet lookups go as GET with a query string. The other calls POST a form body.
 */
using FcDalriroMedicineNoteProvider.Model;
using FcDalriroMedicineNoteProvider.Properties;
using FcDalriroMedicineNoteProvider.Response;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Threading.Tasks;

namespace FcDalriroMedicineNoteProvider.Util {
	/// <summary>
	/// お薬手帳サービスのAPI呼び出し（接続先・パスは設定）。POST はフォーム、GET はクエリで渡し、トークンは Bearer。
	/// エラー時もレスポンスの error_message をそのまま返す。
	/// </summary>
	static class EmnApiClient {
		/// <summary>
		/// All calls share this one client. Its timeout is the Timeout setting in milliseconds,
		/// read once when the class is first used, so changing the setting later does not affect
		/// it.
		/// </summary>
		static readonly HttpClient client = new HttpClient { Timeout = TimeSpan.FromMilliseconds(Settings.Default.Timeout) };

		/// <summary>
		/// Builds the full URL from BaseUri plus the endpoint path, sends the request and parses
		/// the body whatever the HTTP status, so an error reply comes back as the same response
		/// type.
		/// </summary>
		static async Task<T> SendAsync<T>(string api, string token, Dictionary<string, string> values, bool post = true) {
			string url = Settings.Default.BaseUri + api;
			// On GET each value is escaped and a null value becomes empty, while keys go in as
			// they are. For example, {user_id: "a b"} gives "...?user_id=a%20b".
			if(!post) url += "?" + string.Join("&", values.Select(v => v.Key + "=" + Uri.EscapeDataString(v.Value ?? "")));
			var request = new HttpRequestMessage(post ? HttpMethod.Post : HttpMethod.Get, url);
			// On POST the same pairs go as a form-encoded body, and the URL carries no query.
			if(post) request.Content = new FormUrlEncodedContent(values);
			// A null token sends no Authorization header.
			if(token != null) request.Headers.Authorization = new AuthenticationHeaderValue("Bearer", token);
			var response = await client.SendAsync(request);
			// Send failures such as a timeout or a refused connection are not caught here. They
			// reach the caller through the returned task.
			return JsonConvert.DeserializeObject<T>(await response.Content.ReadAsStringAsync());
		}

		public static Task<TokenResponse> GetTokenPostAsync(string email, string password, string clientCode) {
			// Sends email, password and client code with a null token.
			return SendAsync<TokenResponse>(Settings.Default.ApiToken, null, new Dictionary<string, string> { { "email", email }, { "password", password }, { "client_code", clientCode } });
		}

		public static Task<AddUserResponse> AddUserPostAsync(string token, RiyosyaData riyosya) {
			// The kanji name parts come from RiyosyaData's split methods, while the kana parts are
			// read straight from its properties. The birthday is sent as yyyy-MM-dd, e.g.
			// "1950-04-01".
			return SendAsync<AddUserResponse>(Settings.Default.ApiUserAdd, token, new Dictionary<string, string> {
				{ "last_name", riyosya.GetLastName() }, { "first_name", riyosya.GetFirstName() }, { "last_name_kana", riyosya.LastNameKana }, { "first_name_kana", riyosya.FirstNameKana },
				{ "gender", riyosya.Gender }, { "birthday", riyosya.Birthday.ToString("yyyy-MM-dd") } });
		}

		public static Task<DeleteUserResponse> DeleteUserPostAsync(string token, string userId) {
			return SendAsync<DeleteUserResponse>(Settings.Default.ApiUserDelete, token, new Dictionary<string, string> { { "user_id", userId } });
		}

		public static Task<AddMyDrugStoreResponse> AddMyDrugStorePostAsync(string token, string userId, string shopId) {
			return SendAsync<AddMyDrugStoreResponse>(Settings.Default.ApiMyDrugStoreAdd, token, new Dictionary<string, string> { { "user_id", userId }, { "shop_id", shopId } });
		}

		public static Task<RemoveMyDrugStoreResponse> RemoveMyDrugStorePostAsync(string token, string userId, string shopId) {
			return SendAsync<RemoveMyDrugStoreResponse>(Settings.Default.ApiMyDrugStoreRemove, token, new Dictionary<string, string> { { "user_id", userId }, { "shop_id", shopId } });
		}

		public static Task<ApplyMedicineReportResponse> ApplyMedicineReportPostAsync(string token, string userId, string shopId, string patientNumber) {
			return SendAsync<ApplyMedicineReportResponse>(Settings.Default.ApiMedicineReportApplication, token, new Dictionary<string, string> { { "user_id", userId }, { "shop_id", shopId }, { "patient_number", patientNumber } });
		}

		public static Task<ApiResponse> DeleteMedicineReportPostAsync(string token, string applicationId) {
			return SendAsync<ApiResponse>(Settings.Default.ApiMedicineReportApplicationDelete, token, new Dictionary<string, string> { { "application_id", applicationId } });
		}

		public static Task<MedicineReportStatusResponse> GetMedicineReportStatusGetAsync(string token, string userId) {
			return SendAsync<MedicineReportStatusResponse>(Settings.Default.ApiMedicineReportApplicationStatus, token, new Dictionary<string, string> { { "user_id", userId } }, false);
		}

		public static Task<MedicineReportListResponse> MedicineReportListGetAsync(string token, string userId, string dosageYear) {
			return SendAsync<MedicineReportListResponse>(Settings.Default.ApiDosageAndReportListGet, token, new Dictionary<string, string> { { "user_id", userId }, { "year", dosageYear } }, false);
		}

		public static Task<MedicineReportDetailResponse> MedicineReportDetailGetAsync(string token, int? medicineReportId) {
			// A null medicineReportId becomes an empty string through Nullable ToString, so the
			// query is sent as "medicine_report_id=".
			return SendAsync<MedicineReportDetailResponse>(Settings.Default.ApiMedicineReport, token, new Dictionary<string, string> { { "medicine_report_id", medicineReportId.ToString() } }, false);
		}

		public static Task<MedicineSioriResponse> MedicineSioriGetAsync(string token, string medicineReportId, string rpNo, string medicineType, string medicineCode) {
			return SendAsync<MedicineSioriResponse>(Settings.Default.ApiMedicineSiori, token, new Dictionary<string, string> {
				{ "medicine_report_id", medicineReportId }, { "rp_no", rpNo }, { "medicine_type", medicineType }, { "medicine_code", medicineCode } }, false);
		}
	}
}
