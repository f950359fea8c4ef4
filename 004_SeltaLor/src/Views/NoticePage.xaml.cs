/*
 * Shows the selected office's notice list and reloads it on page load and whenever the selected
 * office changes.
 */
using System.Windows;
using SeltaLor.ViewModels;
using SeltaLor.Views.Shared;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;

namespace SeltaLor.Views
{
    /// <summary>
    /// お知らせ画面：選択中の事業所のお知らせの一覧（先頭のページ）を表示します。
    /// </summary>
    public partial class NoticePage : MainPageBase
    {
        public NoticePage()
        {
            InitializeComponent();
            SelectedOfficeChangedOnCurrent += (sender, e) => FillList();
        }

        protected override void PageLoaded(object sender, RoutedEventArgs e)
        {
            base.PageLoaded(sender, e);
            FillList();
        }

        private void FillList()
        {
            var session = Session.Instance;
            var result = session.SelectedOffice == null ? null
                : new NoticePost().GetList(new NoticeListParameter(session.User.AccessToken, session.SelectedOffice.Id));
            // The binding source is an anonymous object, so XAML paths must use oshirase_list and
            // LatestReceiveDate. Having no office or no result sets DataContext to null, which
            // clears the bindings.
            DataContext = result == null ? null : new { result.oshirase_list, LatestReceiveDate = result.GetLatestReceiveDateAsDateTime() };
        }
    }
}
