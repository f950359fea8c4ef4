/*
 * Adds one typed parameter to a SqlCommand per call; CorporationData uses it for every value it
 * binds.
 */
using System;
using System.Data;
using System.Data.SqlClient;

namespace WelroNo.Data.Db.Helper
{

    /// <summary>
    /// SQLHelperクラス
    /// </summary>
    public class SqlHelper
    {

        /// <summary> 
        /// パラメータ追加
        /// </summary>
        public static void AddParameter(SqlCommand cmd, ParameterDirection direction, string paramName, SqlDbType type, object value)
        {
            // A null command, or an empty or whitespace-only name, makes the call return without
            // adding anything, so the matching SQL placeholder stays unbound.
            if (cmd == null) { return; }

            if (string.IsNullOrEmpty(paramName) || string.IsNullOrWhiteSpace(paramName))
            {
                return;
            }

            // A null value is replaced by DBNull.Value, so a null entity property is written as
            // SQL NULL.
            if (value == null)
            {
                value = DBNull.Value;
            }

            // The parameter is created from cmd itself, so it is attached only to that command's
            // Parameters collection.
            var p = cmd.CreateParameter();

            p.ParameterName = paramName;
            p.SqlDbType = type;
            p.Direction = direction;
            p.Value = value;
            cmd.Parameters.Add(p);
        }
    }
}
