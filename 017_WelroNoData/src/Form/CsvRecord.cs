/*
 * Holds one CSV row of corporation, office and service-usage columns as string properties, each
 * tagged with a CsvHeader attribute that carries its column title. Every property passes straight
 * through to a private backing field, except MesseStartDate, whose setter turns year/month text
 * into a full short date through setUsageStartDateForCsv before storing it. Backing fields start
 * as empty strings, apart from the two mail-address fields, which start as a placeholder address.
 * A column that is never assigned therefore reads back as empty or as that placeholder. The class
 * keeps no other state and needs no order of calls.
 */
using System;

namespace WelroNo.Data.Form
{
    /// <summary>
    /// Each instance is one row. A new instance already holds the defaults from the field
    /// initializers, so a caller that sets only some columns still gets non-null values for the
    /// rest.
    /// </summary>
    public class CsvRecord
    {
        /// <summary>
        /// Placeholder address for both _mailAddress and _officeEmailAddress. It stays in place
        /// only while the matching setter is never called, because assigning an empty string
        /// replaces it with empty.
        /// </summary>
        private static string DUMMY_EMAIL_ADDRESS = "dummy_user@mail.example";

        #region FromCsvToData

        /// <summary>
        /// The attribute argument is the CSV column title and the property name is the code-side
        /// name. The corporation columns come first, followed by a parallel set of office columns
        /// with the same kinds of fields (names, kana, responsible person, phone, fax, mail,
        /// address).
        /// </summary>
        [CsvHeader("法人番号")]
        public string CorporationNumber
        {
            set { _corporationNumber = value; }
            get { return _corporationNumber; }
        }
        
        [CsvHeader("法人名")]
        public string CorporationName
        {
            set { _corporationName = value; }
            get { return _corporationName; }
        }
        
        [CsvHeader("法人名フリガナ")]
        public string CorporationNameKana
        {
            set { _corporationNameKana = value; }
            get { return _corporationNameKana; }
        }

        [CsvHeader("法人代表者姓")]
        public string RepresentativeLastName
        {
            set { _representativeLastName = value; }
            get { return _representativeLastName; }
        }

        [CsvHeader("法人代表者名")]
        public string RepresentativeFirstName
        {
            set { _representativeFirstName = value; }
            get { return _representativeFirstName; }
        }
    
        [CsvHeader("法人代表者姓カナ")]
        public string RepresentativeLastNameKana
        {
            set { _representativeLastNameKana = value; }
            get { return _representativeLastNameKana; }
        }

        [CsvHeader("法人代表者名カナ")]
        public string RepresentativeFirstNameKana
        {
            set { _representativeFirstNameKana = value; }
            get { return _representativeFirstNameKana; }
        }


        [CsvHeader("法人電話番号")]
        public string TelephoneNumber
        {
            set { _telephoneNumber = value; }
            get { return _telephoneNumber; }
        }

        [CsvHeader("法人FAX番号")]
        public string FaxNumber
        {
            set { _faxNumber = value; }
            get { return _faxNumber; }
        }

        /// <summary>
        /// If this column is never set, the getter returns DUMMY_EMAIL_ADDRESS rather than empty. A
        /// setter given null or empty stores that value as it is, with no fallback to the
        /// placeholder.
        /// </summary>
        [CsvHeader("法人メールアドレス")]
        public string MailAddress
        {
            set { _mailAddress = value; }
            get { return _mailAddress; }
        }

        [CsvHeader("法人郵便番号")]
        public string ZipCode
        {
            set { _zipCode = value; }
            get { return _zipCode; }
        }
        
        [CsvHeader("法人都道府県")]
        public string Prefecture
        {
            set { _prefecture = value; }
            get { return _prefecture; }
        }
    
        [CsvHeader("法人市区町村")]
        public string City
        {
            set { _city = value; }
            get { return _city; }
        }
    
        [CsvHeader("法人市区町村以下")]
        public string Address
        {
            set { _address = value; }
            get { return _address; }
        }
    
        [CsvHeader("法人建物・部屋番号")]
        public string BuildingNameAndRoomNumber
        {
            set { _buildingNameAndRoomNumber = value; }
            get { return _buildingNameAndRoomNumber; }
        }
    
        [CsvHeader("事業所名")]
        public string OfficeName
        {
            set { _officeName = value; }
            get { return _officeName; }
        }
    
        [CsvHeader("事業所名フリガナ")]
        public string OfficeNameKana
        {
            set { _officeNameKana = value; }
            get { return _officeNameKana; }
        }
    
        [CsvHeader("事業所番号")]
        public string OfficeNumber
        {
            set { _officeNumber = value; }
            get { return _officeNumber; }
        }
    
        [CsvHeader("国保連発行ユーザーID")]
        public string KokuhorenUserId
        {
            set { _kokuhorenUserId = value; }
            get { return _kokuhorenUserId; }
        }
    
