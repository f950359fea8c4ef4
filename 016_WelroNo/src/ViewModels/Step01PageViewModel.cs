/*
 * Backs the first wizard page, where the corporation's details are entered. The constructor sets
 * the page title and instructions. It then pre-fills the form from the first corporation in the
 * database, or from one held in the application's Properties, and maps its prefecture name to a
 * combo index. Validate pushes every control's value into CorporationViewModel and reports its
 * error state. ToCorporation turns the form back into a Corporation, and SaveToDb stores it
 * through AppProperty, then inserts or updates it depending on whether it carries a saved id. The
 * record id and timestamps are kept beside the form values so they travel back out with them.
 */
using FCLib;
using WelroNo.Data.Db;
using WelroNo.Data.Db.Entities;
using WelroNo.Models;
using System;
using System.Collections.Generic;
using System.Text;

namespace WelroNo.ViewModels
{
    public class Step01PageViewModel : ViewModelBase
    {
        public CorporationViewModel CorporationViewModel
        {
            get
            {
               return  _corporationViewModel;
            }
            set
            {
                _corporationViewModel = value;
            }
        }

        /// <summary>
        /// 法人ID
        /// </summary>
        private string _corporationRecordId = string.Empty;
        /// <summary>
        /// 法人詳細：作成日時
        /// </summary>
        private DateTime? _createdCorporationAt = null;
        /// <summary>
        /// 法人詳細：更新日時
        /// </summary>
        private DateTime? _modifiedCorporationAt = null;
        /// <summary>
        /// 県名のリスト
        /// </summary>
        private PrefectureList _prefectureList = new PrefectureList();

        /// <summary>
        /// 法人ID
        /// </summary>
        public string CorporationRecordId
        {
            get
            {
                return _corporationRecordId;
            }
            set
            {
                _corporationRecordId = value;
            }
        }

        /// <summary>
        /// 法人詳細：作成日時
        /// </summary>
        public DateTime? CreatedCorporationAt
        {
            get
            {
                return _createdCorporationAt;
            }
            set
            {
                _createdCorporationAt = value;
            }
        }

        /// <summary>
        /// 法人詳細：更新日時
        /// </summary>
        public DateTime? ModifiedCorporationAt
        {
            get
            {
                return _modifiedCorporationAt;
            }
            set
            {
                _modifiedCorporationAt = value;
            }
        }

        /// <summary>
        /// 法人情報の県名リストを取得
        /// </summary>
        public PrefectureList PrefectureList
        {
            get
            {
                return _prefectureList;
            }
            set
            {
                _prefectureList = value;
            }
        }

        /// <summary>
        /// 法人情報
        /// </summary>
        private CorporationViewModel _corporationViewModel = new CorporationViewModel();

