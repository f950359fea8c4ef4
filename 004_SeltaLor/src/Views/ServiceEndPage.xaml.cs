/*
 * Binds the service end view model and runs its FillListFirstCommand on page load and whenever the
 * selected office changes.
 */
using System.Windows;
using SeltaLor.ViewModels;
using SeltaLor.Views.Shared;

namespace SeltaLor.Views
{
    /// <summary>
    /// サービス終了情報画面：選択中の事業所のサービス終了情報を一覧します（<see cref="ServiceEndPageViewModel"/>）。
    /// </summary>
    public partial class ServiceEndPage : MainPageBase
    {
        private readonly ServiceEndPageViewModel viewModel = new ServiceEndPageViewModel();

        public ServiceEndPage()
        {
            InitializeComponent();
            DataContext = viewModel;
            // Execute is called directly, so the command's CanExecute is not checked.
            SelectedOfficeChangedOnCurrent += (sender, e) => viewModel.FillListFirstCommand.Execute(null);
        }

        protected override void PageLoaded(object sender, RoutedEventArgs e)
        {
            base.PageLoaded(sender, e);
            viewModel.FillListFirstCommand.Execute(null);
        }
    }
}
