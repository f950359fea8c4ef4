/*
 * Drives a paged list of service cancellation records for the selected office. Every page load
 * goes through FillList, which clears CurrentList, posts a list request with an offset taken from
 * the current PagerCondition, and then stores the returned items, pager state, page index and
 * latest receive time. The refresh and first-page commands also ask the server to refresh its data
 * through RefreshAsync; Refresh waits for that, while the first-page command only logs a failure.
 * The CSV and PDF commands download a file for one record and pass it to FileUtility along with
 * the session work directory.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using System.Windows.Input;
using SeltaLor.Infrastructure;
using SeltaLor.Models;
using SeltaLor.Services;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;

namespace SeltaLor.ViewModels
{
    /// <summary>
    /// サービス終了情報画面用ViewModel
    /// </summary>
    public class ServiceEndPageViewModel : ContainerViewModelBase
    {
        /// <summary>
        /// サービス終了情報ページビュー用モデル初期化
        /// </summary>
        public ServiceEndPageViewModel()
        {
            // -1 means no page has been loaded yet. The previous and next commands stay disabled
            // until a fill sets PagerCondition.
            CurrentPageIndex = -1;

            // Only the previous and next commands get CanExecute predicates, and both of them read
            // PagerCondition.
            RefreshCommand = new RelayCommand<object>(Refresh);
            FillListFirstCommand = new RelayCommand<object>(FillListFirstAndRefresh);
            FillListPreviousCommand = new RelayCommand<object>(FillListPrevious, CanFillListPrevious);
            FillListNextCommand = new RelayCommand<object>(FillListNext, CanFillListNext);
            DownloadCsvCommand = new RelayCommand<object>(DownloadCsv);
            DownloadPdfCommand = new RelayCommand<object>(DownloadPdf);
        }

        /// <summary>
        /// 再読込コマンド
        /// </summary>
        /// <remarks>
        /// 一覧を先頭から読み込んだ後、最新情報取得の完了を待つ。
        /// </remarks>
        protected void Refresh(object parameterUnused)
        {
            // The list is filled synchronously first. The calling thread then blocks until the
            // server-side refresh task finishes, and a failure there is thrown here wrapped by
            // Wait in an AggregateException.
            FillListFirst(null);
            RefreshAsync().Wait();
        }
        /// <summary>
        /// 最新情報取得
        /// </summary>
        protected async Task RefreshAsync()
        {
            // Uses the session access token and selected office id, so an office must be selected.
            // ConfigureAwait(false) lets the rest of the method resume off the calling context.
            var parameter = new ServiceEndRefreshParameter(Session.User.AccessToken, Session.SelectedOffice.Id);
            var post = new ServiceEndPost();

            await post.RefreshAsync(parameter).ConfigureAwait(false);
        }

        /// <summary>
        /// 先頭を表示コマンド
        /// </summary>
        protected void FillListFirst(object parameterUnused)
        {
            FillList(0);
        }

        /// <summary>
        /// 先頭を表示コマンドで指示投入処理を行う
        /// </summary>
        protected void FillListFirstAndRefresh(object parameterUnused)
        {
            FillListFirst(parameterUnused);
            // The refresh is not awaited, so the command returns as soon as the first page is
            // shown. The continuation runs only if the refresh task faults, and hands the task to
            // the error logger.
            RefreshAsync().ContinueWith(App.ErrorFileLogger.WriteTaskException, TaskContinuationOptions.OnlyOnFaulted);
        }

        /// <summary>
        /// 前のページを表示コマンドが実行可能か
        /// </summary>
        protected bool CanFillListPrevious(object parameterUnused)
        {
            return (PagerCondition != null) && PagerCondition.HasPrevious;
        }
        /// <summary>
        /// 前のページを表示コマンド
        /// </summary>
        protected void FillListPrevious(object parameterUnused)
        {
            // From page index 0 this requests -1, which FillList rejects without touching the
            // list.
            FillList(CurrentPageIndex - 1);
        }

        /// <summary>
        /// 次のページを表示コマンドが実行可能か
        /// </summary>
        protected bool CanFillListNext(object parameterUnused)
        {
            return (PagerCondition != null) && PagerCondition.HasNext;
        }
        /// <summary>
        /// 次のページを表示コマンド
        /// </summary>
        protected void FillListNext(object parameterUnused)
        {
            FillList(CurrentPageIndex + 1);
        }

        /// <summary>
        /// Loads page newPageIndex and returns the server result, or null when the index is
        /// negative or no office is selected. The offset is the previous page size times the index:
        /// with limit 20, index 3 requests offset 60. Before any fill PagerCondition is null, so
        /// the offset is 0 whatever the index is.
        /// </summary>
        protected ServiceEndListResult FillList(int newPageIndex)
        {
            // A negative index is rejected before anything is cleared, so the current page stays
            // on screen.
            if (newPageIndex < 0)
                return null;

            // The list is emptied before the office check. With no usable office the screen shows
            // an empty list, while CurrentPageIndex and PagerCondition keep their old values.
            CurrentList.Clear();

            if (Session.SelectedOffice == null || Session.SelectedOffice.IsEmpty)
                return null;

            // パラメーター生成
            var parameter = new ServiceEndListParameter(Session.User.AccessToken, Session.SelectedOffice.Id)
            {
                // 表示最大件数 * 表示したいページ
                offset = ((PagerCondition != null) ? PagerCondition.limit : 0) * newPageIndex
            };

            // 送受信
            ServiceEndListResult result;
            // The two lambdas given to UIBlocker set and clear IsFilling. The blocker is disposed
            // once GetList returns, before the results are applied.
            using (new UIBlocker(ApplicationInfoService.MainWindow,
                                 () => { IsFilling = true; },
                                 () => { IsFilling = false; }))
            {
                var post = new ServiceEndPost();
                result = post.GetList(parameter);
            }

            // State is updated only after GetList succeeds. An exception from the request leaves
            // the list cleared and the old page index and pager in place.
            CurrentList.AddRange(result.service_cancel_info_list);
            PagerCondition = result.pager_condition;
            CurrentPageIndex = newPageIndex;
            LastReceivedAt = result.GetLatestReceiveDateAsDateTime();

            return result;
        }
        /// <summary>
        /// 受注番号関連CSVファイル出力
        /// </summary>
        protected void DownloadCsv(object parameter)
        {
            // The command parameter must be a ServiceCancelInfo; an object of any other type makes
            // this cast throw InvalidCastException.
            var info = (ServiceCancelInfo)parameter;
            var downloadParameter = ServiceEndDownloadCsvParameter.CreateFromEndInfo(
                Session.User.AccessToken, Session.SelectedOffice.Id, info);

            FileDownloadResult result;
            // No actions are given to UIBlocker here, so IsFilling is left unchanged during a
            // download.
            using (new UIBlocker(ApplicationInfoService.MainWindow))
            {
                var post = new ServiceEndPost();
                result = post.DownloadCsv(downloadParameter);
            }

            FileUtility.SaveOrOpenDownloadFile(
                result.ContentStream, result.FileName, Session.WorkDirectory);
        }
        /// <summary>
        /// 受注番号関連PDFファイル出力
        /// </summary>
        protected void DownloadPdf(object parameter)
        {
            // Follows the same flow as DownloadCsv, using the PDF parameter type and DownloadPdf.
            var info = (ServiceCancelInfo)parameter;
            var downloadParameter = ServiceEndDownloadPdfParameter.CreateFromEndInfo(
                Session.User.AccessToken, Session.SelectedOffice.Id, info);

            FileDownloadResult result;
            using (new UIBlocker(ApplicationInfoService.MainWindow))
            {
                var post = new ServiceEndPost();
                result = post.DownloadPdf(downloadParameter);
            }

            FileUtility.SaveOrOpenDownloadFile(
                result.ContentStream, result.FileName, Session.WorkDirectory);
        }
        #region プロパティ
        /// <summary>
        /// Readonly, so bindings keep one instance; FillList clears and refills this collection
        /// instead of replacing it.
        /// </summary>
        private readonly BatchedObservableCollection<ServiceCancelInfo> currentList = new BatchedObservableCollection<ServiceCancelInfo>();
        private DateTime? lastReceivedAt;
        private int currentPageIndex;
        private PagerCondition pagerCondition;
        private bool isFilling;


        /// <summary>
        /// 最終受信日時
        /// </summary>
        public DateTime? LastReceivedAt
        {
            get { return lastReceivedAt; }
            set { SetAndRaisePropertyChanged(ref lastReceivedAt, value, null); }
        }

        /// <summary>
        /// 表示中のページインデックス
        /// </summary>
        public int CurrentPageIndex
        {
            get { return currentPageIndex; }
            protected set { SetAndRaisePropertyChanged(ref currentPageIndex, value); }
        }

        /// <summary>
        /// 表示中の一覧情報
        /// </summary>
        public BatchedObservableCollection<ServiceCancelInfo> CurrentList
        {
            get { return currentList; }
        }
        /// <summary>
        /// ページャー情報
        /// </summary>
        public PagerCondition PagerCondition
        {
            get { return pagerCondition; }
            set { SetAndRaisePropertyChanged(ref pagerCondition, value); }
        }
        /// <summary>
        /// 一覧を更新中か
        /// </summary>
        public bool IsFilling
        {
            get { return isFilling; }
            set { SetAndRaisePropertyChanged(ref isFilling, value); }
        }
        #endregion
        #region コマンド
        /// <summary>
        /// 再読込コマンド
        /// </summary>
        public ICommand RefreshCommand { get; protected set; }

        /// <summary>
        /// 先頭を表示コマンド
        /// </summary>
        public ICommand FillListFirstCommand { get; protected set; }

        /// <summary>
        /// 前のページを表示コマンド
        /// </summary>
        public ICommand FillListPreviousCommand { get; protected set; }

        /// <summary>
        /// 次のページを表示コマンド
        /// </summary>
        public ICommand FillListNextCommand { get; protected set; }

        /// <summary>
        /// CSVダウンロードコマンド
        /// </summary>
        public ICommand DownloadCsvCommand { get; protected set; }

        /// <summary>
        /// PDFダウンロードコマンド
        /// </summary>
        public ICommand DownloadPdfCommand { get; protected set; }
        #endregion
    }
}