        /// <summary>
        /// Pageの最初に設定する
        /// </summary>
        public Step01PageViewModel()
        {
            // The title, heading and instructions are set first, so the page shows them even if
            // the database read below fails.
            NextButtonTitle = "次に進む";
            PageHeader.Title = "申込みフォーム入力 - 法人情報の入力";

            var sb = new StringBuilder();
            sb.AppendFormat("お手元に国保連からの「事業所指定通知」および「ID・パスワードの登録通知書（電子請求登録結果に関するお知らせ）」をご準備の上、申込みフォームに必要事項を入力してください。{0}", Environment.NewLine);
            sb.AppendFormat("入力画面は「法人情報」「事業所情報」「利用開始年月の選択」の3画面です。{0}", Environment.NewLine);
            sb.AppendFormat("画面下部の「次に進む」ボタンで1画面ずつ操作してください。{0}", Environment.NewLine);

            // Each of the three lines ends in Environment.NewLine, so the description ends with a
            // trailing line break.
            PageHeader.Discription = sb.ToString();

            //法人情報を最初に設定する
            Corporation corporation = null;
            string strConn = AppSetting.GetDbConnectionStringByIniFile();
            // Starts as an empty list, so a failed query still leaves Count at 0 and falls through
            // to the application-wide fallback below.
            List<Corporation> corporations = new List<Corporation>();
            try
            {
                // Errors are logged and swallowed; the page then opens with whatever the fallback
                // provides.
                corporations = DbClient.SelectCorporations(strConn);
            }
            catch (Exception ex)
            {
                AppLogger log = new AppLogger();
                log.WriteErrorLog(ex.ToString());
            }
            if (corporations.Count > 0)
            {
                // When several corporations are returned, only the first row is used.
                corporation = corporations[0];
            }
            else
            {
                // Falls back to the corporation kept in the application Properties under
                // "Corporation"; if that key is absent the lookup yields null and the form stays
                // blank.
                corporation = (Corporation)System.Windows.Application.Current.Properties["Corporation"];
            }

            if (corporation != null)
            {
                // Only a record with a positive Id keeps its id and timestamps; otherwise
                // CorporationRecordId stays empty, which ToCorporation turns into Id 0 and
                // SaveToDb into an insert.
                if (corporation.Id > 0)
                {
                    CorporationRecordId = corporation.Id.ToString();
                    CreatedCorporationAt = corporation.CreatedAt;
                    ModifiedCorporationAt = corporation.ModifiedAt;
                }

                // 法人情報
                CorporationViewModel.CorporationName = corporation.CorporationName;
                CorporationViewModel.CorporationNameKana = corporation.CorporationNameKana;
                CorporationViewModel.RepresentativeLastName = corporation.RepresentativeLastName;
                CorporationViewModel.RepresentativeLastNameKana = corporation.RepresentativeLastNameKana;
                CorporationViewModel.RepresentativeFirstName = corporation.RepresentativeFirstName;
                CorporationViewModel.RepresentativeFirstNameKana = corporation.RepresentativeFirstNameKana;
                CorporationViewModel.TelephoneNumber = corporation.TelephoneNumber;
                CorporationViewModel.FaxNumber = corporation.FaxNumber;
                CorporationViewModel.ZipCode = corporation.ZipCode;
                CorporationViewModel.City = corporation.City;
                CorporationViewModel.Address = corporation.Address;
                CorporationViewModel.BuildingNameAndRoomNumber = corporation.BuildingNameAndRoomNumber;

                // Selects the first prefecture whose name equals the stored one; if none matches,
                // for example a null or differently spelled prefecture, SelectedPrefecturesIndex
                // keeps its prior value.
                for (int i = 0; i < PrefectureList.Count; i++)
                {
                    var pref = PrefectureList[i];
                    if (pref.Name.Equals(corporation.Prefecture))
                    {
                        CorporationViewModel.SelectedPrefecturesIndex = i;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// 画面の入力内容から法人情報を作成する
        /// </summary>
        /// <returns></returns>
        public Corporation ToCorporation()
        {
            // Builds a new Corporation from the current form values instead of editing the one
            // loaded in the constructor.
            var corporation = new Corporation();
            int id = 0;
            // A failed parse leaves id at 0: an empty CorporationRecordId gives 0, while "12"
            // gives 12. Id 0 later sends SaveToDb down the insert path.
            int.TryParse(CorporationRecordId, out id);
            corporation.Id = id;
            // The timestamps are passed back exactly as loaded; this method does not set them.
            corporation.CreatedAt = CreatedCorporationAt;
            corporation.ModifiedAt = ModifiedCorporationAt;

            corporation.CorporationName = CorporationViewModel.CorporationName;
            corporation.CorporationNameKana = CorporationViewModel.CorporationNameKana;
            corporation.RepresentativeLastName = CorporationViewModel.RepresentativeLastName;
            corporation.RepresentativeLastNameKana = CorporationViewModel.RepresentativeLastNameKana;
            corporation.RepresentativeFirstName = CorporationViewModel.RepresentativeFirstName;
            corporation.RepresentativeFirstNameKana = CorporationViewModel.RepresentativeFirstNameKana;
            corporation.TelephoneNumber = CorporationViewModel.TelephoneNumber;
            corporation.FaxNumber = CorporationViewModel.FaxNumber;
            corporation.ZipCode = CorporationViewModel.ZipCode;
            // The name comes from the list entry at the selected combo index, reversing the
            // name-to-index lookup done in the constructor.
            var pref = PrefectureList[CorporationViewModel.SelectedPrefecturesIndex];
            corporation.Prefecture = pref.Name;

            corporation.City = CorporationViewModel.City;
            corporation.Address = CorporationViewModel.Address;
            corporation.BuildingNameAndRoomNumber = CorporationViewModel.BuildingNameAndRoomNumber;

            return corporation;
        }

        /// <summary>
        /// 画面の入力内容をバインド元に反映し、入力チェックの結果を返す
        /// </summary>
        /// <param name="thePage"></param>
        /// <returns></returns>
        public bool Validate(Step01Page thePage)
        {
            // Pushes each control's current value into its bound CorporationViewModel property
            // before the error check, so the result reflects what is on screen and not only values
            // the bindings already committed.
            thePage.CorprationTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationNameKanaTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationRepresentativeLastNameTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationRepresentativeLastNameKanaTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationRepresentativeFirstNameTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationRepresentativeFirstNameKanaTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationTelephoneNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationFaxNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationZipCodeTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            // The prefecture combo binds SelectedIndex, not Text, so its index is what gets
            // pushed.
            thePage.CorprationPrefectureComboBox.GetBindingExpression(System.Windows.Controls.Primitives.Selector.SelectedIndexProperty).UpdateSource();
            thePage.CorprationCityTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationAddressTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            thePage.CorprationBuildingNameAndRoomNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();

            // Returns HasError, so true means the input has errors and false means it passed.
            return CorporationViewModel.HasError;
        }

        /// <summary>
        /// 画面から入力された法人情報をデータベースに保存する
        /// </summary>
        public void SaveToDb()
        {
            // ToCorporation reads the view model, so values pushed by Validate are what get saved.
            Corporation corporation = ToCorporation();
            // The in-memory copy is stored before the database write, so it is set even if the
            // insert or update below fails.
            AppProperty.SetCorporation(corporation);

            // データベースの保存
            string strConn = AppSetting.GetDbConnectionStringByIniFile();
            // An Id below 1 means there is no stored record yet, so it is inserted; a loaded
            // record such as Id 7 is updated instead.
            if (corporation.Id < 1)
            {
                try
                {
                    // Insertの方
                    DbClient.InsertCorporation(strConn, corporation);
                }
                catch (Exception ex)
                {
                    // Failures are logged and not rethrown, so SaveToDb returns normally whether
                    // or not the write succeeded.
                    AppLogger log = new AppLogger();
                    log.WriteErrorLog(ex.ToString());
                }
            }
            else
            {
                try
                {
                    // Updateの方
                    DbClient.UpdateCorporation(strConn, corporation);
                }
                catch (Exception ex)
                {
                    AppLogger log = new AppLogger();
                    log.WriteErrorLog(ex.ToString());
                }
            }
        }
    }
}
