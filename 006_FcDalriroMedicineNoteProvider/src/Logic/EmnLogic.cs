/*
 * Wraps each call to the remote medicine-notebook API in a static async method that first logs in
 * through Login and then reports its outcome as an EmnResult holding a result code, a message and
 * a token. Login first tries the stored credentials through GetToken. If that gives no token, it
 * loops on a LoginForm dialog until a token arrives or the dialog reports NG or Cancel.
 * GetMedicineReports and GetMedicineReport walk from the report list to each detail, prescription,
 * medicine and siori response, storing each level through its own data-access class. A failed
 * fetch there only adds a warning to the message, but the first failed store ends the method with
 * NG. Exceptions are logged through LogUtils and become NG results, or null in the status-list
 * method.
 */
using FcDalriroMedicineNoteProvider.DataAccess;
using FcDalriroMedicineNoteProvider.Model;
using FcDalriroMedicineNoteProvider.Response;
using FcDalriroMedicineNoteProvider.Util;
using System;
using System.Collections.Generic;
using System.Web;
using Resources = FcDalriroMedicineNoteProvider.Properties.Resources;

namespace FcDalriroMedicineNoteProvider.Logic
{
    /// <summary>
    /// Has only static methods and keeps no state between calls, so every operation begins with its
    /// own Login and uses the token that Login returns.
    /// </summary>
    internal class EmnLogic
    {
        /// <summary>
        /// トークンを取得する
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> GetToken(string email, string password, string clientCode)
        {
            // On the exception path only Result and Message are set, so Token keeps whatever value
            // the EmnResult constructor gives it.
            EmnResult emnResult = new EmnResult();
            var loginDa = new LoginDataAccess();
            try
            {
                // トークン発行
                TokenResponse tokenResponse = await EmnApiClient.GetTokenPostAsync(email, password, clientCode);
                // A null or empty access token counts as failure whatever else the response holds.
                // The API's ErrorMessage is passed through, and Token is set to null explicitly
                // because Login decides by Token alone whether to show the dialog.
                if (string.IsNullOrEmpty(tokenResponse.AccessToken))
                {
                    emnResult.Result = EmnResultCode.NG;
                    emnResult.Message = tokenResponse.ErrorMessage;
                    emnResult.Token = null;
                }
                else
                {
                    // 取得成功
                    emnResult.Result = EmnResultCode.OK;
                    emnResult.Message = "";
                    // The credentials are written back just after this line, only on this success
                    // branch, so a rejected attempt leaves the stored login data as it was.
                    emnResult.Token = tokenResponse.AccessToken;

                    // ログイン情報更新
                    loginDa.UpdateLoginData(email, password, clientCode);
                }
            }
            catch (Exception ex)
            {
                // Network failures and failures while saving the login data both end here. The
                // logged exception is replaced by the generic resource message rather than its own
                // text.
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                emnResult.Message = Resources.ErrMsg;
            }
            return emnResult;
        }

