/*
 * Turns a ProgressOfficeListsResult into two bindable lists of document summaries, one built from
 * shinsa_kekka_list and one from shiharai_tsuchi_list, and rebuilds both each time ListSet takes a
 * new value. Most command handlers cast their parameter to an int id or a DocumentSummary, build a
 * request from the session's access token (and usually the selected office id), call ProgressPost,
 * and pass the downloaded stream to FileUtility. Reloading goes through an outside command
 * supplied by SetRefillCommand. A changingTab flag gates it, so a selection change causes a refill
 * only after StartChangingTab has run, and the flag is cleared after each attempt.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Input;
using SeltaLor.Infrastructure;
using SeltaLor.Views;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;

namespace SeltaLor.ViewModels
{
    public class ProgressMonthControlViewModel : ContainerViewModelBase
    {
        /// <summary>
        /// Backing field for ListSet; replacing it through the property also refreshes
        /// ValderiaMapList and both summary collections.
        /// </summary>
        private ProgressOfficeListsResult listSet;

        private bool titleVisible = true;
        private BatchedObservableCollection<DocumentSummaryInfo> reviewDocumentSummaryInfos;
        private BatchedObservableCollection<DocumentSummaryInfo> paymentDocumentSummaryInfos;

        private ICommand refillCommand;

        public ProgressOfficeListsResult ListSet
        {
            get { return this.listSet; }
            set
            {
                // ValderiaMapList is notified and the summaries are rebuilt only when
                // SetAndRaisePropertyChanged returns true.
                if (SetAndRaisePropertyChanged(ref this.listSet, value))
                {
                    // ValderiaMapList has no setter and is computed from ListSet, so its change
                    // notification has to be raised by hand here.
                    RaisePropertyChanged(() => ValderiaMapList);
                    SetDocumentSummarySources();
                }
            }
        }

        public bool TitleVisible
        {
            get { return this.titleVisible; }
            set { this.SetAndRaisePropertyChanged<bool>(ref this.titleVisible, value); }
        }

        public ValderiaMap[] ValderiaMapList
        {
            // Yields null rather than an empty array while no ListSet is loaded.
            get { return (this.ListSet == null ? null : this.ListSet.valderia_map_list); }
        }

        public BatchedObservableCollection<DocumentSummaryInfo> ReviewDocumentSummaryInfos
        {
            get { return this.reviewDocumentSummaryInfos; }
            set { this.SetAndRaisePropertyChanged<BatchedObservableCollection<DocumentSummaryInfo>>(ref this.reviewDocumentSummaryInfos, value); }
        }

        public BatchedObservableCollection<DocumentSummaryInfo> PaymentDocumentSummaryInfos
        {
            get { return this.paymentDocumentSummaryInfos; }
            set { this.SetAndRaisePropertyChanged<BatchedObservableCollection<DocumentSummaryInfo>>(ref this.paymentDocumentSummaryInfos, value); }
        }

        public ICommand ShowClaimDetailCommand { get; protected set; }
        public ICommand DownloadClaimFileCommand { get; protected set; }
        public ICommand CancelClaimCommand { get; protected set; }
        public ICommand ShowPreCheckCommand { get; protected set; }
        public ICommand DownloadErrorFileCommand { get; protected set; }
        public ICommand DownloadCsvCommand { get; protected set; }
        public ICommand DownloadPdfCommand { get; protected set; }
        public ICommand StartChangingTabCommand { get; protected set; }
        public ICommand RequireRefillCommand { get; protected set; }

        public ProgressMonthControlViewModel()
        {
            // These handlers cast their object parameter, so the binding must supply an int for
            // the claim commands and a DocumentSummary for the CSV and PDF commands; any other
            // type makes the cast throw InvalidCastException.
            ShowClaimDetailCommand = new RelayCommand<object>(ShowClaimDetail);
            DownloadClaimFileCommand = new RelayCommand<object>(DownloadClaimFile);
            CancelClaimCommand = new RelayCommand<object>(CancelClaim);
            ShowPreCheckCommand = new RelayCommand<object>(ShowPreCheck);
            DownloadErrorFileCommand = new RelayCommand<object>(DownloadErrorFile);
            DownloadCsvCommand = new RelayCommand<object>(DownloadCsv);
            DownloadPdfCommand = new RelayCommand<object>(DownloadPdf);

            StartChangingTabCommand = new RelayCommand(StartChangingTab);
            // Meant to be bound to a SelectionChanged event; the args are inspected in
            // RequireRefill to find the TabControl and its selected index.
            RequireRefillCommand = new RelayCommand<System.Windows.Controls.SelectionChangedEventArgs>(RequireRefill);
        }

        /// <summary>
        /// The command is later executed with a tab index; while it is null, every refill attempt
        /// does nothing.
        /// </summary>
        public void SetRefillCommand(ICommand command)
        {
            this.refillCommand = command;
        }

        /// <summary>
        /// New collection instances are assigned on every call instead of clearing the old ones, so
        /// bindings receive a fresh object. With a null ListSet both stay empty. Items are grouped
        /// by kind rather than by source entry. For example, two shinsa_kekka_list entries that
        /// both have a valid zogenhyo, where only the first has a valid henrei_ichiranhyo, give
        /// three items: zogenhyo, zogenhyo, henrei.
        /// </summary>
        protected void SetDocumentSummarySources()
        {
            ReviewDocumentSummaryInfos = new BatchedObservableCollection<DocumentSummaryInfo>();
            PaymentDocumentSummaryInfos = new BatchedObservableCollection<DocumentSummaryInfo>();

            if (this.ListSet == null)
                return;

            // Items are gathered in a plain list first so that each batched collection receives
            // them in a single AddRange.
            List<DocumentSummaryInfo> summaryList = new List<DocumentSummaryInfo>();
            // Each shinsa_kekka_list entry adds at most one document of each kind, and
            // ExcludeEmpty drops null or invalid ones before they are wrapped with a title.
            summaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shinsa_kekka_list
                        .Select(sk => sk.shinsa_kettei_zogenhyo)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "審査決定増減表",
                        DocumentSummary = ds
                    }));
            summaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shinsa_kekka_list
                        .Select(sk => sk.henrei_ichiranhyo)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "返戻（保留）一覧表",
                        DocumentSummary = ds
                    }));
            summaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shinsa_kekka_list
                        .Select(sk => sk.shinsa_zogen_tanisu_tsuchisho)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "審査増減単位数通知",
                        DocumentSummary = ds
                    }));

            ReviewDocumentSummaryInfos.AddRange(summaryList);

            // The payment side follows the same pattern, with four document kinds taken from
            // shiharai_tsuchi_list in this order.
            List<DocumentSummaryInfo> paymentSummaryList = new List<DocumentSummaryInfo>();
            paymentSummaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shiharai_tsuchi_list
                        .Select(st => st.shiharai_kettei_tsuchisho)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "支払決定額通知書",
                        DocumentSummary = ds
                    }));
            paymentSummaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shiharai_tsuchi_list
                        .Select(st => st.shiharai_kettei_uchiwakesho)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "支払決定額内訳書",
                        DocumentSummary = ds
                    }));
            paymentSummaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shiharai_tsuchi_list
                        .Select(st => st.kago_kettei_tsuchisho)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "過誤決定通知書",
                        DocumentSummary = ds
                    }));
            paymentSummaryList.AddRange(
                ExcludeEmpty(
                    this.listSet.shiharai_tsuchi_list
                        .Select(st => st.saishinsa_tsuchisho)
                    )
                .Select(ds =>
                    new DocumentSummaryInfo()
                    {
                        Title = "再審査決定通知書",
                        DocumentSummary = ds
                    }));

            PaymentDocumentSummaryInfos.AddRange(paymentSummaryList);
        }

        protected void ShowClaimDetail(object parameter)
        {
            // This is an unboxing cast, so the parameter must be a boxed int exactly; a boxed long
            // or a numeric string throws.
            int id = (int)parameter;

            NavigationHelper.Navigate(new ProgressClaimDetailPage(id), null);
        }

        protected void DownloadClaimFile(object parameter)
        {
            int id = (int)parameter;
            // The request is authorised by the session's access token and scoped to the currently
            // selected office.
            var param = new ProgressClaimDownloadParameter(this.Session.User.AccessToken, this.Session.SelectedOffice.Id)
            {
                kokuhoseikyu_data_id = id,
            };

            FileDownloadResult result;
            // The main window is blocked only while the request runs. The blocker is disposed
            // before the save or open step, so that step runs with the UI unblocked.
            using (UIBlocker blocker = new UIBlocker(ApplicationInfoService.MainWindow))
            {
                ProgressPost post = new ProgressPost();
                result = post.DownloadClaim(param);
            }

            FileUtility.SaveOrOpenDownloadFile(result.ContentStream, result.FileName, this.Session.WorkDirectory);
        }

        protected void CancelClaim(object parameter)
        {
            // Any answer other than true, including null, returns before a request is sent.
            if (MessageBoxService.ShowYesNo(Messages.Action.Confirm("請求の取消を要求")) != true)
                return;
            
            int id = (int)parameter;
            var param = new ProgressClaimCancelParameter(this.Session.User.AccessToken, this.Session.SelectedOffice.Id)
            {
                kokuhoseikyu_data_id = id,
            };
            
            using (UIBlocker blocker = new UIBlocker(ApplicationInfoService.MainWindow))
            {
                ProgressPost post = new ProgressPost();
                post.CancelClaim(param);
            }

            // Shown only after the cancel call returns without throwing and the UI blocker has
            // been released.
            MessageBoxService.ShowInformation(SeltaLor.Infrastructure.Messages.Action.Completed("取消要求"));

            // Arms changingTab and passes tab index 0 to the refill command, so the list is
            // reloaded after the cancel request.
            this.StartChangingTab();
            this.RequireRefill(0);
        }

        protected void ShowPreCheck(object parameter)
        {
            int id = (int)parameter;

            NavigationHelper.Navigate(new ProgressPreCheckInfoPage(id), null);
        }

        protected void DownloadErrorFile(object parameter)
        {
            int id = (int)parameter;
            // Unlike the other requests, this parameter carries only the access token and no
            // office id.
            var param = new ProgressErrorDownloadParameter(this.Session.User.AccessToken)
            {
                kokuhoseikyu_data_id = id,
            };

            FileDownloadResult result;
            using (UIBlocker blocker = new UIBlocker(ApplicationInfoService.MainWindow))
            {
                ProgressPost post = new ProgressPost();
                result = post.DownloadError(param);
            }

            FileUtility.SaveOrOpenDownloadFile(result.ContentStream, result.FileName, this.Session.WorkDirectory);
        }

        protected void DownloadCsv(object parameter)
        {
            // document_kind and tsuchibunsho_number are what the server receives to identify the
            // document.
            var summary = (DocumentSummary)parameter;
            var param = new ProgressDownloadCsvParameter(this.Session.User.AccessToken, this.Session.SelectedOffice.Id)
            {
                document_kind = summary.document_kind,
                tsuchibunsho_number = summary.tsuchibunsho_number,
            };

            FileDownloadResult result;
            using (UIBlocker blocker = new UIBlocker(ApplicationInfoService.MainWindow))
            {
                ProgressPost post = new ProgressPost();
                result = post.DownloadCsv(param);
            }

            FileUtility.SaveOrOpenDownloadFile(result.ContentStream, result.FileName, this.Session.WorkDirectory);
        }

        protected void DownloadPdf(object parameter)
        {
            var summary = (DocumentSummary)parameter;
            var param = new ProgressDownloadPdfParameter(this.Session.User.AccessToken, this.Session.SelectedOffice.Id)
            {
                document_kind = summary.document_kind,
                tsuchibunsho_number = summary.tsuchibunsho_number,
            };

            // Unlike the other download handlers, this call is not wrapped in a UIBlocker, so the
            // window stays interactive while it runs.
            ProgressPost post = new ProgressPost();
            var result = post.DownloadPdf(param);

            FileUtility.SaveOrOpenDownloadFile(result.ContentStream, result.FileName, this.Session.WorkDirectory);
        }

        /// <summary>
        /// Set by StartChangingTab and cleared by RequireRefill, so one arming permits at most one
        /// refill attempt.
        /// </summary>
        private bool changingTab = false;
        private void StartChangingTab()
        {
            changingTab = true;
        }

        protected void RequireRefill(System.Windows.Controls.SelectionChangedEventArgs args)
        {
            // SelectionChanged is a bubbling routed event, so it can also arrive from nested
            // selectors such as a ListBox; only a TabControl source continues.
            var tab = args.Source as System.Windows.Controls.TabControl;
            if (tab == null)
                return;

            this.RequireRefill(tab.SelectedIndex);
        }

        /// <summary>
        /// Both overloads end up here, the event path with the tab's SelectedIndex and CancelClaim
        /// with 0. For example, after StartChangingTab, a first SelectionChanged with index 2
        /// executes the command with 2, and a second event returns early because the flag was
        /// already cleared.
        /// </summary>
        protected void RequireRefill(int tabIndex)
        {
            if (!changingTab)
                return;

            try
            {
                // CanExecute is asked with null, while Execute below receives the tab index.
                if (this.refillCommand == null || !this.refillCommand.CanExecute(null))
                {
                    return;
                }

                this.refillCommand.Execute(tabIndex);
            }
            finally
            {
                // Runs even when the command is missing, cannot execute or throws, so the flag
                // never stays set and later selection changes cannot trigger stray refills.
                changingTab = false;
            }
        }

        protected static IEnumerable<DocumentSummary> ExcludeEmpty(IEnumerable<DocumentSummary> summaries)
        {
            // A summary is kept only if it is non-null and its IsValid is true; null entries are
            // tested first so IsValid is never read on null.
            return summaries.Where(s => s != null && s.IsValid);
        }

        /// <summary>
        /// Row item for the summary lists, pairing a display title with the DocumentSummary that
        /// the CSV and PDF commands receive.
        /// </summary>
        public class DocumentSummaryInfo
        {
            private string title;
            private DocumentSummary documentSummary;
            private bool countVisible;

            public string Title
            {
                get { return this.title; }
                set { this.title = value; }
            }

            public DocumentSummary DocumentSummary
            {
                get { return this.documentSummary; }
                set { this.documentSummary = value; }
            }

            public bool CountVisible
            {
                get { return this.countVisible; }
                set { this.countVisible = value; }
            }

            public DocumentSummaryInfo()
            {
                // CountVisible starts as true, and nothing in this class sets it to false.
                this.CountVisible = true;
            }
        }
    }
}
