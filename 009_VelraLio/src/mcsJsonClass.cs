/*
 * Defines plain data holders for a user record, a patient record with a nested home address, a
 * pair of timeline identifiers and a timeline message. The patient, address, identifier and
 * message types keep every value in a private backing field behind a property that stores and
 * returns it unchanged, with no validation or conversion. Every member is a string, a string array
 * or another of these classes, so dates, sex and phone numbers all stay raw text. All reference
 * members start null until assigned.
 */
namespace VelraLio
{
    // 利用者情報クラス
    public class riyosyaInfo
    {
        /// <summary>
        /// Public fields rather than properties; both stay null until a caller assigns them.
        /// </summary>
        public string mcsUserUid;
        public string name;
    }

    /// <summary>
    /// Patient record; each property below is a pass-through over its underscore-prefixed field, so
    /// reading an unassigned one yields null.
    /// </summary>
    public class kanjaInfo
    {
        private string _userUidField;

        private string _patient_IDField;

        private string _nameField;

        private string _kanaNameField;

        /// <summary>
        /// Kept as text: no date format is enforced, so any string, empty or malformed, is accepted
        /// and returned as given.
        /// </summary>
        private string _birthDateField;

        private string _sexField;

        private string _cellularNumberField;

        private string _phoneNumber1Field;

        private string _phoneNumber2Field;

        private string _emailAddressField;

        /// <summary>
        /// Holds a reference to a separate address object; a new patient has none, so code reading
        /// the zip code or address lines must check this for null first.
        /// </summary>
        private home_Address_InformationField _home_Address_InformationField;

        public string userUidField
        {
            get
            {
                return this._userUidField;
            }
            set
            {
                this._userUidField = value;
            }
        }

        public string patient_IDField
        {
            get
            {
                return this._patient_IDField;
            }
            set
            {
                this._patient_IDField = value;
            }
        }

        public string nameField
        {
            get
            {
                return this._nameField;
            }
            set
            {
                this._nameField = value;
            }
        }

        public string kanaNameField
        {
            get
            {
                return this._kanaNameField;
            }
            set
            {
                this._kanaNameField = value;
            }
        }

        public string birthDateField
        {
            get
            {
                return this._birthDateField;
            }
            set
            {
                this._birthDateField = value;
            }
        }

        public string sexField
        {
            get
            {
                return this._sexField;
            }
            set
            {
                this._sexField = value;
            }
        }

        public string cellularNumberField
        {
            get
            {
                return this._cellularNumberField;
            }
            set
            {
                this._cellularNumberField = value;
            }
        }

        public string phoneNumber1Field
        {
            get
            {
                return this._phoneNumber1Field;
            }
            set
            {
                this._phoneNumber1Field = value;
            }
        }

        public string phoneNumber2Field
        {
            get
            {
                return this._phoneNumber2Field;
            }
            set
            {
                this._phoneNumber2Field = value;
            }
        }

        public string emailAddressField
        {
            get
            {
                return this._emailAddressField;
            }
            set
            {
                this._emailAddressField = value;
            }
        }

        /// <summary>
        /// Property and type share one name, which C# resolves by context; the setter stores the
        /// caller's object reference, so later changes to that address object show through this
        /// patient.
        /// </summary>
        public home_Address_InformationField home_Address_InformationField
        {
            get
            {
                return this._home_Address_InformationField;
            }
            set
            {
                this._home_Address_InformationField = value;
            }
        }

    }

    /// <summary>
    /// Address part of a patient record: a postal code and two free-text address lines, all
    /// unvalidated strings.
    /// </summary>
    public class home_Address_InformationField
    {
        
        private string _address_ZipCodeField;
        
        private string _wholeAddress1Field;
        
        private string _wholeAddress2Field;
        
        
        public string address_ZipCodeField
        {
            get
            {
                return this._address_ZipCodeField;
            }
            set
            {
                this._address_ZipCodeField = value;
            }
        }
        
        
        public string wholeAddress1Field
        {
            get
            {
                return this._wholeAddress1Field;
            }
            set
            {
                this._wholeAddress1Field = value;
            }
        }
        
        
        public string wholeAddress2Field
        {
            get
            {
                return this._wholeAddress2Field;
            }
            set
            {
                this._wholeAddress2Field = value;
            }
        }
    }

    // 追加情報クラス
    public class project
    {
        /// <summary>
        /// The two timeline identifiers are independent; setting one leaves the other untouched,
        /// and either may remain null.
        /// </summary>
        private string _timeline_c1_idField;
        
        private string _timeline_c2_idField;
        
        
        public string timeline_c1_idField
        {
            get
            {
                return this._timeline_c1_idField;
            }
            set
            {
                this._timeline_c1_idField = value;
            }
        }
        
        
        public string timeline_c2_idField
        {
            get
            {
                return this._timeline_c2_idField;
            }
            set
            {
                this._timeline_c2_idField = value;
            }
        }
    }
    /// <summary>
    /// Timeline message: author name, comment text and an array of file entries, each stored
    /// without checks.
    /// </summary>
    public class timeline_message
    {
        private string _writeUserNameField;
        
        private string _commentField;
        
        /// <summary>
        /// The array is held by reference, not copied, so edits to the caller's array after
        /// assignment change this message too; it is null, not empty, until set.
        /// </summary>
        private string[] _fileField;

        
        public string writeUserNameField
        {
            get
            {
                return this._writeUserNameField;
            }
            set
            {
                this._writeUserNameField = value;
            }
        }
        
        /// <summary>
        /// No length limit or trimming; an empty comment is kept as an empty string.
        /// </summary>
        public string commentField
        {
            get
            {
                return this._commentField;
            }
            set
            {
                this._commentField = value;
            }
        }
        
        public string[] fileField
        {
            get
            {
                return this._fileField;
            }
            set
            {
                this._fileField = value;
            }
        }
    }
}
