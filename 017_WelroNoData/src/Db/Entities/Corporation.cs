/*
 * Holds one corporation's record as a plain in-memory object, where each public property reads and
 * writes its own private backing field with no checks, conversions or side effects. Audit columns
 * for creation and change time and user sit beside the company name, the representative's name,
 * contact numbers and address, with each name kept both as written and in kana. Backing fields are
 * initialized at their declarations, so a new instance already has a zero key, no timestamps and
 * empty text, and the properties can be set in any order.
 */
using System;

namespace WelroNo.Data.Db.Entities
{
    /// <summary>
    /// 懇意にしている法人情報
    /// </summary>
    public class Corporation
    {
        /// <summary>
        /// 主キーID
        /// </summary>
        public int Id
        {
            get
            {
                return _id;
            }
            set
            {
                // Any int is accepted, including zero or negative, and the zero default from the
                // field initializer stays until something assigns a key.
                _id = value;
            }
        }

        /// <summary>
        /// レコード作成日時
        /// </summary>
        public DateTime? CreatedAt
        {
            get
            {
                return _createdAt;
            }
            set
            {
                // Null means no creation time has been recorded, and the setter keeps whatever
                // value is passed, null included.
                _createdAt = value;
            }
        }

        /// <summary>
        /// レコード変更日時
        /// </summary>
        public DateTime? ModifiedAt
        {
            get
            {
                return _modifiedAt;
            }
            set
            {
                // As with CreatedAt, null stands for no change time, and nothing here updates it
                // when other properties change.
                _modifiedAt = value;
            }
        }

        /// <summary>
        /// レコード作成者
        /// </summary>
        public string CreatedUserId
        {
            get
            {
                return _createdUserId;
            }
            set
            {
                // Holds the creating user's ID as text; assigning null replaces the empty-string
                // default with null, so readers cannot assume a non-null value.
                _createdUserId = value;
            }
        }

        /// <summary>
        /// レコード変更者
        /// </summary>
        public string ModifiedUserId
        {
            get
            {
                return _modifiedUserId;
            }
            set
            {
                _modifiedUserId = value;
            }
        }

        /// <summary>
        /// 法人／会社名称
        /// </summary>
        public string CorporationName
        {
            get
            {
                return _corporationName;
            }
            set
            {
                // The plain name and its kana reading live in separate fields that are never
                // synchronized, so updating one leaves the other unchanged.
                _corporationName = value;
            }
        }

        /// <summary>
        /// 法人／会社名称(カナ)
        /// </summary>
        public string CorporationNameKana
        {
            get
            {
                return _corporationNameKana;
            }
            set
            {
                _corporationNameKana = value;
            }
        }

        /// <summary>
        /// 代表者名(姓)
        /// </summary>
        public string RepresentativeLastName
        {
            get
            {
                return _representativeLastName;
            }
            set
            {
                // Surname and given name are kept apart rather than joined, so any full-name
                // display has to combine them itself.
                _representativeLastName = value;
            }
        }

        /// <summary>
        /// 代表者名(名)
        /// </summary>
        public string RepresentativeFirstName
        {
            get
            {
                return _representativeFirstName;
            }
            set
            {
                _representativeFirstName = value;
            }
        }

        /// <summary>
        /// 代表者名(姓)(カナ)
        /// </summary>
        public string RepresentativeLastNameKana
        {
            get
            {
                return _representativeLastNameKana;
            }
            set
            {
                _representativeLastNameKana = value;
            }
        }

        /// <summary>
        /// 代表者名(名)(カナ)
        /// </summary>
        public string RepresentativeFirstNameKana
        {
            get
            {
                return _representativeFirstNameKana;
            }
            set
            {
                _representativeFirstNameKana = value;
            }
        }

        /// <summary>
        /// 電話番号
        /// </summary>
        public string TelephoneNumber
        {
            get
            {
                return _telephoneNumber;
            }
            set
            {
                // Kept as a string, so leading zeros and separators such as hyphens survive
                // unchanged, which a numeric type would lose.
                _telephoneNumber = value;
            }
        }

        /// <summary>
        /// FAX番号
        /// </summary>
        public string FaxNumber
        {
            get
            {
                return _faxNumber;
            }
            set
            {
                _faxNumber = value;
            }
        }

        /// <summary>
        /// 郵便番号
        /// </summary>
        public string ZipCode
        {
            get
            {
                return _zipCode;
            }
            set
            {
                // Stored as text like the phone numbers, with no format check.
                _zipCode = value;
            }
        }

        /// <summary>
        /// 都道府県(都道府県番号：「1」～「47」を設定する)
        /// </summary>
        public string Prefecture
        {
            get
            {
                return _prefecture;
            }
            set
            {
                // The setter does not enforce the 1 to 47 range, so a value such as "48" or an
                // empty string is stored as given.
                _prefecture = value;
            }
        }

        /// <summary>
        /// 市区分
        /// </summary>
        public string City
        {
            get
            {
                return _city;
            }
            set
            {
                _city = value;
            }
        }

        /// <summary>
        /// 住所
        /// </summary>
        public string Address
        {
            get
            {
                return _address;
            }
            set
            {
                // City, address and building are separate fields, and nothing here joins them into
                // one line.
                _address = value;
            }
        }

        /// <summary>
        /// 建物名および部屋番号
        /// </summary>
        public string BuildingNameAndRoomNumber
        {
            get
            {
                return _buildingNameAndRoomNumber;
            }
            set
            {
                _buildingNameAndRoomNumber = value;
            }
        }

        /// <summary>
        /// Field initializers run before any constructor body, so these defaults apply to every new
        /// instance.
        /// </summary>
        private int _id = 0;

        private DateTime? _createdAt = null;

        private DateTime? _modifiedAt = null;

        /// <summary>
        /// Strings start empty rather than null, so a text property that was never assigned reads
        /// as an empty string.
        /// </summary>
        private string _createdUserId = string.Empty;

        private string _modifiedUserId = string.Empty;

        private string _corporationName = string.Empty;

        private string _corporationNameKana = string.Empty;

        private string _representativeLastName = string.Empty;

        private string _representativeFirstName = string.Empty;

        private string _representativeLastNameKana = string.Empty;

        private string _representativeFirstNameKana = string.Empty;

        private string _telephoneNumber = string.Empty;

        private string _faxNumber = string.Empty;

        private string _zipCode = string.Empty;

        private string _prefecture = string.Empty;

        private string _city = string.Empty;

        private string _address = string.Empty;

        private string _buildingNameAndRoomNumber = string.Empty;
    }
}
