/*
 * Moves the application wizard in MainWindow's navigation frame forward, first running the checks
 * of the page being left. The current page's position in window.UriList decides the work. Steps 1
 * to 3 validate and store their input, and steps 2 and 3 put the office list and start year-month
 * into AppProperty. The move onto the last URI reads those values back, checks the S3 connection,
 * turns each office into a CsvRecord and uploads all of them as one CSV file. Any failed check
 * shows a message and returns before navigation, so the user stays on the same page.
 */
using WelroNo.Data;
using WelroNo.Data.Db;
using WelroNo.Data.Db.Entities;
using WelroNo.Data.Form;
using WelroNo.Models;
using WelroNo.Storage;
using WelroNo.ViewModels;
using WelroNo.Views;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Input;
using System.Windows.Navigation;

namespace WelroNo.Commands
{
    public class NextPageCommand : ICommand
    {
        public event EventHandler CanExecuteChanged;

        public bool CanExecute(object parameter)
        {
            return true;
        }

        public void RaiseCanExecuteChanged()
        {
            CanExecuteChanged?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Each branch that can fail returns before the shared navigation at the end. Only a fully
        /// successful step reaches GoForward or Navigate.
        /// </summary>
        public void Execute(object parameter)
        {
            // The main window's DataContext is read by reflection and cast with "as", so viewModel
            // is null if it is not a MainWindowViewModel.
            var viewModel = App.Current.MainWindow
             .GetType()
             .GetProperty("DataContext", System.Reflection.BindingFlags.IgnoreCase | System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic)
              .GetValue(App.Current.MainWindow, null) as MainWindowViewModel;

            var window = (MainWindow)App.Current.MainWindow;

            NavigationService navi = window.Navi;

            // index is the position of the page to go to. On the page at position 0 it becomes 1,
            // and case 1 checks the page still shown. If CurrentSource is not in the list,
            // FindIndex gives -1 and index becomes 0.
            var index = (window.UriList.FindIndex(p => p == navi.CurrentSource)) + 1;

            if (index < (window.UriList.Count))
            {
                // With N URIs, index N-1 means the move is onto the last page. This move submits
                // the form instead of validating a step.
                if (index == window.UriList.Count - 1)
                {
                    viewModel.IsEnabledExitButton = false;

                    // 法人情報と事業所情報などの入力情報を取得する
                    var corp = AppProperty.Corporation();
                    var officeList = AppProperty.OfficeList();
                    var strDate = AppProperty.StartYearMonth();

                    //ネットワークに繋がっているか    
                    bool connected = false;
                    // A thrown exception is logged and leaves connected false, so it is handled
                    // the same way as a failed check.
                    try
                    {
                        //S3へのアップロードにはネットワークが必須の為、ファイルアップロードができたらネットワーク接続あり判定
                        connected = SDS3Client.CheckS3Connection();
                    }
                    catch (Exception ex)
                    {
                        var logger = new AppLogger();
                        logger.WriteErrorLog(ex.ToString());
                    }

                    //ネットに繋がってなかったらメッセージ表示して終了
                    if (!connected)
                    {
                        var msg = $"スマート伝送の申込みにはインターネット接続環境が必要です。{Environment.NewLine}" +
                                  $"接続状況をご確認の上、再度お試しください。";

                        MessageBox.Show(msg);
                        return;
                    }


                    // 問い合わせ用CSVデータを作成する
                    //--------------------------------------------------
                    var records = CreateCSVData(corp, officeList, strDate);
                    // An empty result, for example when AppProperty holds no corporation, ends
                    // here without any message and without navigating.
                    if (records.Count < 1)
                    {
                        return;
                    }



                    // S3へデータをアップロード
                    //--------------------------------------------------
                    if (!UploadData(corp.CorporationName, records))
                    {
                        //CSVファイルのアップロードに失敗した場合はメッセージを出して終了
                        var msg = $"スマート伝送の申込みに失敗しました。{Environment.NewLine}" +
                                  $"接続状況をご確認の上、再度お試しください。";

                        MessageBox.Show(msg);
                        return;
                    }
                    // After a successful upload the button shows its close label. Pressing it on
                    // the last page makes index equal UriList.Count, which reaches the Shutdown
                    // branch below.
                    viewModel.NextButtonTitle = "閉じる";

                    viewModel.UpdateProgressMenu(index);
                }
                else
                {
                    // index equals the number of the step being left. navi.Content is still that
                    // page, so each case casts it to its own page type, and a mismatch throws
                    // InvalidCastException.
                    switch (index)
                    {
                        case 1:
                            var page1 = (Step01Page)navi.Content;
                            var viewModel1 = (Step01PageViewModel)page1.DataContext;

                            // A true result from Validate is treated as input errors: the message
                            // is shown and nothing is saved.
                            if (viewModel1.Validate(page1))
                            {
                                MessageBox.Show("入力欄に赤い部分があります。入力内容をご確認ください。");
                                return;
                            }

                            viewModel1.SaveToDb();

                            viewModel.NextButtonTitle = "次に進む";
                            viewModel.UpdateProgressMenu(index);
                            break;
                        case 2:
                            var page2 = (Step02Page)navi.Content;

                            // Each detail control's value is pushed into its bound source before
                            // ValidateAll. This makes sure the value on screen is the one checked.
                            page2.OfficeNameTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeNameKanaTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeNumberTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeKokuhorenUserIdTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();

                            page2.OfficeAreaClassComboBox.GetBindingExpression(Selector.SelectedIndexProperty).UpdateSource();
                            page2.OfficeRepresentativeLastNameTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeRepresentativeLastNameKanaTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeRepresentativeFirstNameTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeRepresentativeFirstNameKanaTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeTelephoneNumberTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeFaxNumberTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeZipCodeTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficePrefectureComboBox.GetBindingExpression(Selector.SelectedIndexProperty).UpdateSource();
                            page2.OfficeCityTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeAddressTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();
                            page2.OfficeBuildingNameAndRoomNumberTextBox.GetBindingExpression(TextBox.TextProperty).UpdateSource();

                            var viewModel2 = (Step02PageViewModel)page2.DataContext;

                            // Only the first invalid office is acted on. It is selected in the
                            // list box so that its fields, with their error marks, are shown.
                            var invalidModelList = viewModel2.ValidateAll();
                            if (invalidModelList.Count > 0)
                            {
                                var invalidModel = invalidModelList[0];

                                var officelist = (OfficeDetailViewViewModelList)page2.OfficeListBox.ItemsSource;
                                if (officelist.Count > 0)
                                {
                                    // The position is found by Equals against each list entry.
                                    // First() throws if no entry matches.
                                    var invalidIndex = officelist
                                        .Select((item, i) => new { Value = item, Index = i })
                                        .Where(item => item.Value.Equals(invalidModel))
                                        .Select(item => item.Index)
                                        .First();

                                    page2.OfficeListBox.SelectedIndex = invalidIndex;
                                }

                                var msg = $"入力欄に赤い部分があります。入力内容をご確認ください。";

                                MessageBox.Show(msg);
                                return;
                            }
                            else
                            {
                                // 同じ事業所番号がないかをチェックする
                                if (viewModel2.OfficeDetailViewViewModelList.Count > 1)
                                {
                                    // Every ordered pair of distinct entries is compared, and the
                                    // first match ends the command. For offices numbered A, B, A,
                                    // the pair found is the first and third, and the message names
                                    // both office names.
                                    foreach (var item in viewModel2.OfficeDetailViewViewModelList)
                                    {
                                        foreach (var compareItem in viewModel2.OfficeDetailViewViewModelList)
                                        {
                                            if (!item.Equals(compareItem))
                                            {
                                                if (item.OfficeNumber.Equals(compareItem.OfficeNumber))
                                                {
                                                    var msg =
                                                        $"{item.OfficeName} と {compareItem.OfficeName}で事業所番号が重複しています。入力内容をご確認ください。";

                                                    MessageBox.Show(msg);
                                                    return;
                                                }
                                            }
                                        }
                                    }

                                }
                            }

                            // 確認ウィンドウを表示
                            //--------------------------------------------------
                            var confirm = new ConfirmDialogWindow();
                            // Setting Owner ties the modal dialog to the main window. A null or
                            // false result leaves the wizard on step 2 with nothing stored.
                            confirm.Owner = window;
                            var isOkay = confirm.ShowDialog();

                            if (isOkay == null || isOkay == false)
                            {
                                return;
                            }

                            // This list is what AppProperty.OfficeList() returns when the last
                            // step builds the CSV records.
                            AppProperty.SetOfficeList(viewModel2.OfficeDetailViewViewModelList);
                            viewModel.NextButtonTitle = "次に進む";
                            viewModel.UpdateProgressMenu(index);
                            break;
                        case 3:
                            var page3 = (Step03Page)navi.Content;
                            var vm3 = (Step03PageViewModel)page3.DataContext;

                            // Read back by AppProperty.StartYearMonth() and written into each
                            // record's MesseStartDate.
                            AppProperty.SetStartYearMonth(vm3.SelectedStartYearMonth);
                            viewModel.NextButtonTitle = "申込む";
                            viewModel.UpdateProgressMenu(index);
                            break;
                    }
                }
                // This is reached only after the step's checks and saves have passed. Every
                // failure returns earlier, so the page does not change. When the journal has a
                // forward entry, that page is shown again.
                if (navi.CanGoForward)
                {
                    navi.GoForward();
                }
                else
                {
                    navi.Navigate(window.UriList[index]);
                }
            }
            else
            {
                // This is reached on the last page, where FindIndex gives Count-1 and index is
                // therefore Count.
                if (index >= window.UriList.Count)
                {
                    Application.Current.Shutdown();
                }
            }
        }

        /// <summary>
        /// Builds one CsvRecord for each office in list order. Every record shares the corporation
        /// fields, the start year-month and the codes from the app config. A null corporation gives
        /// an empty list, which stops the caller silently.
        /// </summary>
        private List<CsvRecord> CreateCSVData(Corporation corp, OfficeDetailViewViewModelList officeList, string startYearMonth)
        {
            if (corp == null)
            {
                return new List<CsvRecord>();
            }

            var records = new List<CsvRecord>();

            var cloudCode = string.Empty;
            var registedOfficeCode = string.Empty;

            var connectionString = AppSetting.GetDbConnectionStringByIniFile();
            // If reading the config throws, the error is logged and both codes stay empty strings.
            // The CSV is still built, only without those values.
            try
            {
                // 登録済の事業所情報を参照して、クラウドコードと登録済事業所番号を取得する
                var config = DbClient.GetAppConfig(connectionString);
                DbClient.SelectCorporations(connectionString);

                if (!string.IsNullOrEmpty(config.OfficeCode) && !string.IsNullOrEmpty(config.OfficeCode))
                {
                    registedOfficeCode = config.OfficeCode;
                }

                if (!string.IsNullOrEmpty(config.CloudCode1) && !string.IsNullOrEmpty(config.CloudCode2))
                {
                    // The code is set only when both parts are present. For example, parts "12"
                    // and "34" give "12-34"; otherwise it stays empty.
                    cloudCode = $"{config.CloudCode1}-{config.CloudCode2}";
                }
            }
            catch (Exception exception)
            {
                var logger = new AppLogger();
                logger.WriteErrorLog(exception.ToString());
            }

            foreach (var officeViewModel in officeList)
            {
                var office = officeViewModel.ToOffice();
                var record = CreateCsvRecord(corp, office, startYearMonth, cloudCode, registedOfficeCode);

                if (record != null)
                {
                    records.Add(record);
                }
            }

            return records;

        }

        /// <summary>
        /// Copies the corporation and office fields into a flat record and trims each string. This
        /// means every string it reads must be non-null. OfficeNumber is copied untrimmed, and the
        /// prefecture and area class are taken by their Name.
        /// </summary>
        private CsvRecord CreateCsvRecord(Corporation corp, Office office, string startYearMonth, string cloudCode, string registedOfficeCode)
        {
            return new CsvRecord()
            {
                CorporationName = corp.CorporationName.Trim(),
                CorporationNameKana = corp.CorporationNameKana.Trim(),
                RepresentativeLastName = corp.RepresentativeLastName.Trim(),
                RepresentativeLastNameKana = corp.RepresentativeLastNameKana.Trim(),
                RepresentativeFirstName = corp.RepresentativeFirstName.Trim(),
                RepresentativeFirstNameKana = corp.RepresentativeFirstNameKana.Trim(),
                ZipCode = corp.ZipCode.Trim(),
                TelephoneNumber = corp.TelephoneNumber.Trim(),
                FaxNumber = corp.FaxNumber.Trim(),
                Prefecture = corp.Prefecture.Trim(),
                City = corp.City.Trim(),
                Address = corp.Address.Trim(),
                BuildingNameAndRoomNumber = corp.BuildingNameAndRoomNumber.Trim(),


                OfficeName = office.Title.Trim(),
                OfficeNameKana = office.TitleKana.Trim(),
                OfficeNumber = office.OfficeNumber,
                OfficeTelephoneNumber = office.TelephoneNumber.Trim(),
                OfficeFaxNumber = office.FaxNumber.Trim(),
                OfficePrefecture = office.Prefecture.Name.Trim(),
                OfficeCity = office.City.Trim(),
                OfficeAddress = office.Address.Trim(),
                KokuhorenUserId = office.KokuhorenUserId.Trim(),
                OfficeZipCode = office.ZipCode.Trim(),

                OfficeResponsiblePersonLastName = office.RepresentativeLastName.Trim(),
                OfficeResponsiblePersonLastNameKana = office.RepresentativeLastNameKana.Trim(),
                OfficeResponsiblePersonFirstName = office.RepresentativeFirstName.Trim(),
                OfficeResponsiblePersonFirstNameKana = office.RepresentativeFirstNameKana.Trim(),
                AreaLevel = office.AreaClass.Name.Trim(),
                OfficeBuildingNameAndRoomNumber = office.BuildingNameAndRoomNumber.Trim(),


                MesseStartDate = startYearMonth.Trim(),
                CloudCode = cloudCode.Trim(),
                RegistedOfficeNumber = registedOfficeCode.Trim()
            };
        }

        /// <summary>
        /// Returns true only when the CSV text was produced and uploaded without an exception. An
        /// empty corporation name, an empty CSV text or an upload error each give false, and errors
        /// are logged.
        /// </summary>
        private bool UploadData(string corporationName, List<CsvRecord> records)
        {
            var result = false;

            if (string.IsNullOrEmpty(corporationName))
            {
                return result;
            }

            var now = DateTime.Now;
            // The name is the escaped corporation name plus local date and time, in the form
            // name_yyyyMMdd_HHmmss.csv. Two uploads for one corporation within the same second get
            // the same name.
            var fileName = $"{PathUtility.Escape(corporationName)}_{now:yyyyMMdd}_{now:HHmmss}.csv";

            var text = string.Empty;
            try
            {
                // 申込み情報をCSVに変換する
                var csvWriter = new CsvWriter();
                text = csvWriter.WriteToString<CsvRecord>(records, true);
            }
            catch (Exception exception)
            {
                WelroNo.Models.AppLogger logger = new WelroNo.Models.AppLogger();
                logger.WriteErrorLog(exception.ToString());
            }

            //アップロードするCSVファイルの作成に失敗したらキャンセルする
            if (string.IsNullOrEmpty(text))
            {
                return result;
            }

            // result becomes true only if UploadText returns without throwing. The start and end
            // log lines record each attempt.
            try
            {
                WelroNo.Models.AppLogger logger = new WelroNo.Models.AppLogger();
                logger.WriteLog("スマート伝送申込み内容を送信開始");

                var client = new SDS3Client(AppSetting.GetBucketName(), AppSetting.GetIdentityPoolId());
                client.UploadText(fileName, text);
                result = true;

                logger.WriteLog("スマート伝送申込み内容を送信完了");
            }
            catch (Exception exception)
            {
                var logger = new WelroNo.Models.AppLogger();
                logger.WriteErrorLog(exception.ToString());
            }

            return result;
        }
    }
}