        [CsvHeader("事業所担当者姓")]
        public string OfficeResponsiblePersonLastName
        {
            set { _officeResponsiblePersonLastName = value; }
            get { return _officeResponsiblePersonLastName; }
        }
    
        [CsvHeader("事業所担当者名")]
        public string OfficeResponsiblePersonFirstName
        {
            set { _officeResponsiblePersonFirstName = value; }
            get { return _officeResponsiblePersonFirstName; }
        }

        [CsvHeader("事業所担当者姓カナ")]
        public string OfficeResponsiblePersonLastNameKana
        {
            set { _officeResponsiblePersonLastNameKana = value; }
            get { return _officeResponsiblePersonLastNameKana; }
        }
    
        [CsvHeader("事業所担当者名カナ")]
        public string OfficeResponsiblePersonFirstNameKana
        {
            set { _officeResponsiblePersonFirstNameKana = value; }
            get { return _officeResponsiblePersonFirstNameKana; }
        }
    
        [CsvHeader("事業所電話番号")]
        public string OfficeTelephoneNumber
        {
            set { _officeTelephoneNumber = value; }
            get { return _officeTelephoneNumber; }
        }
    
        [CsvHeader("事業所FAX番号")]
        public string OfficeFaxNumber
        {
            set { _officeFaxNumber = value; }
            get { return _officeFaxNumber; }
        }
    
        /// <summary>
        /// The office address follows the same default rule as MailAddress. Both start as
        /// DUMMY_EMAIL_ADDRESS, and each is overwritten independently of the other.
        /// </summary>
        [CsvHeader("事業所メールアドレス")]
        public string OfficeEmailAddress
        {
            set { _officeEmailAddress = value; }
            get { return _officeEmailAddress; }
        }
    
        [CsvHeader("事業所郵便番号")]
        public string OfficeZipCode
        {
            set { _officeZipCode = value; }
            get { return _officeZipCode; }
        }
    
        [CsvHeader("事業所都道府県")]
        public string OfficePrefecture
        {
            set { _officePrefecture = value; }
            get { return _officePrefecture; }
        }
    
        [CsvHeader("事業所市区町村")]
        public string OfficeCity
        {
            set { _officeCity = value; }
            get { return _officeCity; }
        }

        [CsvHeader("事業所市区町村以下")]
        public string OfficeAddress
        {
            set { _officeAddress = value; }
            get { return _officeAddress; }
        }
    
        [CsvHeader("事業所建物・部屋番号")]
        public string OfficeBuildingNameAndRoomNumber
        {
            set { _officeBuildingNameAndRoomNumber = value; }
            get { return _officeBuildingNameAndRoomNumber; }
        }
    
        [CsvHeader("地域区分")]
        public string AreaLevel
        {
            set { _areaLevel = value; }
            get { return _areaLevel; }
        }
    
        /// <summary>
        /// This is the only property whose stored value differs from what was assigned. For
        /// example, assigning 2020年4月 makes the getter return the first of April 2020 as a short
        /// date, not the original text.
        /// </summary>
        [CsvHeader("メッセ利用月")]
        public string MesseStartDate
        {
            // The conversion runs on every assignment. Writing the getter's output back into this
            // setter parses it again, which keeps the same day as long as the current culture has
            // not changed in between.
            set { _messeStartDate = setUsageStartDateForCsv(value); }
            get { return _messeStartDate; }
        }

        [CsvHeader("メッセ参加料")]
        public string MesseEntryPay
        {
            set { _messeEntryPay = value; }
            get { return _messeEntryPay; }
        }
    
        [CsvHeader("メッセ利用料")]
        public string MesseUsePay
        {
            set { _messeUsePay = value; }
            get { return _messeUsePay; }
        }
    
        /// <summary>
        /// Unlike MesseStartDate, the end date is stored exactly as given, with no date parsing or
        /// reformatting.
        /// </summary>
        [CsvHeader("メッセ利用終了日")]
        public string MesseEndDate
        {
            set { _messeEndDate = value; }
            get { return _messeEndDate; }
        }

        /// <summary>
        /// The HenreiKanriKun date and fee columns are plain pass-through strings. Their text is
        /// kept as it arrived, so any format checks are left to the caller.
        /// </summary>
        [CsvHeader("返戻管理くん利用開始日")]
        public string HenreiKanriKunStartDate
        {
            set { _henreiKanriKunStartDate = value; }
            get { return _henreiKanriKunStartDate; }
        }
    
        [CsvHeader("返戻管理くん参加費")]
        public string HenreiKanriKunEntryPay
        {
            set { _henreiKanriKunEntryPay = value; }
            get { return _henreiKanriKunEntryPay; }
        }

        [CsvHeader("返戻管理くん利用料")]
        public string HenreiKanriKunUsePay
        {
            set { _henreiKanriKunUsePay = value; }
            get { return _henreiKanriKunUsePay; }
        }
    
