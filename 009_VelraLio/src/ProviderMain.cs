/*
 * Posts a user's message and file to an MCS timeline, or reads that user's timeline messages, by
 * chaining local database lookups, modal dialogs and form-encoded MCS API calls on one
 * ProviderMain instance. Both entry points read the staff member's stored MCS login and show the
 * Login dialog if it is missing, then authenticate to get a session and station ID. They then
 * check the user's stored MCS user ID, and before posting, mcsShare registers one through
 * SetClientInfoAPI when none exists. Last, they fetch the timeline ID list before the post dialog
 * or the message fetch. State lives in public fields that the dialogs receive through this
 * instance, including flag objects checked after each dialog closes. Helpers signal failure by
 * throwing, and the entry points catch this and return fcToMcsResponse.
 */
using System;
using System.Windows.Forms;
using log4net;
using System.Collections.Generic;
using System.Net.Http;
using System.Reflection;
using System.Threading.Tasks;
using System.Text;
using FCLib;
using Newtonsoft.Json.Linq;
using System.IO;
using Newtonsoft.Json;
namespace VelraLio
{
    /// <summary>
    /// Each step reads fields that earlier steps filled in (session ID, station ID, user ID,
    /// timeline ID), so the methods must run in the order the two entry points use.
    /// </summary>
    public class ProviderMain
    {
        // ログ初期化
        private static readonly ILog log = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType);

        /// <summary>
        /// タイムラインの投稿(写真アップロードを含む)
        /// </summary>
        /// <param name="req">タイムライン投稿のパラメータ</param>
        /// <returns></returns>
        public async Task<FcToMcsResponse> mcsShare(FcToMcsRequest req)
        {        
            // Every early exit below is a thrown exception caught at the end of this method, so
            // both the success path and the failure paths return the same response object.
            try
            {
                //パラメータを検査し、プロパティにセットする
                SetParameters(req);

                //MCSにFC担当者のログインアカウント情報を取得
                if(!IsSyokuinMcsAuth())
                {
                    // ShowLogin throws if the dialog ends in error or cancel, which ends the whole
                    // share through the catch below.
                    ShowLogin();
                }

                // 認証依頼(b-2)MCS-Web-API-203           
                await SetApiLoginAuth();
                
                // 認証情報が無ければ画面表示してユーザー情報を登録している利用者を検索
                if(!IsRiyosyaMcsAuth())
                {
                    // ユーザー情報取得依頼(b-3)MCS-Web-API-204           
                    await GetUserInfo();
                    // キャンセルフラグをfalse
                    isCancel.isCancel = false;
                    // 取得した患者一覧表示
                    await SetClientInfoAPI(this);

                    // SetClientInfoAPI does not throw on failure; it reports failure only through
                    // this flag, which is why the flag is checked here.
                    if(isChoosePatientErr.isChoosePatientErr)
                    {
                        // 利用者の患者指定がエラーの場合、終了
                        throw new Exception();
                    }                
                    if(isCancel.isCancel)
                    {
                        // 利用者の患者指定のキャンセルの場合、終了
                        throw new Exception();
                    }

                    // The name shown here was read from M_利用者_個人 by IsRiyosyaMcsAuth above.
                    MessageBox.Show(String.Format("「{0}」様の情報をMCSに登録しました", this.riyosyaInfo.name), "", MessageBoxButtons.OK, MessageBoxIcon.None);
                }

                // タイムラインＩＤ一覧取得依頼(b-4)MCS-Web-API-205           
                await GetTimeLineId();                

                // キャンセルフラグをfalse
                isCancel.isCancel = false;

                // タイムライン投稿画面を表示
                AddTimeline addTimeline = new AddTimeline(this);
                // The form gets the user name, message and file path list that SetParameters
                // copied into fcToMcsRequest.
                addTimeline.setForm(this.riyosyaInfo.name,this.fcToMcsRequest.mcsMessage,this.fcToMcsRequest.uploadFilePath);
                // ShowDialog blocks until the form closes, and the flags tested next are read only
                // after that.
                addTimeline.ShowDialog();
                // The dialog holds this instance, so its outcome reaches this method only through
                // isAddTimelineErr and isCancel.
                if(isAddTimelineErr.isAddTimelineErr)
                {
                    // 利用者の患者指定がエラーの場合、終了
                    throw new Exception();
                }
                if(isCancel.isCancel)
                {
                    // 利用者の患者指定のキャンセルの場合、終了
                    throw new Exception();
                }
 
                // Whatever status was written into fcToMcsResponse along the way is what the
                // caller receives.
                return this.fcToMcsResponse;
            }
            catch(Exception)
            {
                // The exception is discarded, and any error code is expected to already be in
                // fcToMcsResponse, as SetParameters and IsSyokuinMcsAuth record one before
                // throwing.
                return this.fcToMcsResponse;
            }
        }

