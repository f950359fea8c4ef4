/*
 * Shared SQL Server access for the medicine-note tables. Connection settings are read again from
 * the [MSEE] section of the ini file for every statement. Each call opens and disposes its own
 * connection, so separate statements do not share a transaction. Values are bound as @p0, @p1… in
 * the order given. Derived classes use Query, Execute, Insert and Delete, and wrap
 * delete-then-insert steps in TryStore so that failures are logged and reported as false.
 */
using FcDalriroMedicineNoteProvider.Util;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Text;

namespace FcDalriroMedicineNoteProvider.DataAccess {
	/// <summary>
	/// DBアクセスの共通部分。接続先は iniファイル [MSEE] の ds\instance と db。
	/// 値はすべてパラメータ @p0, @p1… で渡す。
	/// </summary>
	class BaseDataAccess {
		protected const string UserTable = "M_EPARKお薬手帳連携_ユーザー情報";

		/// <summary>
		/// Reads the file on each call and tracks the current [section]. It returns the first line
		/// in [MSEE] whose trimmed key equals key exactly; the section name is compared
		/// case-insensitively. Split with a limit of 2 keeps any later '=' inside the value. A
		/// missing file or key gives "".
		/// </summary>
		static string GetIniValue(string key) {
			string path = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, EmnConst.IniFileName);
			string section = "";
			foreach(var line in File.Exists(path) ? File.ReadAllLines(path, Encoding.Default) : new string[0]) {
				var kv = line.Trim().Split(new[] { '=' }, 2);
				if(line.Trim().StartsWith("[")) {
					section = line.Trim().Trim('[', ']');
				} else if(kv.Length == 2 && section.Equals("MSEE", StringComparison.OrdinalIgnoreCase) && kv[0].Trim() == key) {
					return kv[1].Trim();
				}
			}
			return "";
		}

		static string ConnectionString {
			get {
				// An empty ds falls back to the machine name: with ds="" and instance="X" the Data
				// Source is MACHINE\X. The timeout clause is added only when the ini has a value.
				string ds = GetIniValue("ds"), timeout = GetIniValue("タイムアウト秒数");
				return (timeout == "" ? "" : "Connection Timeout=" + timeout + ";")
					+ string.Format("Data Source={0}\\{1};Initial Catalog={2};user id=sa;password=<DB_PASSWORD>;", ds == "" ? Environment.MachineName : ds, GetIniValue("instance"), GetIniValue("db"));
			}
		}

		/// <summary>
		/// Local time as text, read anew on each access, so two reads can differ if the clock
		/// passes a second between them.
		/// </summary>
		protected static string Stamp {
			get { return DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss"); }
		}

		static SqlCommand Command(SqlConnection con, string sql, object[] values) {
			var cmd = new SqlCommand(sql, con);
			// A null value is replaced with DBNull.Value. SqlClient does not send a parameter
			// whose value is null, and the statement would then fail for a missing @pN.
			for(int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i] ?? DBNull.Value);
			return cmd;
		}

		protected DataTable Query(string sql, params object[] values) {
			var table = new DataTable();
			// SqlDataAdapter.Fill opens and closes the connection itself, so no Open call is
			// needed.
			using(var con = new SqlConnection(ConnectionString))
			using(var adapter = new SqlDataAdapter(Command(con, sql, values))) adapter.Fill(table);
			return table;
		}

		protected int Execute(string sql, params object[] values) {
			using(var con = new SqlConnection(ConnectionString)) {
				con.Open();
				// Returns the affected row count, which the Update methods use to decide whether
				// to insert a new row.
				return Command(con, sql, values).ExecuteNonQuery();
			}
		}

		/// <summary>
		/// 行を追加する。columns（列名→受信項目名）の列には values の値を入れる。
		/// </summary>
		protected void Insert(string table, Dictionary<string, object> row, IDictionary<string, JToken> values = null, Dictionary<string, string> columns = null) {
			// Copies row so the caller's key dictionary is not modified. The initializer uses Add,
			// so a row that already holds either stamp column throws ArgumentException.
			row = new Dictionary<string, object>(row) { { "レコード作成情報", Stamp }, { "レコード更新情報", Stamp } };
			foreach(var c in columns ?? new Dictionary<string, string>()) {
				JToken v = null;
				// Each mapped column gets the raw scalar value of its received item. A missing
				// item, an object or array token, or a null values dictionary stores NULL.
				row[c.Key] = values != null && values.TryGetValue(c.Value, out v) ? (v as JValue)?.Value : null;
			}
			var names = row.Keys.ToList();
			// Example: row {A, B} gives INSERT INTO [T] ([A], [B]) VALUES (@p0, @p1), with the
			// values taken in the same key order.
			Execute(string.Format("INSERT INTO [{0}] ({1}) VALUES ({2})", table, string.Join(", ", names.Select(n => "[" + n + "]")), string.Join(", ", names.Select((n, i) => "@p" + i))),
				names.Select(n => row[n]).ToArray());
		}

		/// <summary>
		/// keys に一致する行を消す（受信データの入れ替え用）
		/// </summary>
		protected void Delete(string table, Dictionary<string, object> keys) {
			var names = keys.Keys.ToList();
			// Example: keys {ID, RP} gives WHERE [ID] = @p0 AND [RP] = @p1. A null key becomes
			// DBNull, and = NULL matches no rows.
			Execute(string.Format("DELETE FROM [{0}] WHERE {1}", table, string.Join(" AND ", names.Select((n, i) => "[" + n + "] = @p" + i))), names.Select(n => keys[n]).ToArray());
		}

		/// <summary>
		/// 格納処理を実行し、成否を返す（失敗はログへ）
		/// </summary>
		protected bool TryStore(Action store) {
			// Exceptions are logged and swallowed. Statements that ran before the failure stay
			// applied, because each one used its own connection.
			try {
				store();
				return true;
			} catch(Exception ex) {
				LogUtils.putException(ex);
				return false;
			}
		}
	}
}
