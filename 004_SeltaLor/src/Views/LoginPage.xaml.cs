/*
 * Collects credentials, logs in through ValderiaFacade.Login, and moves on to the page it was
 * given.
 */
using System.Windows;
using System.Windows.Controls;
using SeltaLor.Properties;
using SeltaLor.Services;
using SeltaLor.Views.Shared;
using SeltaLorProvider;
using Unity;

namespace SeltaLor.Views
{
    /// <summary>
    /// ログイン画面（ログインできたら次の画面へ進む）
    /// </summary>
    public partial class LoginPage : MainPageBase
    {
        private readonly Page nextPage;

        public LoginPage(Page nextPage)
        {
            InitializeComponent();
            this.nextPage = nextPage;
            // Only the company and login IDs are prefilled from settings; the password must always
            // be typed.
            CorpIdBox.Text = Settings.Default.CorpId;
            LoginIdBox.Text = Settings.Default.LoginId;
        }

        public override bool CanLogout { get { return false; } }

        [Dependency]
        protected virtual IMessageBoxService MessageBoxService { get; set; }

        private void LoginClick(object sender, RoutedEventArgs e)
        {
            try
            {
                ValderiaFacade.Login(CorpIdBox.Text, LoginIdBox.Text, PasswordBox.Password);
            }
            catch (ValderiaException ex)
            {
                // Only ValderiaException is caught, which keeps the user on this page to retry;
                // other exceptions go to App's handler.
                MessageBoxService.ShowException(ex);
                return;
            }
            NavigationService.Navigate(nextPage);
        }
    }
}
