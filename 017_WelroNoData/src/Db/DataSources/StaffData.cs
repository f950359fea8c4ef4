/*
 * Reads staff rows from M_登録情報_職員 over the SqlConnection inherited from DataSource. Both public
 * methods delegate to one private query builder. It can add a staff-code filter or an admin
 * filter, binds the parameters for the filters it added, and maps three selected columns onto
 * Staff objects ordered by 職員コード.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Text;

using WelroNo.Data.Db.Entities;

namespace WelroNo.Data.Db.DataSources
{
    /// <summary>
    /// スタッフ画面のデータアクセスレイヤー
    /// </summary>
    public class StaffData : DataSource
    {
        #region constructor

        public StaffData(string connectionString)
            : base(connectionString)
        { }

        #endregion

        #region SELECTメソッド

        /// <summary>
        ///  スタッフ 全件取得
        /// </summary>
        public List<Staff> GetAllStaff()
        {

            // The list is returned unchanged whether or not it is empty; an empty table gives an
            // empty list, not null.
            var retList = GetStaffList();

            if (retList.Count < 1)
            {
                return retList;
            }


            return retList;
        }

        /// <summary>
        ///  管理者権限付与のスタッフ 取得
        /// </summary>
        public Staff GetAdminStaff()
        {
            // Passing string.Empty leaves the staff-code filter off, so only the 権限_Admin filter
            // applies. The admin with the lowest 職員コード is returned, or a new Staff with empty code
            // and names when none exists.
            var retList = GetStaffList(string.Empty, true);

            if (retList.Count < 1)
            {
                return new Staff();
            }


            return retList[0];
        }


        /// <summary>
        /// A null or empty staffCode with adminOnlyFlag false adds no WHERE clause, so every staff
        /// row is returned. Each clause added to the SQL has its parameter bound further down under
        /// the same condition, so the two sets of checks must stay in step.
        /// </summary>
        private List<Staff> GetStaffList(string staffCode = null, bool adminOnlyFlag = false)
        {
            var retList = new List<Staff>();

            var sb = new StringBuilder();
            //SQL文
            sb.Append("SELECT 職員コード, 職員名称_姓, 職員名称_名 FROM M_登録情報_職員");
            if (!string.IsNullOrEmpty(staffCode) || adminOnlyFlag)
            {
                sb.Append(" WHERE");
                if (!string.IsNullOrEmpty(staffCode))
                {
                    //職員コード
                    sb.Append(" 職員コード = @staff_code");
                }

                if (adminOnlyFlag)
                {
                    //管理者用職員権限付与
                    sb.Append(" 権限_Admin = @admin_only");
                }
            }
            sb.Append(" ORDER BY 職員コード ASC");
            //SQLコネクション
            using (var cmd = new SqlCommand(sb.ToString(), this.SqlConnection))
            {

                if (!string.IsNullOrEmpty(staffCode))
                {
                    //職員コード
                    var param = cmd.CreateParameter();
                    param.ParameterName = "@staff_code";
                    param.SqlDbType = System.Data.SqlDbType.VarChar;
                    param.Direction = System.Data.ParameterDirection.Input;
                    param.Value = staffCode;
                    cmd.Parameters.Add(param);
                }

                if (adminOnlyFlag)
                {
                    //管理者用職員フラグ
                    var param = cmd.CreateParameter();
                    param.ParameterName = "@admin_only";
                    param.SqlDbType = System.Data.SqlDbType.Bit;
                    param.Direction = System.Data.ParameterDirection.Input;
                    // adminOnlyFlag is true in this branch, so the Bit parameter matches rows
                    // whose 権限_Admin is 1.
                    param.Value = adminOnlyFlag;
                    cmd.Parameters.Add(param);
                }

                using (var reader = cmd.ExecuteReader())
                {
                    while (reader.Read())
                    {

                        // Ordinals 0–2 follow the SELECT list: 職員コード, 職員名称_姓, 職員名称_名. All other
                        // Staff properties keep their defaults.
                        var pos = 0;

                        var staff = new Staff();
                        if (!reader.IsDBNull(pos))
                        {
                            staff.StaffCode = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            staff.LastName = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            staff.FirstName = reader.GetString(pos);
                        }

                        // A row with a NULL or empty 職員コード leaves StaffCode as string.Empty and is
                        // skipped.
                        if (staff.StaffCode.Length > 0)
                        {
                            retList.Add(staff);
                        }

                    }
                }
            }

            return retList;
        }

        #endregion
    }
}