        /// <summary>
        /// ログインする
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> Login()
        {
            // If the stored credentials fail IsOK, no token request is made and this fresh
            // result's Token is what the check below tests.
            EmnResult emnResult = new EmnResult();

            var loginDa = new LoginDataAccess();
            // The login data is read once. Later passes of the loop retry GetToken with this same
            // in-memory copy, even after the dialog has stored new values.
            LoginData loginData = loginDa.GetLoginData();
            // トークン取得
            while (true)
            {
                // A silent token request is made only when the stored credentials pass IsOK.
                // Otherwise the loop goes straight to the dialog.
                if (loginData.IsOK())
                {
                    var task = EmnLogic.GetToken(loginData.Email, loginData.Password, loginData.ClientCode);
                    var result = await task;
                    emnResult = result;
                }

                // Whether a token exists, not the result code, decides between prompting and
                // finishing.
                if (string.IsNullOrEmpty(emnResult.Token))
                {
                    // ログインダイアログ
                    var loginUI = new UI.LoginForm();
                    // The dialog returns its own EmnResult, which replaces the result of the
                    // silent attempt.
                    emnResult = loginUI.ShowDialogForm();
                    // NG or Cancel ends the loop with that result. Every caller then returns early
                    // because Result is not OK.
                    if (emnResult.Result == EmnResultCode.NG || emnResult.Result == EmnResultCode.Cancel)
                    {
                        break;
                    }
                    else
                    {
                        // ログイン情報更新
                        loginDa.UpdateLoginData(loginUI.inputEmail, "", loginUI.inputClientCode);
                        // The dialog's email and client code were just stored with an empty
                        // password. A non-empty token ends the loop. Otherwise the loop repeats
                        // the stored-credential attempt and then the dialog.
                        if (!string.IsNullOrEmpty(emnResult.Token))
                        {
                            break;
                        }
                    }
                }
                else
                {
                    // The stored credentials produced a token, so the method returns without
                    // showing any dialog.
                    break;
                }
            };
            // On success the result carries OK and the access token, which callers pass to every
            // later API call.
            return emnResult;
        }

        /// <summary>
        /// 指定する年のお薬手帳情報を取得する
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> GetMedicineReports(DateTime dosageYear)
        {
            // Covers every user key from GetUserIdList. GetMedicineReport does the same for one
            // key.
            EmnResult emnResult = new EmnResult();

            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                // The login result becomes the working result. Its Result and Message are
                // overwritten below, while its Token is copied out for the API calls.
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }
                string token = emnResult.Token;

                // 利用者リスト取得
                UserDataAccess userDA = new UserDataAccess();
                // Makes one list request per stored key. With an empty list the loop is skipped
                // and the method returns OK with an empty message.
                List<string> riyosyaKeyList = userDA.GetUserIdList();