        /// <summary>
        /// タイムラインの投稿(写真アップロードはなし)
        /// </summary>
        /// <param name="req">タイムライン投稿情報のパラメータ</param>
        /// <returns></returns>
        public async Task<FcToMcsResponse> mcsShare_GetTimeLine(FcToMcsRequest req)
        {        
            // Failures anywhere in this block fall through to the return of fcToMcsResponse at the
            // end.
            try
            {
                // パラメータセット
                this.fcToMcsRequest.riyosyaUpdateKey = req.riyosyaUpdateKey;
                // These values are copied without SetParameters, so no key, length or file check
                // runs on this path; startYMD and endYMD are later sent unchanged by
                // GetTimeLineMessage.
                this.fcToMcsRequest.syokuinUpdateKey = req.syokuinUpdateKey;
                this.fcToMcsRequest.startYMD = req.startYMD;
                this.fcToMcsRequest.endYMD = req.endYMD;

                //MCSにFC担当者のログインアカウント情報を取得
                if(!IsSyokuinMcsAuth())
                {
                    // 画面表示してキャンセルならエラー
                    Login login = new Login(this);
                    // This repeats ShowLogin inline: the dialog is shown with the staff name that
                    // IsSyokuinMcsAuth just set.
                    login.setForm(this.fcUserInfo.name);
                    login.ShowDialog();
                    // The flags are read after the dialog closes; either one being set ends the
                    // read through the catch below.
                    if(isLoginErr.isLoginErr)
                    {
                        // 利用者の患者指定がエラーの場合、終了
                        throw new Exception();
                    }
                    if(isCancel.isCancel)
                    {
                        // 利用者の患者指定のキャンセルの場合、終了
                        throw new Exception();
                    }
                }
                
                // 認証依頼(b-2)MCS-Web-API-203           
                await SetApiLoginAuth();
                
                // 認証情報が無ければエラー
                if(!IsRiyosyaMcsAuth())
                {
                    // This is reached when the user has no stored McsUserUid; no registration is
                    // attempted on the read path.
                    MessageBox.Show(String.Format("「{0}」様の登録されているタイムラインはありません", this.riyosyaInfo.name), "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    // This is the only path in either entry point that returns null instead of
                    // fcToMcsResponse, so callers must handle both.
                    return null;
                }

                // タイムラインＩＤ一覧取得依頼(b-4)MCS-Web-API-205           
                await GetTimeLineId();                

                // タイムライン情報取得(b-5)MCS-Web-API-208
                await GetTimeLineMessage();
             
            }
            catch(Exception)
            {
            }
            // Reached on success and after any caught exception, so the response object alone
            // tells the caller what happened.
            return this.fcToMcsResponse;
        }

        /// <summary>
        /// パラメータチェック
        /// </summary>
        /// <param name="req">リクエストのパラメータ</param>
        public void SetParameters(FcToMcsRequest req)
        {
            // Both stay 0 when no file is given, which lets the size and name checks below pass
            // for a null or empty path list.
            long fileSize = 0;
            int fileNameLength = 0;

            // 画像ファイルが無い場合、サイズを0Byteとセットする
            if(req.uploadFilePath != null && req.uploadFilePath.Count > 0)
            {
                try
                {
                    // Only the first path in the list is measured; any further paths are not
                    // checked for size or name length.
                    FileInfo fi = new FileInfo(req.uploadFilePath[0]);
                    // ファイルサイズを取得
                    fileSize = fi.Length;
                    
                    // ファイル名の文字列長を取得
                    fileNameLength = Path.GetFileName(req.uploadFilePath[0]).Length;

                }
                catch(PathTooLongException e)
                {
                    // An overlong path records code 10 with the exception text and then rethrows,
                    // so fcToMcsRequest is left unchanged.
                    GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                    getApiResponse.SetResponse(10, e.Message);
                    throw;
                }
                catch(Exception e)
                {
                    // Any other file error, such as a missing file when reading Length, is
                    // recorded the same way with code 10.
                    GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                    getApiResponse.SetResponse(10, e.Message);
                    throw;
                }
            }
            // The request fails if either key is null or empty, if the message is longer than
            // MaxMessage, if there is neither a message nor a file, or if the first file is over
            // MaxFileSize or its name is over MaxFileName. For example, a null message with an
            // empty path list fails the neither-message-nor-file test.
            if(req.riyosyaUpdateKey == null || req.riyosyaUpdateKey == "" || req.syokuinUpdateKey == null || req.syokuinUpdateKey == "" 
                // メッセージ文字数チェック
                || (req.mcsMessage != null && req.mcsMessage.Length > Properties.Settings.Default.MaxMessage)
                || !((req.mcsMessage != null && req.mcsMessage != "")  
                    || (req.uploadFilePath != null && req.uploadFilePath.Count != 0)
                )
                // ファイルサイズチェック
                || (req.uploadFilePath != null
                    && (fileSize > Properties.Settings.Default.MaxFileSize || fileNameLength > Properties.Settings.Default.MaxFileName)
                )
            )
            {
                // Every rule above shares code 10 and the ParameterErrMsg resource, so the
                // response does not say which rule failed.
                GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                getApiResponse.SetResponse(10, Properties.Resources.ParameterErrMsg);
                throw new Exception();
            }
            
            // パラメータセット
            fcToMcsRequest.riyosyaUpdateKey = req.riyosyaUpdateKey;
            // Fields are copied only after every check passes, so a rejected request leaves the
            // earlier values in place.
            fcToMcsRequest.syokuinUpdateKey = req.syokuinUpdateKey;
            fcToMcsRequest.mcsMessage = req.mcsMessage;
            fcToMcsRequest.uploadFilePath = req.uploadFilePath;
        }

        /// <summary>
        /// FC担当者にMCSのログインアカウント情報が登録されているか
        /// </summary>
        public bool IsSyokuinMcsAuth()
        {
            // This stays false unless both stored credentials are non-empty; a missing staff
            // record throws instead of returning false.
            bool isSyokuinMcsAuth = false;
            // Single quotes in the update key are doubled before it is placed in the quoted
            // filter, and a null key becomes an empty string.
            cAdo AdoObj_Seq = fc.AdoObj_Seq;
            // 職員の検索
            int rsTotalCount = AdoObj_Seq.GetRs_SelectCount("M_登録情報_職員", String.Format("[更新キー] = '{0}'", (fcToMcsRequest.syokuinUpdateKey ?? "").Replace("'", "''")), "", false);
            // Code 12 with FcUserNotFoundErr marks an unknown staff key; the count query runs
            // first so the record read below is never attempted on zero rows.
            if(rsTotalCount == 0)
            {
                // The throw after recording the code ends the calling entry point through its
                // catch.
                GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                getApiResponse.SetResponse(12, Properties.Resources.FcUserNotFoundErr);
                throw new Exception();
            }
            // MCSにAPIログインしているか
            AdoObj_Seq.GetRs_SelectAll("M_登録情報_職員", String.Format("[更新キー] = '{0}'", (fcToMcsRequest.syokuinUpdateKey ?? "").Replace("'", "''")), "");
            // FC担当者名をセットする
            this.fcUserInfo.name = AdoObj_Seq.GetString("職員名称_姓") + " " + AdoObj_Seq.GetString("職員名称_名"); 
            // Both the ID and the password must be non-empty; if either is empty, fcUserInfo keeps
            // whatever login values it had and false is returned.
            if(AdoObj_Seq.GetString("McsLoginAppId") != "" && AdoObj_Seq.GetString("McsLoginAppPass") != "")
            {
                // These credentials are what SetApiLoginAuth sends next.
                this.fcUserInfo.loginAppId = AdoObj_Seq.GetString("McsLoginAppId");
                this.fcUserInfo.loginAppPass = AdoObj_Seq.GetString("McsLoginAppPass");
                isSyokuinMcsAuth = true;
            }
            // When false is returned, the caller shows the Login dialog before authenticating.
            return isSyokuinMcsAuth;
        }
        /// <summary>
        /// 利用者がMCSのユーザー情報が登録されているか
        /// </summary>
        public bool IsRiyosyaMcsAuth()
        {
            // Unlike IsSyokuinMcsAuth, there is no row count check first; the result rests only on
            // the McsUserUid read below.
            bool isRiyosyaMcsAuth = false;
            // The same shared cursor object is used as in IsSyokuinMcsAuth, so the record it holds
            // is replaced by this query.
            cAdo AdoObj_Seq = fc.AdoObj_Seq;
            // 利用者情報を取得
            AdoObj_Seq.GetRs_SelectAll("M_利用者_個人", String.Format("[更新キー] = '{0}'", (fcToMcsRequest.riyosyaUpdateKey ?? "").Replace("'", "''")), "");
            // The stored ID becomes targetUserUid in GetTimeLineId and GetTimeLineMessage.
            this.riyosyaInfo.mcsUserUid = AdoObj_Seq.GetString("McsUserUid"); 
            // The family and given names are joined with one space, for example "山田" and "太郎" give
            // "山田 太郎".
            this.riyosyaInfo.name = AdoObj_Seq.GetString("姓") + " " + AdoObj_Seq.GetString("名"); 
            // An empty McsUserUid means the user is not yet registered with MCS.
            if(this.riyosyaInfo.mcsUserUid != "")
            {
                isRiyosyaMcsAuth = true;
            }
            return isRiyosyaMcsAuth;
        }
        /// <summary>
        /// API認証
        /// </summary>
        public async Task SetApiLoginAuth()
        {
            // パラメーター作成
            var content = new Dictionary<string, string>();
            // These come from IsSyokuinMcsAuth or from the Login dialog, so one of those must run
            // before this method.
            content.Add("loginAppId", this.fcUserInfo.loginAppId);
            content.Add("loginAppPass", this.fcUserInfo.loginAppPass);
            // The pair is sent as an application/x-www-form-urlencoded body.
            FormUrlEncodedContent contentParams =  new FormUrlEncodedContent(content);
            dynamic responseObj;
            try
            {
                log.Debug("[DLL to MDLAPI SetApiLoginAuth request start]");
                log.Debug("loginAppId:" + this.fcUserInfo.loginAppId);
                // The password is written to the log only as a fixed mask.
                log.Debug("loginAppPass:********");
                log.Debug("[DLL to MDL SetApiLoginAuth request end]");
                // ApiURLにリクエストする
                GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                // The endpoint URL comes from the SetApiLoginAuth application setting.
                responseObj = await getApiResponse.GetResponse(Properties.Settings.Default.SetApiLoginAuth, contentParams);

                // Result code "00000" means success. Any other code shows the Login dialog and
                // calls this method again, so it repeats until authentication succeeds or
                // ShowLogin throws on error or cancel.
                if(responseObj.result.responseResultCodeField == "00000")
                {
                    // 認証情報を格納
                    this.fcUserInfo.sessionId = responseObj.sessionId;
                    // sessionId is used by every later API call, and stationId is sent when
                    // registering a client.
                    this.fcUserInfo.stationId = responseObj.stationId;
                }
                else
                {
                    // ログイン画面を表示する
                    ShowLogin();
                    
                    // 再度リクエスト
                    await SetApiLoginAuth();
                }

            }
            catch(Exception)
            {
                // Exceptions are rethrown unchanged to the entry point.
                throw;
            }
        }

        /// <summary>
        ///　ユーザー情報取得依頼(b-3)MCS-Web-API-204
        ///  患者の一覧を取得
        /// </summary>
        public async Task GetUserInfo()
        {
            // パラメーター作成
            var content = new Dictionary<string, string>();
            // sessionId is only present after SetApiLoginAuth has succeeded.
            content.Add("sessionId", this.fcUserInfo.sessionId);
            content.Add("loginAppId", this.fcUserInfo.loginAppId);
            FormUrlEncodedContent contentParams =  new FormUrlEncodedContent(content);
            dynamic responseObj;
            try
            {
                log.Debug("[DLL to MDLAPI GetClientGraph request start]");
                log.Debug("sessionId:" + this.fcUserInfo.sessionId);
                log.Debug("loginAppId:" + this.fcUserInfo.loginAppId);
                log.Debug("[DLL to MDLAPI GetClientGraph request end]");
                // ApiURLにリクエストする
                GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                // The endpoint URL comes from the GetClientGraph setting.
                responseObj = await getApiResponse.GetResponse(Properties.Settings.Default.GetClientGraph, contentParams);

                // Any result code other than "00000" throws; on success the userInfo list from the
                // response replaces kanjaInfo.
                if(responseObj.result.responseResultCodeField != "00000")
                {
                    throw new Exception();
                }

                // レスポンスをセットする
                this.kanjaInfo =  responseObj.userInfo;
            }
            catch(Exception)
            {
                throw;
            }

        }


        /// <summary>
        ///　タイムラインＩＤ一覧取得依頼(b-4)MCS-Web-API-205
        ///  　患者のタイムラインを検索して取得
        /// </summary>
        public async Task GetTimeLineId()
        {
            // パラメーター作成
            var content = new Dictionary<string, string>();
            // The session and the user's MCS ID select whose timelines are listed.
            content.Add("sessionId", this.fcUserInfo.sessionId);
            content.Add("targetUserUid", this.riyosyaInfo.mcsUserUid);
            FormUrlEncodedContent contentParams =  new FormUrlEncodedContent(content);
            dynamic responseObj;
            try
            {
                log.Debug("[DLL to MDLAPI GetProjectList request start]");
                log.Debug("sessionId:" + this.fcUserInfo.sessionId);
                log.Debug("targetUserUid:" + this.riyosyaInfo.mcsUserUid);
                log.Debug("[DLL to MDLAPI GetProjectList request end]");
                // ApiURLにリクエストする
                GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                // The endpoint URL comes from the GetProjectList setting.
                responseObj = await getApiResponse.GetResponse(Properties.Settings.Default.GetProjectList, contentParams);

                // Any result code other than "00000" throws; on success the project value from the
                // response replaces timeLineId.
                if(responseObj.result.responseResultCodeField != "00000")
                {
                    throw new Exception();
                }

                // レスポンスをセットする
                this.timeLineId = responseObj.project;
            }
            catch(Exception)
            {
                throw;
            }
        }

        /// <summary>
        ///　タイムライン情報取得依頼(b-5)MCS-Web-API-208  
        ///  　患者のタイムライン情報を取得
        /// </summary>
        public async Task GetTimeLineMessage()
        {
            // パラメーター作成
            var content = new Dictionary<string, string>();
            // This call needs sessionId from SetApiLoginAuth and mcsUserUid from IsRiyosyaMcsAuth.
            content.Add("sessionId", this.fcUserInfo.sessionId);
            content.Add("targetUserUid", this.riyosyaInfo.mcsUserUid);
            // The timeline ID is read from timeLineId, so GetTimeLineId must have succeeded first.
            content.Add("timeline_id", this.timeLineId.timeline_c1_idField);
            // The date range is passed through exactly as it arrived in the request.
            content.Add("startYMD", this.fcToMcsRequest.startYMD);
            content.Add("endYMD", this.fcToMcsRequest.endYMD);
            FormUrlEncodedContent contentParams =  new FormUrlEncodedContent(content);
            dynamic responseObj;
            try
            {
                // ApiURLにリクエストする
                GetApiResponse getApiResponse = new GetApiResponse(fcToMcsResponse);
                // The endpoint URL comes from the GetTimeLineMessage setting.
                responseObj = await getApiResponse.GetResponse(Properties.Settings.Default.GetTimeLineMessage, contentParams);

                // Any result code other than "00000" throws; on success the message list from the
                // response replaces timeLineMessage.
                if(responseObj.result.responseResultCodeField != "00000")
                {
                    throw new Exception();
                }

                // レスポンスをセットする
                this.timeLineMessage = responseObj.message;
            }
            catch(Exception)
            {
                throw;
            }
            
        }


        /// <summary>
        ///　クライアント情報登録要求(b-35)MCS-Web-API-217  
        ///  　新規クライアント情報の作成をMCSシステム上に行う
        /// </summary>
        public async Task SetClientInfoAPI(ProviderMain owner)
        {
            // パラメーター作成
            cAdo AdoObj_Seq = fc.AdoObj_Seq;
            // The user record is read again here so the registration fields come straight from
            // M_利用者_個人.
            AdoObj_Seq.GetRs_SelectAll("M_利用者_個人", String.Format("[更新キー] = '{0}'", (owner.fcToMcsRequest.riyosyaUpdateKey ?? "").Replace("'", "''")), "");
            // Only the exact value "男性" maps to "M"; every other value, including an empty one, is
            // sent as "F".
            string sex = AdoObj_Seq.GetString("性別") == "男性" ? "M" : "F";
            
            // Fields are added in order, and no network call is made if the birth date check below
            // returns early.
            var content = new Dictionary<string, string>();
            content.Add("sessionId", owner.fcUserInfo.sessionId);
            content.Add("firstName", AdoObj_Seq.GetString("名"));
            content.Add("lastName", AdoObj_Seq.GetString("姓"));
            content.Add("firstKanaName", AdoObj_Seq.GetString("名_ﾌﾘｶﾞﾅ"));
            content.Add("lastKanaName", AdoObj_Seq.GetString("姓_ﾌﾘｶﾞﾅ"));
            // This keeps the first 10 characters and swaps slashes for hyphens, so "2001/02/03
            // 0:00:00" is sent as "2001-02-03". A value shorter than 10 characters is reported
            // through the error flag, and nothing is sent.
            string birthDate = AdoObj_Seq.GetString("生年月日");
            if(birthDate == null || birthDate.Length < 10)
            {
                // This early return sits outside the try, so the flag is set directly; the caller
                // sees only the flag.
                owner.isChoosePatientErr.isChoosePatientErr = true;
                return;
            }
            content.Add("birthDate", birthDate.Remove(10).Replace("/", "-"));
            // sex is the M or F code worked out above.
            content.Add("sex", sex);
            content.Add("zipCode", AdoObj_Seq.GetString("住所_郵便番号"));
            content.Add("phoneNumber", AdoObj_Seq.GetString("電話番号"));
            // stationId is the one stored by SetApiLoginAuth.
            content.Add("stationId", owner.fcUserInfo.stationId);
            content.Add("prefecture", AdoObj_Seq.GetString("住所_都道府県"));
            // The three address parts are joined with no separator between them.
            content.Add("address", AdoObj_Seq.GetString("住所_市区町村")　+ AdoObj_Seq.GetString("住所_その他") + AdoObj_Seq.GetString("住所_その他2"));

            FormUrlEncodedContent contentParams =  new FormUrlEncodedContent(content);
            dynamic responseObj;
            try
            {
                log.Debug("[DLL to MDLAPI setClientInfo request start]");
                log.Debug("sessionId:" + owner.fcUserInfo.sessionId);
                log.Debug("firstName:" + AdoObj_Seq.GetString("名"));
                log.Debug("lastName:" + AdoObj_Seq.GetString("姓"));
                log.Debug("firstKanaName:" + AdoObj_Seq.GetString("名_ﾌﾘｶﾞﾅ"));
                log.Debug("lastKanaName:" + AdoObj_Seq.GetString("姓_ﾌﾘｶﾞﾅ"));
                // Replacing slashes before truncating gives the same first 10 characters as the
                // request, because each slash becomes one hyphen.
                log.Debug("birthDate:" + AdoObj_Seq.GetString("生年月日").Replace("/", "-").Remove(10));
                log.Debug("sex:" + sex);
                log.Debug("zipCode:" + AdoObj_Seq.GetString("住所_郵便番号"));
                log.Debug("phoneNumber:" + AdoObj_Seq.GetString("電話番号"));
                log.Debug("stationId:" + owner.fcUserInfo.stationId);
                log.Debug("prefecture:" + AdoObj_Seq.GetString("住所_都道府県"));
                log.Debug("address:" + AdoObj_Seq.GetString("住所_市区町村")　+ AdoObj_Seq.GetString("住所_その他") + AdoObj_Seq.GetString("住所_その他2"));                
                log.Debug("[DLL to MDLAPI setClientInfo request end]");
                // ApiURLにリクエストする
                GetApiResponse getApiResponse = new GetApiResponse(owner.fcToMcsResponse);
                // The endpoint URL comes from the SetClientInfo setting.
                responseObj = await getApiResponse.GetResponse(Properties.Settings.Default.SetClientInfo, contentParams);

                // On "00000" the returned userId becomes the user's MCS ID and is saved through
                // RegistMcsUserUid; any other code goes to the catch below.
                if(responseObj.result.responseResultCodeField != "00000")
                {
                    throw new Exception();
                }

                // レスポンスをセットする
                owner.riyosyaInfo.mcsUserUid =  responseObj.userId;

                // 取得したMCSのユーザＩＤを登録する
                RegistMcsUserUid(owner);

            }
            catch(Exception)
            {
                // All failures, including the database write, end here without rethrowing, so
                // mcsShare must check this flag after the call.
                owner.isChoosePatientErr.isChoosePatientErr = true;
            }
        }
        
        /// <summary>
        /// MCSコードをM_利用者_個人にセットする
        /// </summary>
        public void RegistMcsUserUid(ProviderMain owner)
        {
            // Only AdoObj_Upd is used for the write.
            cAdo AdoObj_Seq = fc.AdoObj_Seq;
            cAdo AdoObj_Upd = fc.AdoObj_Upd;
            // The record is selected by the same quoted and escaped update key used for the reads.
            AdoObj_Upd.GetRs_Update("M_利用者_個人", String.Format("[更新キー] = '{0}'", (owner.fcToMcsRequest.riyosyaUpdateKey ?? "").Replace("'", "''")));

            // The ID saved here makes IsRiyosyaMcsAuth return true on later runs, so registration
            // is skipped then.
            AdoObj_Upd.SetString("McsUserUid", owner.riyosyaInfo.mcsUserUid);
            // The change is written only when Update is called after SetString.
            AdoObj_Upd.Update();
        }
        /// <summary>
        /// ログイン画面を表示する
        /// </summary>
        public void ShowLogin()
        {
            // The dialog receives this instance, and its outcome is read back only through the
            // flag fields.
            Login login = new Login(this);
            login.setForm(this.fcUserInfo.name);
            // ShowDialog blocks until the user closes the login form.
            login.ShowDialog();
            // A login error set during the dialog throws, and the calling entry point's catch ends
            // the run.
            if(isLoginErr.isLoginErr)
            {
                // 利用者の患者指定がエラーの場合、終了
                throw new Exception();
            }
            // A cancel ends the run the same way; the flag is not cleared before the dialog is
            // shown here.
            if(isCancel.isCancel)
            {
                // 利用者の患者指定のキャンセルの場合、終了
                throw new Exception();
            }
        }
        // フラグ初期化
        public IsCancel isCancel = new IsCancel();
        /// <summary>
        /// The flags are objects rather than bools, so this class and the dialogs that receive this
        /// instance test the same values.
        /// </summary>
        public IsLoginErr isLoginErr = new IsLoginErr();
        /// <summary>
        /// This flag is set by SetClientInfoAPI and tested by mcsShare.
        /// </summary>
        public IsChoosePatientErr isChoosePatientErr = new IsChoosePatientErr();
        /// <summary>
        /// This flag is tested by mcsShare after the AddTimeline dialog closes.
        /// </summary>
        public IsAddTimelineErr isAddTimelineErr = new IsAddTimelineErr();
        // パラメータ初期化
        public FcToMcsRequest fcToMcsRequest = new FcToMcsRequest();
        /// <summary>
        /// This single object is handed to every GetApiResponse, which records result codes and
        /// messages on it, and it is what both entry points return.
        /// </summary>
        public FcToMcsResponse fcToMcsResponse = new FcToMcsResponse();
        // FC担当者情報初期化
        public fcUserInfo fcUserInfo = new fcUserInfo();
        // 利用者情報初期化
        public riyosyaInfo riyosyaInfo = new riyosyaInfo();
        // クライアント情報初期化
        public List<kanjaInfo> kanjaInfo = new List<kanjaInfo>(); 
        // タイムラインＩＤ情報
        public project timeLineId = new project();
        // タイムライン情報
        public List<timeline_message> timeLineMessage = new List<timeline_message>();

    }
}
