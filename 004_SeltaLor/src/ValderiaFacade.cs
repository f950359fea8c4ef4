/*
 * Serves as the entry point for a WinForms host. It prepares settings, tries a silent login with
 * the account the host keeps, and then shows a modal navigation window that starts at the claim
 * page or at a login page leading to it. The account moves to and from the host through three
 * static events, which are raised with a null sender. The password is exchanged as DPAPI-encrypted
 * Base64 for the current Windows user.
 */
using System;
using System.Security.Cryptography;
using System.Text;
using System.Windows;
using System.Windows.Navigation;
using SeltaLor.Properties;
using SeltaLor.ViewModels;
using SeltaLor.Views;
using SeltaLorProvider.Transmission;

namespace SeltaLor
{
    /// <summary>
    /// 請求伝送の窓口（施設版などのWinFormsのプログラムから使う）。
    /// 伝送のアカウントは呼出し側が保管し、イベントで受け渡します（パスワードは暗号化したもの）。
    /// </summary>
    public class ValderiaFacade
    {
        /// <summary>ログインできた時（呼出し側はアカウントを保管する）</summary>
        public static event EventHandler<AccountEventArgs> AccountLoggedIn;

        /// <summary>保管されたアカウントでログインできなかった時</summary>
        public static event EventHandler<AccountEventArgs> AccountLoginFailed;

        /// <summary>保管されたアカウントが要る時（呼出し側が引数に設定する）</summary>
        public static event EventHandler<AccountEventArgs> BackupAccountNeeded;

        /// <summary>
        /// 請求ファイルを送信する画面を開き、閉じられるまで待ちます。
        /// 未ログインなら保管されたアカウントでログインし、できなければログイン画面から始めます。
        /// </summary>
        public void ShowClaimPage(string[] claimFiles)
        {
            Settings.Default.UpgradeIfRequired();
            Settings.Default.ApplyToSeltaLorProvider();
            if (!Session.Instance.IsAuthorized)
                LoginWithBackupAccount();

            // A process has only one WPF Application. It is created on the first call with
            // OnExplicitShutdown, so closing the window leaves it running for later calls.
            if (Application.Current == null)
                new App { ShutdownMode = ShutdownMode.OnExplicitShutdown };
            var window = new NavigationWindow { Width = 1000, Height = 720 };
            Application.Current.MainWindow = window;
            var claimPage = new ClaimPage(claimFiles);
            // The claim page is built either way; LoginPage navigates to it after a successful
            // login.
            window.Navigate(Session.Instance.IsAuthorized ? claimPage : new LoginPage(claimPage));
            window.ShowDialog();
        }

        /// <summary>
        /// 呼出し側が保管するアカウントでログインします。認証されなければ<see cref="AccountLoginFailed"/>を通知します。
        /// </summary>
        internal static void LoginWithBackupAccount()
        {
            var account = new AccountEventArgs();
            // Handlers fill CorpId, LoginId and EncryptedPassword on this shared args object. With
            // no handler attached, everything stays empty and the method returns below.
            BackupAccountNeeded?.Invoke(null, account);
            // LoginId is not checked here; an empty CorpId or password counts as no stored
            // account.
            if (string.IsNullOrEmpty(account.CorpId) || string.IsNullOrEmpty(account.EncryptedPassword))
                return;

            // Turned on before the attempt and turned off again only in the catch below.
            Session.Instance.IsAutoLoginMode = true;
            try
            {
                // Reverses Login's encoding: Base64 to bytes, a DPAPI unprotect for the current
                // Windows user, then UTF-8 to text.
                Login(account.CorpId, account.LoginId, Encoding.UTF8.GetString(
                    ProtectedData.Unprotect(Convert.FromBase64String(account.EncryptedPassword), null, DataProtectionScope.CurrentUser)));
            }
            catch (Exception ex) when (ex is ValderiaResponseException || ex is CryptographicException)
            {
                // Only ValderiaResponseException or CryptographicException becomes
                // AccountLoginFailed, which gets the same args the host filled. Other exceptions,
                // such as a FormatException from a malformed Base64 string, reach the caller.
                Session.Instance.IsAutoLoginMode = false;
                AccountLoginFailed?.Invoke(null, account);
            }
        }

        /// <summary>
        /// ログインし、呼出し側にアカウントを通知します。
        /// </summary>
        internal static void Login(string corpId, string loginId, string password)
        {
            // This call must succeed first. If it throws, nothing is encrypted and AccountLoggedIn
            // is not raised, so the host receives only accounts that logged in.
            Session.Instance.Unauthorized.Login(corpId, loginId, password);
            // Uses no extra entropy and CurrentUser scope, matching the Unprotect call in
            // LoginWithBackupAccount.
            var encrypted = ProtectedData.Protect(Encoding.UTF8.GetBytes(password), null, DataProtectionScope.CurrentUser);
            AccountLoggedIn?.Invoke(null, new AccountEventArgs { CorpId = corpId, LoginId = loginId, EncryptedPassword = Convert.ToBase64String(encrypted) });
        }
    }
}