                // Clears any login message so that Message ends up empty or holding only the
                // warnings and errors set below.
                emnResult.Message = "";
                foreach (var riyosyaKey in riyosyaKeyList)
                {
                    // お薬手帳情報取得
                    var listTask = EmnApiClient.MedicineReportListGetAsync(token, riyosyaKey, dosageYear.ToString("yyyy"));
                    var listResponse = await listTask;
                    // A failed list for one user is not fatal. The partial-failure warning is set
                    // and the next user is processed.
                    if (listResponse.MedicineReports == null || listResponse.ErrorMessage != null)
                    {
                        emnResult.Message = "ただし、一部の利用者は正しくお薬手帳情報を取得できませんでした。";
                        continue;
                    }
                    foreach (var medicineReport in listResponse.MedicineReports)
                    {
                        // お薬手帳詳細情報取得
                        int? medicineReportId = medicineReport.MedicineReportId;
                        // memberId stays 0 unless the report's Origin is 1. In that case the
                        // report's UserId later replaces the UserId in the detail response.
                        int memberId = 0;
                        if (medicineReport.Origin != null && medicineReport.Origin == 1)
                        {
                            memberId = medicineReport.UserId;
                        }
                        var detailTask = EmnApiClient.MedicineReportDetailGetAsync(token, medicineReportId);
                        var detailResponse = await detailTask;
                        // A failed detail fetch skips only this report and overwrites Message with
                        // the partial-failure warning.
                        if (detailResponse == null || detailResponse.ErrorMessage != null)
                        {
                            emnResult.Message = "ただし、一部の利用者は正しくお薬手帳情報を取得できませんでした。";
                            continue;
                        }
                        else
                        {
                            // Only a positive memberId overrides the detail's own UserId, so a
                            // report whose Origin is not 1 keeps the detail's value.
                            if (memberId > 0)
                            {
                                detailResponse.UserId = memberId;
                            }
                        }
                        // お薬手帳詳細情報取得結果設定
                        var medicineNoteDetailDA = new MedicineNoteDetailDataAccess();
                        // A failed store is fatal and returns NG at once. Rows stored for earlier
                        // reports or users are not undone here.
                        if (!medicineNoteDetailDA.SetMedicineNoteDetailData(detailResponse))
                        {
                            emnResult.Result = EmnResultCode.NG;
                            emnResult.Message = "お薬手帳詳細情報へデータ格納が失敗しました。";
                            return emnResult;
                        }
                        if (detailResponse.Prescriptions != null)
                        {
                            foreach (var prescription in detailResponse.Prescriptions)
                            {
                                // RP番号の取得
                                var rpNo = 0;
                                // The prescription and doctor rows are keyed by the first
                                // medicine's RpNo. For medicines with RpNo 3 and 4 both rows use
                                // 3, and with no medicines they use 0.
                                if (prescription.Medicines != null && 0 < prescription.Medicines.Count)
                                {
                                    rpNo = prescription.Medicines[0].RpNo;
                                }

                                // 処方箋情報結果設定
                                var prescriptionDA = new PrescriptionDataAccess();
                                // Prescription rows are stored under the report id together with
                                // the rpNo chosen above.
                                if (!prescriptionDA.SetPrescriptionData(prescription, medicineReportId, rpNo))
                                {
                                    emnResult.Result = EmnResultCode.NG;
                                    emnResult.Message = "処方箋情報へデータ格納が失敗しました。";
                                    return emnResult;
                                }

                                // 医師情報結果設定
                                if (prescription.FormulaRecords != null)
                                {
                                    // Doctor data is stored only when the prescription has formula
                                    // records, under the same report id and rpNo.
                                    var doctorDA = new DoctorDataAccess();
                                    if (!doctorDA.SetDoctorData(prescription.FormulaRecords, medicineReportId, rpNo))
                                    {
                                        emnResult.Result = EmnResultCode.NG;
                                        emnResult.Message = "処方医師情報へデータ格納が失敗しました。";
                                        return emnResult;
                                    }
                                }

                                // 薬剤情報結果
                                if (prescription.Medicines == null)
                                {
                                    // The prescription and doctor rows are already stored, so
                                    // skipping here only leaves out the medicine and siori steps
                                    // for this prescription.
                                    continue;
                                }
                                foreach (var medicine in prescription.Medicines)
                                {
                                    var medicineDA = new MedicineDataAccess();
                                    // Each medicine is stored under its own RpNo, which can differ
                                    // from the rpNo used for its prescription.
                                    if (!medicineDA.SetMedicineData(medicine, medicineReportId, medicine.RpNo))
                                    {
                                        emnResult.Result = EmnResultCode.NG;
                                        emnResult.Message = "薬剤情報へデータ格納が失敗しました。";
                                        return emnResult;
                                    }

                                    // くすりのしおり情報取得
                                    string medicineTypeStr = medicine.MedicineType.ToString();
                                    string medicineCodeStr = medicine.MedicineCode;
                                    // All query values are sent as strings. A null
                                    // medicineReportId becomes an empty string through Nullable
                                    // ToString.
                                    var medicineSioriTask = EmnApiClient.MedicineSioriGetAsync(token, medicineReportId.ToString(), medicine.RpNo.ToString(), medicineTypeStr, medicineCodeStr);
                                    var medicineSioriResponse = await medicineSioriTask;
                                    if (medicineSioriResponse == null || medicineSioriResponse.ErrorMessage != null)
                                    {
                                        // The siori warning is set only when no message exists
                                        // yet. Report-level warnings overwrite Message
                                        // unconditionally, so they take precedence.
                                        if (string.IsNullOrEmpty(emnResult.Message))
                                        {
                                            emnResult.Message = "ただし、一部の利用者は正しくくすりのしおり情報を取得できませんでした。";
                                        }
                                        continue;
                                    }

                                    // くすりのしおり情報結果取得
                                    var medicineSioriDA = new MedicineSioriDataAccess();
                                    // Siori data is keyed by report id, RpNo, medicine type and
                                    // code, the same values used to request it.
                                    if (!medicineSioriDA.SetMedicineSioriData(medicineSioriResponse, medicineReportId, medicine.RpNo, medicine.MedicineType, medicine.MedicineCode))
                                    {
                                        emnResult.Result = EmnResultCode.NG;
                                        emnResult.Message = "くすりのしおり情報へデータ格納が失敗しました。";
                                        return emnResult;
                                    }
                                }
                            }
                        }
                    }
                }
                // OK is returned even when warnings were collected, so a caller can tell a partial
                // result only by a non-empty Message.
                emnResult.Result = EmnResultCode.OK;
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                // Unlike GetToken, this returns the exception's own message instead of the
                // resource text.
                emnResult.Message = ex.Message;
            }
            return emnResult;
        }

        /// <summary>
        /// 最新データを含め、指定する年のお薬手帳情報を取得する
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> GetMedicineReport(string riyosyaKey, DateTime dosageYear)
        {
            // Same pipeline as GetMedicineReports but for one key. It resolves the remote user id
            // first and treats a failed list as NG.
            EmnResult emnResult = new EmnResult();

            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }
                string token = emnResult.Token;

                // 利用者番号取得
                UserData userData = (new UserDataAccess()).GetUserData(riyosyaKey);
                string userId = "";
                // int.MinValue marks a key with no linked remote user. userId then stays empty and
                // the list request is still sent with an empty id.
                if (userData.UserId != int.MinValue)
                {
                    userId = userData.UserId.ToString();
                }

                // Cleared so that a failed list returns NG with an empty message.
                emnResult.Message = "";
                // お薬手帳情報取得
                var listTask = EmnApiClient.MedicineReportListGetAsync(token, userId, dosageYear.ToString("yyyy"));
                var listResponse = await listTask;
                // A missing list or an error message sets NG at the end instead of the warning
                // used by the multi-user method.
                if (listResponse.MedicineReports != null && listResponse.ErrorMessage == null)
                {
                    foreach (var medicineReport in listResponse.MedicineReports)
                    {
                        // お薬手帳詳細情報取得
                        int? medicineReportId = medicineReport.MedicineReportId;
                        int memberId = 0;
                        // Origin 1 means the report's UserId replaces the detail's UserId, as in
                        // GetMedicineReports.
                        if (medicineReport.Origin != null && medicineReport.Origin == 1)
                        {
                            memberId = medicineReport.UserId;
                        }
                        var detailTask = EmnApiClient.MedicineReportDetailGetAsync(token, medicineReportId);
                        var detailResponse = await detailTask;
                        // A failed detail fetch skips this report and leaves a warning about part
                        // of the notebook data.
                        if (detailResponse == null || detailResponse.ErrorMessage != null)
                        {
                            emnResult.Message = "ただし、一部のお薬手帳情報は正しく取得できませんでした。";
                            continue;
                        }
                        else
                        {
                            if (memberId > 0)
                            {
                                detailResponse.UserId = memberId;
                            }
                        }

                        // お薬手帳詳細情報取得結果設定
                        var medicineNoteDetailDA = new MedicineNoteDetailDataAccess();
                        // A failed store at any level returns NG immediately, leaving earlier rows
                        // in place.
                        if (!medicineNoteDetailDA.SetMedicineNoteDetailData(detailResponse))
                        {
                            emnResult.Result = EmnResultCode.NG;
                            emnResult.Message = "お薬手帳詳細情報へデータ格納が失敗しました。";
                            return emnResult;
                        }
                        if (detailResponse.Prescriptions != null)
                        {
                            foreach (var prescription in detailResponse.Prescriptions)
                            {
                                // RP番号の取得
                                var rpNo = 0;
                                // The first medicine's RpNo, or 0 when there are none, keys the
                                // prescription and doctor rows.
                                if (prescription.Medicines != null && 0 < prescription.Medicines.Count)
                                {
                                    rpNo = prescription.Medicines[0].RpNo;
                                }

                                // 処方箋情報結果設定
                                var prescriptionDA = new PrescriptionDataAccess();
                                if (!prescriptionDA.SetPrescriptionData(prescription, medicineReportId, rpNo))
                                {
                                    emnResult.Result = EmnResultCode.NG;
                                    emnResult.Message = "処方箋情報へデータ格納が失敗しました。";
                                    return emnResult;
                                }

                                // 医師情報結果設定
                                if (prescription.FormulaRecords != null)
                                {
                                    var doctorDA = new DoctorDataAccess();
                                    // Doctor rows are written only when formula records exist.
                                    if (!doctorDA.SetDoctorData(prescription.FormulaRecords, medicineReportId, rpNo))
                                    {
                                        emnResult.Result = EmnResultCode.NG;
                                        emnResult.Message = "処方医師情報へデータ格納が失敗しました。";
                                        return emnResult;
                                    }
                                }

                                // 薬剤情報結果
                                if (prescription.Medicines == null)
                                {
                                    // Prescriptions without medicines stop after the prescription
                                    // and doctor steps.
                                    continue;
                                }
                                foreach (var medicine in prescription.Medicines)
                                {
                                    var medicineDA = new MedicineDataAccess();
                                    // Medicines use their own RpNo rather than the prescription's
                                    // rpNo.
                                    if (!medicineDA.SetMedicineData(medicine, medicineReportId, medicine.RpNo))
                                    {
                                        emnResult.Result = EmnResultCode.NG;
                                        emnResult.Message = "薬剤情報へデータ格納が失敗しました。";
                                        return emnResult;
                                    }

                                    // くすりのしおり情報取得
                                    string medicineTypeStr = medicine.MedicineType.ToString();
                                    string medicineCodeStr = medicine.MedicineCode;
                                    // A null report id is sent as an empty string.
                                    var medicineSioriTask = EmnApiClient.MedicineSioriGetAsync(token, medicineReportId.ToString(), medicine.RpNo.ToString(), medicineTypeStr, medicineCodeStr);
                                    var medicineSioriResponse = await medicineSioriTask;
                                    if (medicineSioriResponse == null || medicineSioriResponse.ErrorMessage != null)
                                    {
                                        // Keeps any earlier detail warning and adds the siori
                                        // warning only when Message is still empty.
                                        if (string.IsNullOrEmpty(emnResult.Message))
                                        {
                                            emnResult.Message = "ただし、一部のくすりのしおり情報は正しく取得できませんでした。";
                                        }
                                        continue;
                                    }

                                    // くすりのしおり情報結果取得
                                    var medicineSioriDA = new MedicineSioriDataAccess();
                                    // A failed siori store ends the method with NG, as the other
                                    // storage steps do.
                                    if (!medicineSioriDA.SetMedicineSioriData(medicineSioriResponse, medicineReportId, medicine.RpNo, medicine.MedicineType, medicine.MedicineCode))
                                    {
                                        emnResult.Result = EmnResultCode.NG;
                                        emnResult.Message = "くすりのしおり情報へデータ格納が失敗しました。";
                                        return emnResult;
                                    }
                                }
                            }
                        }
                    }
                    // Reached only after a usable list, even if some details or siori fetches were
                    // skipped with a warning.
                    emnResult.Result = EmnResultCode.OK;
                }
                else
                {
                    // Message is left as the empty string set above.
                    emnResult.Result = EmnResultCode.NG;
                }
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                // The exception's own message is returned, as in GetMedicineReports.
                emnResult.Message = ex.Message;
            }
            return emnResult;
        }

        /// <summary>
        /// 利用者新規登録
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> AddUser(string riyosyaKey)
        {
            // Registers the local user remotely, then records the returned ids locally against the
            // same key.
            EmnResult emnResult = new EmnResult();
            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }

                string token = emnResult.Token;

                // 利用者情報を取得
                RiyosyaDataAccess riyosyaDA = new RiyosyaDataAccess();
                // The registration payload is built from the locally stored data for this key.
                RiyosyaData riyosyaData = riyosyaDA.GetRiyosyaData(riyosyaKey);

                // 利用者登録
                var postTask = EmnApiClient.AddUserPostAsync(token, riyosyaData);
                var postResponse = await postTask;
                // Only ErrorMessage decides failure. On failure the API's message is returned and
                // nothing is written locally.
                if (postResponse.ErrorMessage != null)
                {
                    emnResult.Result = EmnResultCode.NG;
                    emnResult.Message = postResponse.ErrorMessage;
                }
                else
                {
                    // 登録成功
                    emnResult.Result = EmnResultCode.OK;
                    emnResult.Message = "";

                    // 連携情報テーブル: 登録情報更新
                    UserDataAccess userDA = new UserDataAccess();
                    // Stores the remote UserId and MemberId from the response against riyosyaKey.
                    // The other methods read UserId back through GetUserData.
                    userDA.UpdateUserData(riyosyaKey, postResponse.UserId, postResponse.MemberId);

                }
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                // Exceptions from the lookup, the API call or the local update all give the
                // generic resource message.
                emnResult.Message = Resources.ErrMsg;
            }
            return emnResult;
        }

        /// <summary>
        /// 利用者退会
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> DeleteUser(string riyosyaKey)
        {
            EmnResult emnResult = new EmnResult();
            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }

                // 利用者一意番号取得
                UserDataAccess userDA = new UserDataAccess();
                // The remote id sent to the API comes from the locally stored data for riyosyaKey.
                UserData userData = userDA.GetUserData(riyosyaKey);

                // 利用者削除
                var postTask = EmnApiClient.DeleteUserPostAsync(emnResult.Token, userData.UserId.ToString());
                // The local link data is deleted only after the API reports no error, so a failed
                // withdrawal keeps it.
                var postResponse = await postTask;
                if (postResponse.ErrorMessage != null)
                {
                    emnResult.Result = EmnResultCode.NG;
                    emnResult.Message = postResponse.ErrorMessage;
                }
                else
                {
                    // 退会成功
                    emnResult.Result = EmnResultCode.OK;
                    // After this, GetUserData for the key no longer finds the deleted link data.
                    emnResult.Message = "";

                    // 連携情報テーブル: 削除
                    userDA.DeleteUserData(riyosyaKey);

                }
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                emnResult.Message = Resources.ErrMsg;
            }
            return emnResult;
        }

        /// <summary>
        /// 利用者のお薬手帳情報ステイタス一覧を取得する
        /// </summary>
        public static async System.Threading.Tasks.Task<MedicineReportStatusResponse> GetMedicineReportStatusList(string riyosyaKey)
        {
            // Returns the API response itself rather than an EmnResult. Null stands for both a
            // failed login and an exception, so callers cannot tell the two apart.
            EmnResult emnResult = new EmnResult();

            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    // A cancelled or failed login gives null, not the login result.
                    return null;
                }

                // 利用者番号取得
                UserDataAccess userDA = new UserDataAccess();
                UserData userData = userDA.GetUserData(riyosyaKey);

                // お薬手帳情報ステイタス一覧取得
                var medicineReportStatusTask = EmnApiClient.GetMedicineReportStatusGetAsync(emnResult.Token, userData.UserId.ToString());
                var medicineReportStatusResponse = await medicineReportStatusTask;

                // The response is returned as-is. Its ErrorMessage is not checked here, so callers
                // must inspect it.
                return medicineReportStatusResponse;
            }
            catch (HttpException exh) 
            {
                // HttpException is logged the same way as any other exception, and both fall
                // through to return null.
                LogUtils.putException(exh);
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);
            }
            return null;
        }

        /// <summary>
        /// 処方箋受付依頼
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> ApplyMedicine(string userId, string shopId, string patientNumber)
        {
            // Registers the shop as a favourite for the user and then sends the prescription
            // application, both with the same token.
            EmnResult emnResult = new EmnResult();
            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }

                // お気に入り登録(処方箋剤施設のお気に入り登録または解除)
                var addTask = EmnApiClient.AddMyDrugStorePostAsync(emnResult.Token, userId, shopId);
                // If the favourite registration fails, the method returns its error and the
                // application is never sent.
                var addResponse = await addTask;
                if (addResponse.ErrorMessage != null)
                {
                    emnResult.Result = EmnResultCode.NG;
                    emnResult.Message = addResponse.ErrorMessage;
                    return emnResult;
                }


                // 処方箋受付依頼
                var applyTask = EmnApiClient.ApplyMedicineReportPostAsync(emnResult.Token, userId, shopId, patientNumber);
                // Sent only after the favourite registration succeeded.
                var applyResponse = await applyTask;
                if (applyResponse.ErrorMessage != null)
                {
                    emnResult.Result = EmnResultCode.NG;
                    // A failed application leaves the favourite registration made above in place.
                    emnResult.Message = applyResponse.ErrorMessage;
                }
                else
                {
                    emnResult.Result = EmnResultCode.OK;
                    emnResult.Message = "";
                }
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                // Exceptions from either call give the generic resource message.
                emnResult.Message = Resources.ErrMsg;
            }
            return emnResult;
        }

        /// <summary>
        /// 処方箋表示依頼を取消
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> DeleteMedicineReport(string applicationId)
        {
            EmnResult emnResult = new EmnResult();
            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }

                // 処方箋表示依頼取消
                var deleteTask = EmnApiClient.DeleteMedicineReportPostAsync(emnResult.Token, applicationId);
                // The application id is passed through unchanged, and only the response's
                // ErrorMessage decides the result.
                var deleteResponse = await deleteTask;
                if (deleteResponse.ErrorMessage != null)
                {
                    emnResult.Result = EmnResultCode.NG;
                    emnResult.Message = deleteResponse.ErrorMessage;
                }
                else
                {
                    emnResult.Result = EmnResultCode.OK;
                    emnResult.Message = "";
                }
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                // A thrown exception gives the generic resource message, as in the other
                // operations.
                emnResult.Message = Resources.ErrMsg;
            }
            return emnResult;
        }
           
        /// <summary>
        /// お気に入り薬局の登録を解除する
        /// </summary>
        public static async System.Threading.Tasks.Task<EmnResult> RemoveMyDrugStore(string userId, string shopId)
        {
            EmnResult emnResult = new EmnResult();
            try
            {
                // ログイン
                var loginTask = EmnLogic.Login();
                var loginResult = await loginTask;
                emnResult = loginResult;
                if (emnResult.Result != EmnResultCode.OK)
                {
                    return emnResult;
                }

                // お気に入り登録解除(処方箋剤施設のお気に入り登録または解除)
                var removeTask = EmnApiClient.RemoveMyDrugStorePostAsync(emnResult.Token, userId, shopId);
                // Calls the favourite removal with the same user and shop arguments that
                // ApplyMedicine uses for registration.
                var removeResponse = await removeTask;
                if (removeResponse.ErrorMessage != null)
                {
                    emnResult.Result = EmnResultCode.NG;
                    emnResult.Message = removeResponse.ErrorMessage;
                    // Returning here gives the same result as falling through to the final return.
                    return emnResult;
                }
                else
                {
                    emnResult.Result = EmnResultCode.OK;
                    emnResult.Message = "";
                }
            }
            catch (Exception ex)
            {
                LogUtils.putException(ex);

                emnResult.Result = EmnResultCode.NG;
                // As elsewhere, exceptions are logged and replaced by the generic resource
                // message.
                emnResult.Message = Resources.ErrMsg;
            }
            return emnResult;
        }
    }
}
