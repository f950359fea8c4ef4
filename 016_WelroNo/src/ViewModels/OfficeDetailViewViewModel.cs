/*
 * Holds one office's application entries and checks each one as it is set: every setter passes the
 * new value, plus the message InputRule.Check or CheckSelected returns for that field's kind, to
 * SetInput in ViewModelBase. Validate later reads the outcome through HasError. OfficeNumber also
 * gets a second check against InHouseOfficeNumberList. Validate runs every check again by giving
 * each property its own value back, and ToOffice copies the entries into an Office, turning the
 * two selection indexes into items of AreaClassList and PrefectureList.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using WelroNo.Constraints;
using WelroNo.Data.Enum;
using WelroNo.Data.Form;
using WelroNo.Models;

namespace WelroNo.ViewModels
{
    /// <summary>
    /// 事業所リスト（1～5件）
    /// </summary>
    public class OfficeDetailViewViewModelList : ObservableCollection<OfficeDetailViewViewModel>
    {
    }

    /// <summary>
    /// 事業所1件分の入力値。値が設定されるたびに入力チェックを行う。
    /// </summary>
    public class OfficeDetailViewViewModel : ViewModelBase
    {
        /// <summary>
        /// The initializers bypass the setters, so these starting values (empty text, index 0) stay
        /// unchecked until a value is assigned or Validate runs.
        /// </summary>
        private string _officeName = string.Empty;
        private string _officeNameKana = string.Empty;
        private string _officeNumber = string.Empty;
        private string _kokuhorenUserId = string.Empty;
        /// <summary>
        /// Used as an index into a new AreaClassList in ToOffice, so it has to stay within that
        /// list's range; 0 picks its first entry.
        /// </summary>
        private int _selectedAreaClassIndex = 0;
        private string _representativeLastName = string.Empty;
        private string _representativeLastNameKana = string.Empty;
        private string _representativeFirstName = string.Empty;
        private string _representativeFirstNameKana = string.Empty;
        private string _telephoneNumber = string.Empty;
        private string _faxNumber = string.Empty;
        private string _zipCode = string.Empty;
        /// <summary>
        /// Used the same way against a new PrefectureList in ToOffice.
        /// </summary>
        private int _selectedPrefecturesIndex = 0;
        private string _city = string.Empty;
        private string _address = string.Empty;
        private string _buildingNameAndRoomNumber = string.Empty;

        /// <summary>
        /// このファーストケアの自社事業所番号。空のときは事業所番号を照合しない。
        /// </summary>
        public List<string> InHouseOfficeNumberList { get; set; } = new List<string>();

        /// <summary>
        /// 一度でも Validate されたか
        /// </summary>
        public bool ValidateOnce { get; set; }

        public string OfficeName { get { return _officeName; } set { SetInput(ref _officeName, value, InputRule.Check(InputKind.Name, value)); } }
        public string OfficeNameKana { get { return _officeNameKana; } set { SetInput(ref _officeNameKana, value, InputRule.Check(InputKind.Kana, value)); } }
        public string OfficeNumber
        {
            get { return _officeNumber; }
            set
            {
                // The format rule decides first, and the in-house check runs only when it returns
                // null, so a malformed number shows the format message rather than the list
                // message. An empty list accepts any well-formed number; otherwise List.Contains
                // needs an exact, case-sensitive match. Changing InHouseOfficeNumberList does not
                // recheck the current value: the new list applies at the next assignment or at
                // Validate.
                SetInput(ref _officeNumber, value, InputRule.Check(InputKind.OfficeNumber, value)
                    ?? (InHouseOfficeNumberList.Count == 0 || InHouseOfficeNumberList.Contains(value) ? null : "ファーストケアに登録されている自社事業所番号を入力してください。"));
            }
        }
        public string KokuhorenUserId { get { return _kokuhorenUserId; } set { SetInput(ref _kokuhorenUserId, value, InputRule.Check(InputKind.KokuhorenUserId, value)); } }
        public int SelectedAreaClassIndex { get { return _selectedAreaClassIndex; } set { SetInput(ref _selectedAreaClassIndex, value, InputRule.CheckSelected(value)); } }
        public string RepresentativeLastName { get { return _representativeLastName; } set { SetInput(ref _representativeLastName, value, InputRule.Check(InputKind.Required, value)); } }
        public string RepresentativeLastNameKana { get { return _representativeLastNameKana; } set { SetInput(ref _representativeLastNameKana, value, InputRule.Check(InputKind.Kana, value)); } }
        public string RepresentativeFirstName { get { return _representativeFirstName; } set { SetInput(ref _representativeFirstName, value, InputRule.Check(InputKind.Required, value)); } }
        public string RepresentativeFirstNameKana { get { return _representativeFirstNameKana; } set { SetInput(ref _representativeFirstNameKana, value, InputRule.Check(InputKind.Kana, value)); } }
        public string TelephoneNumber { get { return _telephoneNumber; } set { SetInput(ref _telephoneNumber, value, InputRule.Check(InputKind.Telephone, value)); } }
        public string FaxNumber { get { return _faxNumber; } set { SetInput(ref _faxNumber, value, InputRule.Check(InputKind.Fax, value)); } }
        public string ZipCode { get { return _zipCode; } set { SetInput(ref _zipCode, value, InputRule.Check(InputKind.ZipCode, value)); } }
        public int SelectedPrefecturesIndex { get { return _selectedPrefecturesIndex; } set { SetInput(ref _selectedPrefecturesIndex, value, InputRule.CheckSelected(value)); } }
        public string City { get { return _city; } set { SetInput(ref _city, value, InputRule.Check(InputKind.Required, value)); } }
        public string Address { get { return _address; } set { SetInput(ref _address, value, InputRule.Check(InputKind.Required, value)); } }
        public string BuildingNameAndRoomNumber { get { return _buildingNameAndRoomNumber; } set { SetInput(ref _buildingNameAndRoomNumber, value, InputRule.Check(InputKind.Optional, value)); } }

        /// <summary>
        /// 全項目を入力チェックし直す（画面に表示されていない事業所も）。エラーがなければ true。
        /// </summary>
        public bool Validate()
        {
            // Set before the reassignments, so it already reads true while their checks run.
            ValidateOnce = true;
            // DeclaringType keeps out properties inherited from ViewModelBase, and CanWrite keeps
            // out getter-only ones. InHouseOfficeNumberList and ValidateOnce also pass the filter
            // and simply get their own values back. GetProperties does not promise declaration
            // order, so no check may depend on which property is reassigned first.
            foreach (var property in typeof(OfficeDetailViewViewModel).GetProperties().Where(p => p.DeclaringType == typeof(OfficeDetailViewViewModel) && p.CanWrite))
            {
                // Writing back the unchanged value is what reruns a check, so this works only
                // while SetInput validates even when the value equals the stored one.
                property.SetValue(this, property.GetValue(this));
            }
            return !HasError;
        }

        /// <summary>
        /// 入力内容から事業所フォームを作る
        /// </summary>
        public Office ToOffice()
        {
            // Copies the entries as they stand and checks none of them; Validate is what checks
            // them.
            return new Office()
            {
                Title = OfficeName,
                TitleKana = OfficeNameKana,
                OfficeNumber = OfficeNumber,
                KokuhorenUserId = KokuhorenUserId,
                AreaClass = new AreaClassList()[SelectedAreaClassIndex],
                RepresentativeLastName = RepresentativeLastName,
                RepresentativeLastNameKana = RepresentativeLastNameKana,
                RepresentativeFirstName = RepresentativeFirstName,
                RepresentativeFirstNameKana = RepresentativeFirstNameKana,
                TelephoneNumber = TelephoneNumber,
                FaxNumber = FaxNumber,
                ZipCode = ZipCode,
                Prefecture = new PrefectureList()[SelectedPrefecturesIndex],
                City = City,
                Address = Address,
                BuildingNameAndRoomNumber = BuildingNameAndRoomNumber
            };
        }
    }
}
