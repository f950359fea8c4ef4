/*
 * Static entry point for the host application. Query methods call the data-access classes
 * directly, dialog methods open WinForms screens, and the remaining methods pass EmnLogic tasks
 * through unchanged. Each call creates its own data-access object. The only shared state is the
 * two flags the host sets.
 */
using FcDalriroMedicineNoteProvider.DataAccess;
using FcDalriroMedicineNoteProvider.Logic;
using System;
using System.Threading.Tasks;
using System.Windows.Forms;

namespace FcDalriroMedicineNoteProvider {
	/// <summary>
	/// お薬手帳連携の窓口（本体の利用者一覧から呼ばれる）
	/// </summary>
	public static class EmnProvider {
		// 本体から渡される利用者の別（管理者アカウントか、居宅版か）。連携処理はどちらでも同じ。
		static bool isAdminAccount;
		static bool is居宅版;

		public static void SetAdminAccount(bool isAdmin) {
			isAdminAccount = isAdmin;
		}

		public static void Set居宅版(bool value) {
			is居宅版 = value;
		}

		/// <summary>
		/// 最新の調剤年月日（yyyy/MM/dd、手帳が無ければ空文字）
		/// </summary>
		public static string GetLatestDate(string riyosyaKey) {
			return new MedicineNoteDetailDataAccess().GetLatestDate(riyosyaKey);
		}

		/// <summary>
		/// 連携中の会員ID（未連携なら空文字）
		/// </summary>
		public static string GetMemberId(string riyosyaKey) {
			// false limits the lookup to active links.
			return new UserDataAccess().GetMemberId(riyosyaKey, false);
		}

		/// <summary>
		/// 連携解除済みも含めた会員ID（一度も連携していなければ空文字）
		/// </summary>
		public static string GetMemberIdAll(string riyosyaKey) {
			return new UserDataAccess().GetMemberId(riyosyaKey, true);
		}

		/// <summary>
		/// ログインし直す（画面を止めずに待つ）。成功時は空文字、失敗・取消時はメッセージの後に message を付けて返す
		/// </summary>
		public static string EnsureReLogin(string message) {
			// The UI thread pumps messages every 10 ms until the login task finishes, so the
			// window stays responsive without this method being async. task.Result is read only
			// after the task completes.
			var task = EmnLogic.Login();
			while(!task.IsCompleted) {
				Application.DoEvents();
				System.Threading.Thread.Sleep(10);
			}
			// The message is appended with no separator. Example: Message "A" and message "B" give
			// "AB". A Cancel result also returns text.
			return task.Result.Result == EmnResultCode.OK ? "" : task.Result.Message + message;
		}

		/// <summary>
		/// かかりつけ薬局一覧（利用申請の状態つき）を表示する
		/// </summary>
		public static async Task<EmnResult> ShowPharmacyListForm(string riyosyaKey) {
			// A null status or a missing Applications list is reported as Error with the
			// response's error text. That text is null when status itself is null.
			var status = await EmnLogic.GetMedicineReportStatusList(riyosyaKey);
			if(status == null || status.Applications == null) {
				return new EmnResult { Result = EmnResultCode.Error, Message = status?.ErrorMessage };
			}
			// Success is returned once ShowDialogForm returns, whatever the user did on the form.
			new UI.PharmacyListForm(status.Applications).ShowDialogForm();
			return new EmnResult { Result = EmnResultCode.Success };
		}

		/// <summary>
		/// 取得済みのお薬手帳一覧を表示する
		/// </summary>
		public static void ShowMedicineNoteListForm(string riyosyaKey) {
			new UI.MedicineNoteListForm(riyosyaKey).ShowDialogForm();
		}

		/// <summary>
		/// 薬局登録（かかりつけ薬局への利用申請）画面を表示する
		/// </summary>
		public static void ShowPharmacyAddForm() {
			new UI.PharmacyAddForm().ShowDialogForm();
		}

		public static Task<EmnResult> AddUser(string riyosyaKey) {
			return EmnLogic.AddUser(riyosyaKey);
		}

		public static Task<EmnResult> DeleteUser(string riyosyaKey) {
			return EmnLogic.DeleteUser(riyosyaKey);
		}

		public static Task<EmnResult> GetMedicineReport(string riyosyaKey, DateTime dosageYear) {
			return EmnLogic.GetMedicineReport(riyosyaKey, dosageYear);
		}

		public static Task<EmnResult> GetMedicineReports(DateTime dosageYear) {
			return EmnLogic.GetMedicineReports(dosageYear);
		}
	}
}
