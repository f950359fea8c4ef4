/*
 * Each setter runs the matching InputRule check on the new value and passes value and message to
 * SetInput from ViewModelBase. Validation therefore happens on every assignment, not on submit.
 * The starting values, empty strings and prefecture index 0, are not checked here, so a fresh
 * model has had no rule applied until each property is set.
 */
using WelroNo.Constraints;
using WelroNo.Data.Enum;

namespace WelroNo.ViewModels
{
    /// <summary>
    /// 法人情報の入力値。値が設定されるたびに入力チェックを行い、結果を HasError と IDataErrorInfo で返す。
    /// </summary>
    public class CorporationViewModel : ViewModelBase
    {
        private string _corporationName = string.Empty;
        private string _corporationNameKana = string.Empty;
        private string _representativeLastName = string.Empty;
        private string _representativeLastNameKana = string.Empty;
        private string _representativeFirstName = string.Empty;
        private string _representativeFirstNameKana = string.Empty;
        private string _telephoneNumber = string.Empty;
        private string _faxNumber = string.Empty;
        private string _zipCode = string.Empty;
        /// <summary>
        /// 0 is the prompt entry, which CheckSelected rejects once the index is set.
        /// </summary>
        private int _selectedPrefecturesIndex = 0;
        private string _city = string.Empty;
        private string _address = string.Empty;
        private string _buildingNameAndRoomNumber = string.Empty;

        /// <summary>
        /// The message is computed from the incoming value before storing. A null value is checked
        /// as empty and gets the blank-field message.
        /// </summary>
        public string CorporationName { get { return _corporationName; } set { SetInput(ref _corporationName, value, InputRule.Check(InputKind.Name, value)); } }
        public string CorporationNameKana { get { return _corporationNameKana; } set { SetInput(ref _corporationNameKana, value, InputRule.Check(InputKind.Kana, value)); } }
        /// <summary>
        /// Representative names need only be non-blank; any characters pass.
        /// </summary>
        public string RepresentativeLastName { get { return _representativeLastName; } set { SetInput(ref _representativeLastName, value, InputRule.Check(InputKind.Required, value)); } }
        public string RepresentativeLastNameKana { get { return _representativeLastNameKana; } set { SetInput(ref _representativeLastNameKana, value, InputRule.Check(InputKind.Kana, value)); } }
        public string RepresentativeFirstName { get { return _representativeFirstName; } set { SetInput(ref _representativeFirstName, value, InputRule.Check(InputKind.Required, value)); } }
        public string RepresentativeFirstNameKana { get { return _representativeFirstNameKana; } set { SetInput(ref _representativeFirstNameKana, value, InputRule.Check(InputKind.Kana, value)); } }
        public string TelephoneNumber { get { return _telephoneNumber; } set { SetInput(ref _telephoneNumber, value, InputRule.Check(InputKind.Telephone, value)); } }
        /// <summary>
        /// May be left empty, but once entered it must pass the same format as the telephone
        /// number.
        /// </summary>
        public string FaxNumber { get { return _faxNumber; } set { SetInput(ref _faxNumber, value, InputRule.Check(InputKind.Fax, value)); } }
        public string ZipCode { get { return _zipCode; } set { SetInput(ref _zipCode, value, InputRule.Check(InputKind.ZipCode, value)); } }
        /// <summary>
        /// Index 0 or a negative index yields "選択してください。"; any positive index passes.
        /// </summary>
        public int SelectedPrefecturesIndex { get { return _selectedPrefecturesIndex; } set { SetInput(ref _selectedPrefecturesIndex, value, InputRule.CheckSelected(value)); } }
        public string City { get { return _city; } set { SetInput(ref _city, value, InputRule.Check(InputKind.Required, value)); } }
        public string Address { get { return _address; } set { SetInput(ref _address, value, InputRule.Check(InputKind.Required, value)); } }
        /// <summary>
        /// Optional, so every value, blank included, passes.
        /// </summary>
        public string BuildingNameAndRoomNumber { get { return _buildingNameAndRoomNumber; } set { SetInput(ref _buildingNameAndRoomNumber, value, InputRule.Check(InputKind.Optional, value)); } }
    }
}