        [CsvHeader("返戻管理くん利用終了日")]
        public string HenreiKanriKunEndDate
        {
            set { _henreiKanriKunEndDate = value; }
            get { return _henreiKanriKunEndDate; }
        }

        [CsvHeader("クラウドコード")]
        public string CloudCode
        {
            set { _cloudCode = value; }
            get { return _cloudCode; }
        }

        /// <summary>
        /// This value is kept separate from OfficeNumber, and nothing in this class compares the
        /// two or copies one into the other.
        /// </summary>
        [CsvHeader("認証番号と紐づいている事業所番号")]
        public string RegistedOfficeNumber
        {
            set { _registedOfficeNumber = value; }
            get { return _registedOfficeNumber; }
        }

        #endregion

        /// <summary>
        /// All backing fields start initialized, so a fresh record never returns null. A getter
        /// returns null only after its setter was given null, and MesseStartDate maps even null to
        /// empty.
        /// </summary>
        string _corporationNumber       = string.Empty;
        string _corporationName         = string.Empty;
        string _corporationNameKana     = string.Empty;
        string _representativeLastName  = string.Empty;
        string _representativeFirstName = string.Empty;
        string _representativeLastNameKana  = string.Empty;
        string _representativeFirstNameKana = string.Empty;
        string _telephoneNumber         = string.Empty;
        string _faxNumber               = string.Empty;
        /// <summary>
        /// The two mail fields are the only ones that do not start empty.
        /// </summary>
        string _mailAddress             = DUMMY_EMAIL_ADDRESS;
        string _zipCode                 = string.Empty;
        string _prefecture              = string.Empty;
        string _city                    = string.Empty;
        string _address                 = string.Empty;
        string _buildingNameAndRoomNumber = string.Empty;
        string _officeName                  = string.Empty;
        string _officeNameKana              = string.Empty;
        string _officeNumber                = string.Empty;
        string _kokuhorenUserId             = string.Empty;
        string _officeResponsiblePersonLastName = string.Empty;
        string _officeResponsiblePersonFirstName = string.Empty;
        string _officeResponsiblePersonLastNameKana = string.Empty;
        string _officeResponsiblePersonFirstNameKana = string.Empty;
        string _officeTelephoneNumber       = string.Empty;
        string _officeFaxNumber             = string.Empty;
        string _officeEmailAddress          = DUMMY_EMAIL_ADDRESS;
        string _officeZipCode               = string.Empty;
        string _officePrefecture            = string.Empty;
        string _officeCity                  = string.Empty;
        string _officeAddress               = string.Empty;
        string _officeBuildingNameAndRoomNumber = string.Empty;
        string _areaLevel                   = string.Empty;
        /// <summary>
        /// Holds either empty or the output of setUsageStartDateForCsv, never the raw column text.
        /// </summary>
        string _messeStartDate              = string.Empty;
        string _messeEntryPay               = string.Empty;
        string _messeUsePay                 = string.Empty;
        string _messeEndDate                = string.Empty;
        string _orderClass                  = string.Empty;
        string _cloudCode                   = string.Empty;
        /// <summary>
        /// 返戻管理くん利用開始日
        /// </summary>
        string _henreiKanriKunStartDate     = string.Empty;
        /// <summary>
        /// 返戻管理くん参加費
        /// </summary>
        string _henreiKanriKunEntryPay      = string.Empty;
        /// <summary>
        /// 返戻管理くん利用料
        /// </summary>
        string _henreiKanriKunUsePay        = string.Empty;
        /// <summary>
        /// 返戻管理くん利用終了日
        /// </summary>
        string _henreiKanriKunEndDate       = string.Empty;

        string _registedOfficeNumber        = string.Empty;

    
        /// <summary>
        /// CSVインポート時用に、年/月表記を、年/月/日表記に変更する
        /// </summary>
        /// <param name="data"></param>
        /// <returns></returns>
        private string setUsageStartDateForCsv(string data)
        {
            //年月
            string str = null;
            // Empty or null input leaves the start date empty instead of trying to parse it, so a
            // blank CSV cell does not throw.
            if (string.IsNullOrEmpty(data))
            {
                return string.Empty;
            }
            // The 年 is turned into a slash and the 月 is dropped, so 2020年4月 becomes 2020/4. Text
            // that already contains neither character, such as 2020/04/15, passes through
            // unchanged and keeps its day after parsing.
            str = data.Replace("年", "/");
            str = str.Replace("月", "");
            // Parsing "2020/4" with no day gives the first of the month, so the stored value is
            // 2020-04-01 written in the current culture's short date format. Empty or null text is
            // stored as empty, and unparsable text throws FormatException, so
            // the exception comes out of the MesseStartDate setter.
            str = DateTime.Parse(str).ToShortDateString();

            // The result always includes a day, which is what MesseStartDate stores and later
            // returns.
            return str;
        }
    }
}
