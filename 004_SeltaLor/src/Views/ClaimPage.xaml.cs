/*
 * Code-behind for the claim page. It lists the files passed in and binds a progress view model. It
 * reloads the selected office's progress list on page load, on office change, on the view model's
 * refill command and after each send. Sending needs a selected office and the user's confirmation,
 * posts all files in one request while the window is blocked, and then reports completion.
 */
using System.Linq;
using System.Windows;
using SeltaLor.Infrastructure;
using SeltaLor.Services;
using SeltaLor.ViewModels;
using SeltaLor.Views.Shared;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;
using Unity;

namespace SeltaLor.Views
{
    /// <summary>
    /// 請求画面：請求ファイルを選択中の事業所として送信し、その事業所の進捗予定表を表示します。
    /// </summary>
    public partial class ClaimPage : MainPageBase
    {
        private readonly ProgressMonthControlViewModel progress = new ProgressMonthControlViewModel();
        private readonly ClaimFileEntry[] claimFiles;

        public ClaimPage(string[] claimFiles)
        {
            InitializeComponent();
            this.claimFiles = claimFiles.Select(f => new ClaimFileEntry(f)).ToArray();
            FilesList.ItemsSource = this.claimFiles;
            // The tab index argument is ignored, so any refill reloads the whole list.
            progress.SetRefillCommand(new RelayCommand<object>(tabIndex => FillProgress()));
            DataContext = progress;
            SelectedOfficeChangedOnCurrent += (sender, e) => FillProgress();
        }

        [Dependency]
        protected virtual IMessageBoxService MessageBoxService { get; set; }

        protected override void PageLoaded(object sender, RoutedEventArgs e)
        {
            base.PageLoaded(sender, e);
            FillProgress();
        }

        private void FillProgress()
        {
            var session = Session.Instance;
            // With no selected office the list is cleared. Otherwise it is fetched synchronously
            // on the UI thread.
            progress.ListSet = session.SelectedOffice == null ? null
                : new ProgressPost().GetOfficeLists(new ProgressOfficeListsParameter(session.User.AccessToken, session.SelectedOffice.Id));
        }

        private void NoticeClick(object sender, RoutedEventArgs e)
        {
            NavigationService.Navigate(new NoticePage());
        }

        private void ServiceEndClick(object sender, RoutedEventArgs e)
        {
            NavigationService.Navigate(new ServiceEndPage());
        }

        private void SendClick(object sender, RoutedEventArgs e)
        {
            var session = Session.Instance;
            if (session.SelectedOffice == null)
            {
                MessageBoxService.ShowWarning(Messages.Validation.Required("事業所"));
                return;
            }
            if (!MessageBoxService.ShowYesNo(Messages.Action.Confirm("請求ファイルを送信")))
                return;

            // The blocker is disposed at the end of the using block even when Send throws.
            using (new UIBlocker(ApplicationInfoService.MainWindow))
            {
                var parameter = new ClaimSendParameter(session.User.AccessToken, session.SelectedOffice.Id) { plain = session.CanSendPlainFile };
                new ClaimPost().Send(parameter, claimFiles);
            }
            // Reached only when Send returns. An exception skips this message and the refill and
            // goes to App's unhandled-exception handler.
            MessageBoxService.ShowInformation(Messages.Action.Completed("請求ファイルの送信"));
            FillProgress();
        }
    }
}
