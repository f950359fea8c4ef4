/*
 * Holds the logged-in user's credentials, access token and usable offices, and handles login,
 * logout and silent re-login. Login authenticates first, then filters the returned offices against
 * SupportedOfficeNumberNames. It persists the corp and login IDs and then raises LoggedIn. The
 * constructor injects dependencies and registers LoginOnTokenExpired as a static callback on
 * ValderiaResponseException, which replays the stored credentials when a token expires. Logout
 * clears all state and raises LoggedOut.
 */
using SeltaLorProvider;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;
using SeltaLor.Behaviors;
using SeltaLor.Services;
using SeltaLor.ViewModels;
using System;
using System.Collections.Generic;
using System.Linq;
using Unity;
using SeltaLor.Properties;

namespace SeltaLor.Models
{
    /// <summary>
    /// The same instance is returned from Login as IAuthorized and from Logout as IUnauthorized, so
    /// callers switch views of one object rather than getting a new one.
    /// </summary>
    public class User : IAuthorized, IUnauthorized
    {
        /// <summary>
        /// ログイン成功後に発生するイベント。
        /// </summary>
        public event EventHandler LoggedIn;

        /// <summary>
        /// ログアウト後に発生するイベント。
        /// </summary>
        public event EventHandler LoggedOut;

        /// <summary>法人ID。</summary>
        public string CorpId { get; protected set; }

        /// <summary>ログインID。</summary>
        public string LoginId { get; protected set; }

        /// <summary>パスワード。</summary>
        protected string Password { get; set; }

        /// <summary>認証トークン。</summary>
        public string AccessToken { get; protected set; }

        /// <summary>操作可能な事業所の配列。</summary>
        public Office[] Offices { get; protected set; }

        /// <summary>
        /// サポートする事業所個別番号と事業所名の辞書。
        /// </summary>
        public SortedDictionary<string, string> SupportedOfficeNumberNames { get; set; }

        /// <summary>認証されているかどうかの真偽値。</summary>
        public bool IsAuthorized {
            get {
                // Authorization depends only on the token, so clearing AccessToken in Logout is
                // what ends the authorized state.
                return !string.IsNullOrEmpty(AccessToken);
            }
        }

         /// <summary>
         /// This is filled when the constructor calls BuildUp; it stays null for code that runs
         /// before that call.
         /// </summary>
         [Dependency]
        protected virtual IApplicationInfoService ApplicationInfoService { get; set; }

        /// <summary>
        /// <see cref="User"/>のインスタンスを初期化します。
        /// </summary>
        public User()
        {
            UnityInjector.Container.BuildUp(this);
            // The callback is a static field, so the most recently constructed User is the one
            // used for re-login across the process.
            ValderiaResponseException.LoginRequiredOnTokenExpired = LoginOnTokenExpired;
        }

        /// <summary>
        /// 記録局の認証を行います。
        /// </summary>
        /// <param name="corpId">法人ID。</param>
        /// <param name="loginId">ログインID。</param>
        /// <param name="password">パスワード。</param>
        /// <returns>
        /// 認証後の<see cref="IAuthorized"/>のインスタンス。
        /// </returns>
        /// <exception cref="ValderiaException">
        /// 認証に成功しましたが、サポートしている事業所が1軒も見つかりませんでした。
        /// </exception>
        public IAuthorized Login(string corpId, string loginId, string password)
        {
            // Authenticate stores the credentials and token as soon as the server accepts them. If
            // the office check below throws, the instance stays authorized.
            var loginResult = Authenticate(corpId, loginId, password);
            if (loginResult == null) {
                throw new ValderiaException("ログインに失敗しました。");
            }
            this.Offices = ConvertToSupportedOffices(loginResult.jigyosho_info_list);

            if (!this.Offices.Any()) {
                throw new ValderiaException("操作可能な事業所が1件もありません。\r\nスマート伝送のお申し込みが必要です。");
            }

            // Only the corp and login IDs are saved to user settings; the password is not.
            SeltaLor.Properties.Settings.Default.CorpId = CorpId;
            SeltaLor.Properties.Settings.Default.LoginId = LoginId;
            SeltaLor.Properties.Settings.Default.Save();

            // LoggedIn is raised only after the offices are set and the settings are saved, so
            // handlers can read both.
            if (LoggedIn != null) {
                LoggedIn(this, EventArgs.Empty);
            }

            return this;
        }

        protected LoginResult Authenticate(string corpId, string loginId, string password)
        {
            var param = new LoginParameter {
                hojin_id = corpId,
                login_id = loginId,
                password = password,
            };

            var loginReceiver = new LoginPost();
            var result = loginReceiver.Authenticate(param);
            // Fields change only on success, so a failed attempt leaves any earlier credentials
            // and token in place.
            if (result != null) {
                this.CorpId = corpId;
                this.LoginId = loginId;
                this.Password = password;
                this.AccessToken = result.access_token;
            }

            return result;
        }

        private Office[] ConvertToSupportedOffices(JigyoshoInfo[] jigyoshoInfos)
        {
            var offices = jigyoshoInfos.Select(j => new Office {
                Id = j.jigyosho_id,
                Number = j.jigyosho_number,
                Name = j.jigyosho_name,
            }).ToArray();

            // A null dictionary means no filtering. Otherwise only listed office numbers are kept,
            // and a non-empty mapped name replaces the server's name. For example, with
            // {"0001":"", "0002":"East"} and offices 0001 A, 0002 B and 0003 C, the result is 0001
            // A and 0002 East.
            if (this.SupportedOfficeNumberNames != null) {
                offices = offices.Where(o =>
                                        SupportedOfficeNumberNames.ContainsKey(o.Number))
                                 .ToArray();

                foreach (var office in offices) {
                    var name = SupportedOfficeNumberNames[office.Number];
                    if (!string.IsNullOrEmpty(name)) {
                        office.Name = name;
                    }
                }
            }

            return offices;
        }

        /// <summary>
        /// Returns null if there was never a token. Otherwise it replays the stored credentials.
        /// When Authenticate returns null, the fields are unchanged, so the previous token is
        /// returned.
        /// </summary>
        protected string LoginOnTokenExpired()
        {
            if (!this.IsAuthorized) {
                return null;
            }

            this.Authenticate(CorpId, LoginId, Password);
            return AccessToken;
        }

        /// <summary>
        /// ログアウトします。
        /// </summary>
        /// <returns>ログアウト後の<see cref="IUnauthorized"/>のインスタンス。</returns>
        public IUnauthorized Logout()
        {
            // The chained assignment clears the token and all three credential strings in one
            // statement, which makes IsAuthorized false.
            this.AccessToken = this.CorpId = this.LoginId = this.Password = null;
            this.Offices = null;

            if (LoggedOut != null) {
                LoggedOut(this, EventArgs.Empty);
            }

            return this;
        }
    }
}
