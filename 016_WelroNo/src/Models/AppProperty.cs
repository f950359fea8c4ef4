/*
 * Keeps session-wide values in the WPF Application.Current.Properties dictionary so any window or
 * view model can read what another stored: the in-house office number list, the target
 * corporation, the office list view models and the processing year-month. Each value has a static
 * getter that casts the stored object back to its type and a static setter that overwrites the
 * entry under a fixed key. A setter must run before its getter is useful. Apart from
 * InHouseOfficeNumber, a getter returns null for a key never set, and throws InvalidCastException
 * if an object of another type was stored under that key.
 */
using WelroNo.Constraints;
using WelroNo.Data;
using WelroNo.Data.Db;
using WelroNo.Data.Db.Entities;
using WelroNo.Data.Enum;
using WelroNo.Storage;
using WelroNo.ViewModels;
using System.Collections.Generic;
using System.Windows;

namespace WelroNo.Models
{
    public class AppProperty
    {
        /// <summary>
        /// Dictionary keys. Each getter and setter pair must use the same key, or the getter reads
        /// a different, empty slot.
        /// </summary>
        private static string INHOUSEOFFICENUMBER_KEY = "InHouseOfficeNumber";
        private static string CORPORATION_KEY = "Corporation";
        private static string OFFICE_LIST_KEY = "OfficeList";
        private static string START_YEAR_MONTH_KEY = "StartYearMonth";

        /// <summary>
        /// アプリケーションプロパティにストアされている対象企業に紐づく事業所番号リストを返します。
        /// </summary>
        /// <returns>対象企業に紐づく事業所番号リスト</returns>
        public static List<string> InHouseOfficeNumber()
        {
            List<string> officeNumberList = (List<string>)Application.Current.Properties[INHOUSEOFFICENUMBER_KEY];
            // A missing entry yields an empty list so callers can iterate without a null check.
            // This list is not stored, so items added to it are lost unless it is passed to
            // SetInHouseOfficeNumber.
            if (officeNumberList == null)
            {
                officeNumberList = new List<string>();
            }

            return officeNumberList;
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている対象企業に紐づく事業所番号リストを設定します。
        /// </summary>
        /// <param name="value"></param>
        public static void SetInHouseOfficeNumber(List<string> value)
        {
            // Stores the list reference itself, so later changes made through the caller's list
            // are seen by every InHouseOfficeNumber call.
            Application.Current.Properties[INHOUSEOFFICENUMBER_KEY] = value;
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている対象企業情報を返します。
        /// </summary>
        /// <returns>対象企業情報</returns>
        public static Corporation Corporation()
        {
            return (Corporation)Application.Current.Properties[CORPORATION_KEY];
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている対象企業情報を設定します。
        /// </summary>
        /// <param name="corp"></param>
        public static void SetCorporation(Corporation corp)
        {
            Application.Current.Properties[CORPORATION_KEY] = corp;
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている事業所情報を返します。
        /// </summary>
        /// <returns>事業所情報</returns>
        public static OfficeDetailViewViewModelList OfficeList()
        {
            return (OfficeDetailViewViewModelList)Application.Current.Properties[OFFICE_LIST_KEY];
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている事業所情報を設定します。
        /// </summary>
        /// <param name="models"></param>
        public static void SetOfficeList(OfficeDetailViewViewModelList models)
        {
            Application.Current.Properties[OFFICE_LIST_KEY] = models;
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている処理年月を返します。
        /// </summary>
        /// <returns>処理年月</returns>
        public static string StartYearMonth()
        {
            return (string)Application.Current.Properties[START_YEAR_MONTH_KEY];
        }

        /// <summary>
        /// アプリケーションプロパティにストアされている処理年月を設定します。
        /// </summary>
        /// <param name="value"></param>
        public static void SetStartYearMonth(string value)
        {
            Application.Current.Properties[START_YEAR_MONTH_KEY] = value;
        }
    }
}
