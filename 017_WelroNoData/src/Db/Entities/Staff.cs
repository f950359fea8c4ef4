/*
 * Carries one staff member's data: a code, name and kana parts, an enable flag, two privilege
 * strings, nullable dates and a nullable Guid update key. The code, name and kana fields default
 * to string.Empty, the dates and key to null, and EnableFlag to 0. StaffData fills only StaffCode,
 * LastName and FirstName, so the other properties of the Staff objects it returns keep these
 * defaults.
 */
using System;

namespace WelroNo.Data.Db.Entities
{
    /// <summary>
    /// スタッフ台帳
    /// </summary>
    public class Staff
    {

        /// <summary>
        /// プロパティ：次世代_変更日付
        /// </summary>
        public DateTime? ModifiedDateOfLog
        {
            get { return _modifiedDateOfLog; }
            set { _modifiedDateOfLog = value; }
        }

        /// <summary>
        /// Nullable, so an absent date is represented as null rather than DateTime.MinValue.
        /// </summary>
        private DateTime? _modifiedDateOfLog = null;

        /// <summary>
        /// プロパティ：次世代_削除日
        /// </summary>
        public DateTime? DeletedDateOfRecord
        {
            get { return _deletedDateOfRecord; }
            set { _deletedDateOfRecord = value; }
        }
        private DateTime? _deletedDateOfRecord = null;


        /// <summary>
        /// プロパティ：次世代_レコード変更日付
        /// </summary>
        public DateTime? ModifiedDateOfRecord
        {
            get { return _modifiedDateOfRecord; }
            set { _modifiedDateOfRecord = value; }
        }
        private DateTime? _modifiedDateOfRecord = null;

        /// <summary>
        /// プロパティ：次世代_更新キー
        /// </summary>
        public Guid? UpdateKey
        {
            get { return _updateKey; }
            set { _updateKey = value; }
        }
        /// <summary>
        /// Stays null until a Guid is assigned.
        /// </summary>
        private Guid? _updateKey = null;

        /// <summary>
        /// プロパティ：職員コード
        /// </summary>
        public string StaffCode
        {
            get { return _staffCode; }
            set { _staffCode = value; }
        }
        /// <summary>
        /// Defaults to string.Empty so that StaffData's StaffCode.Length check works for rows whose
        /// code column was NULL.
        /// </summary>
        private string _staffCode = string.Empty;



        /// <summary>
        /// プロパティ：職員名称_姓
        /// </summary>
        public string LastName
        {
            get { return _lastName; }
            set { _lastName = value; }
        }
        private string _lastName = string.Empty;


        /// <summary>
        /// プロパティ：職員名称_名
        /// </summary>
        public string FirstName
        {
            get { return _firstName; }
            set { _firstName = value; }
        }
        private string _firstName = string.Empty;

        /// <summary>
        /// プロパティ：職員名称_かな_姓
        /// </summary>
        public string LastNameKana
        {
            get { return _lastNameKana; }
            set { _lastNameKana = value; }
        }
        private string _lastNameKana = string.Empty;


        /// <summary>
        /// プロパティ：職員名称_かな_名
        /// </summary>
        public string FirstNameKana
        {
            get { return _firstNameKana; }
            set { _firstNameKana = value; }
        }
        private string _firstNameKana = string.Empty;



        /// <summary>
        /// プロパティ：利用者有効
        /// </summary>
        public int EnableFlag
        {
            get { return _enableFlag; }
            set { _enableFlag = value; }
        }
        private int _enableFlag = 0;


        /// <summary>
        /// Unlike the name fields this has no initializer, so it is null, not empty, until
        /// assigned.
        /// </summary>
        private string _administrativePrivileges;

        public string AdministrativePrivileges
        {
            get { return _administrativePrivileges; }
            set { _administrativePrivileges = value; }
        }


        /// <summary>
        /// Also has no initializer, so it reads as null until set.
        /// </summary>
        private string _subAdministrativePrivileges;

        public string SubAdministrativePrivileges
        {
            get { return _subAdministrativePrivileges; }
            set { _subAdministrativePrivileges = value; }
        }

    }
}
