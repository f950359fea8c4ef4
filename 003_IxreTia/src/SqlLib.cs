/*
 * Reads one SQL Server table at a time into a DataTable, choosing table names, aliases and column
 * lists by the edition in _Edition. Callers first set the static properties (_Ds and _Db for the
 * connection, the four date strings, the edition and the notebook flag), then call a GetDataTable_
 * method. Each method builds a SELECT and passes it to the shared GetDataTable pair, which binds
 * only the date parameters the text names, fills a table and stores any failure message in _Error.
 * Several methods then rebuild plain text from _16進文字列 columns. The お薬手帳詳細情報 fetch records the IDs
 * it returns in okusuriIds, and the later EPARK prescription, drug, leaflet and doctor fetches use
 * that list to stay within the same date range.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;
using System.Text;
using FCLib;

namespace IxreTia
{
  /// <summary>
  /// Every member is static, so the property values set before a call apply to every getter that
  /// runs afterwards, until a caller changes them.
  /// </summary>
  public static class SqlLib
  {
    /// <summary>
    /// The DUMMY_VALUE helpers put this text before a bracketed column name, and SQL Server reads
    /// the pair as a literal value aliased to that name. The result keeps the column name, but the
    /// table column is not read.
    /// </summary>
    private const string DUMMY_VALUE = "'' ";

    #region プロパティ
    /// <summary>
    /// Passed to Lib.Is居宅版 and Lib.Is施設版. It decides the FROM target, the AS renames and which
    /// columns are swapped for DUMMY_VALUE, so the shape of most result tables depends on it.
    /// </summary>
    public static string _Edition { get; set; }
    /// <summary>
    /// Handed with _Db to cAdo.makeConnectionString on every query. It is read again on each call,
    /// so a change takes effect on the next getter.
    /// </summary>
    public static string _Ds { get; set; }
    /// <summary>
    /// A new database drops the notebook IDs that the detail fetch collected from the one before.
    /// </summary>
    public static string _Db { get { return db; } set { db = value; okusuriIds = ""; } }
    /// <summary>
    /// Backing store for _Db. It is assigned only through the _Db setter, so every database change
    /// also empties okusuriIds.
    /// </summary>
    private static string db;
    /// <summary>
    /// Holds the message from the last failed query or decode step. In this class it is only ever
    /// assigned a message and never cleared, so a caller that needs a per-call result must clear it
    /// before calling. Decoding getters skip decoding whenever it is non-empty after their query.
    /// </summary>
    public static string _Error { get; set; }
    public static string _DateTime_From { get; set; }
    /// <summary>
    /// Optional upper bound on the same date column. The SQL adds one day and compares with &lt;,
    /// so a date-only value keeps every time on that day.
    /// </summary>
    public static string _DateTime_To { get; set; }
    /// <summary>
    /// Optional inclusive lower bound, compared against the first ten characters of レコード更新情報 after
    /// both sides are converted to DateTime.
    /// </summary>
    public static string _UpdateDateTime_From { get; set; }
    /// <summary>
    /// Optional inclusive upper bound on the same ten-character prefix. Unlike _DateTime_To, no day
    /// is added before comparing.
    /// </summary>
    public static string _UpdateDateTime_To { get; set; }
    /// <summary>
    /// Only the character '1' changes behaviour. With '1', the dependent EPARK getters never run
    /// the 詳細情報 fetch themselves and use okusuriIds as it stands. Any other value, including the
    /// default '\0', lets them run that fetch when the list is empty and a date value is set.
    /// </summary>
    public static char _Okusuritecho_Detail_Flag { get; set; }
    /// <summary>
    /// A comma-separated list of quoted お薬手帳ID values, such as 'A1','B2'. The 詳細情報 getter builds
    /// it, and the dependent EPARK getters paste it into IN (...). Empty means the list was never
    /// built or no row matched; setting _Db also empties it.
    /// </summary>
    private static string okusuriIds = "";
    #endregion

    #region DBアクセスビームス
    /// <summary>
    /// Resolves the SqlClient provider from the registered DbProviderFactories, so the command,
    /// adapter and connection of one query all come from the same provider. It throws if that
    /// invariant name is not registered.
    /// </summary>
    static DbProviderFactory GetFactory()
    {
      return DbProviderFactories.GetFactory("System.Data.SqlClient");
    }

    /// <summary>
    /// Entry point for every getter. It creates a command, attaches each of the four date
    /// parameters only when the SQL names it and it has a value, then runs the query through the
    /// overload below.
    /// </summary>
    static DataTable GetDataTable(string sql)
    {
      DbProviderFactory factory = GetFactory();
      DbCommand cmd = factory.CreateCommand();
      // Each clause in the getters is appended under the same non-empty test that AddParmIfUsed
      // applies. As a result, every @ name in the text gets a bound value and no parameter is left
      // unused.
      AddParmIfUsed(cmd, sql, "@DateTime_From", _DateTime_From);
      AddParmIfUsed(cmd, sql, "@DateTime_To", _DateTime_To);
      AddParmIfUsed(cmd, sql, "@UpdateDateTime_From", _UpdateDateTime_From);
      AddParmIfUsed(cmd, sql, "@UpdateDateTime_To", _UpdateDateTime_To);
      // cmd is passed by ref, but the overload only configures and disposes it and never replaces
      // it.
      return GetDataTable(sql, ref cmd);
    }

    // SQL内で使われている日付条件のパラメータを追加する
    private static void AddParmIfUsed(DbCommand cmd, string sql, string parmNm, string value)
    {
      // Both tests are needed. A null or empty value means the getter skipped the clause, and the
      // Contains test stops queries that name no parameter, such as the master reads, from getting
      // extra ones. The match is a plain substring: @UpdateDateTime_From does not contain
      // @DateTime_From because its @ sits before Update.
      if (!string.IsNullOrEmpty(value) && sql.Contains(parmNm))
      {
        // GetParm sends the value as DbType.String; the conversion to DateTime happens inside the
        // SQL text with CONVERT.
        cmd.Parameters.Add(GetParm(parmNm, value));
      }
    }

    /// <summary>
    /// Opens a fresh connection for each query, fills a new DataTable and releases the command,
    /// adapter and connection in all cases. No exception escapes: the message goes to _Error, and
    /// the table returned is whatever Fill produced, often with no columns. Callers therefore check
    /// _Error rather than the row count.
    /// </summary>
    static DataTable GetDataTable(string sql, ref DbCommand cmd)
    {
      DbProviderFactory factory = GetFactory();
      DbDataAdapter adapter = factory.CreateDataAdapter();
      DbConnection conn = factory.CreateConnection();
      DataTable dt = new DataTable();

      try
      {
        // _Db is copied into PropRes.SQL_DbName before the connection is built, so that copy
        // happens even when connecting fails.
        PropRes.SQL_DbName = _Db;
        // The connection string is rebuilt from _Ds and _Db on every call. Switching either
        // property between two getters makes the second getter query the new database.
        conn.ConnectionString = cAdo.makeConnectionString(_Ds, _Db, false);
        conn.Open();

        cmd.Connection = conn;
        cmd.CommandText = sql;
        cmd.CommandType = CommandType.Text;
        // Because the connection is already open, Fill leaves it open after reading; the finally
        // block is what closes it.
        adapter.SelectCommand = cmd;

        // Fill creates the table's columns from the result set, so column names equal the SELECT
        // names or their AS and literal aliases.
        adapter.Fill(dt);
      }
      catch (Exception ex)
      {
        // Only the message is kept, and it overwrites any earlier _Error value. The exception type
        // and stack trace are dropped.
        _Error = ex.Message;
      }
      finally
      {
        // Runs whether or not the query succeeded. Closing a connection that never opened does not
        // throw, so a failed Open still reaches the return.
        cmd.Dispose();
        adapter.Dispose();
        conn.Close();
        conn.Dispose();
      }
      return dt;
    }

    /// <summary>
    /// Builds one provider-neutral parameter. The defaults make it an input string parameter with
    /// Size 0, which for an input value lets the provider take the length from the value itself.
    /// </summary>
    private static DbParameter GetParm(string parmNm, object value, DbType dbType = DbType.String, ParameterDirection direction = ParameterDirection.Input, int size = 0)
    {
      // Looks up the same SqlClient factory that GetFactory returns, but does so directly by name.
      DbProviderFactory factory = DbProviderFactories.GetFactory("System.Data.SqlClient");
      var ret = factory.CreateParameter();
      ret.ParameterName = parmNm;
      ret.Value = value;
      ret.DbType = dbType;
      ret.Direction = direction;
      ret.Size = size;
      return ret;
    }

    /// <summary>
    /// Returns DUMMY_VALUE only when Lib.Is居宅版(_Edition) is true; otherwise it returns nothing, so
    /// the bracketed name after it is read from the table as usual.
    /// </summary>
    private static string AddDummyValue_居宅()
    {
      if (Lib.Is居宅版(_Edition))
      {
        return DUMMY_VALUE;
      }
      return string.Empty;
    }

    /// <summary>
    /// Mirror of the 居宅 helper. Only when Lib.Is施設版(_Edition) is true does the following column
    /// become a literal.
    /// </summary>
    private static string AddDummyValue_施設()
    {
      if (Lib.Is施設版(_Edition))
      {
        return DUMMY_VALUE;
      }
      return string.Empty;
    }

    #endregion

    #region データ収集

    // 個人情報(M_利用者_個人)のデータテーブルを取得する
    public static DataTable GetDataTable_M_利用者_個人()
    {
      // Reads every user row with no WHERE clause. The date properties have no effect here, and
      // AddParmIfUsed adds no parameter because the text names none.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[PK_利用者]");
      // The two _16進文字列 columns are read only so that 姓 and 名 can be rebuilt below; they are
      // removed before the table is returned.
      sql.Append("    ,[姓_16進文字列]");
      sql.Append("    ,[名_16進文字列]");
      sql.Append("    ,[姓]");
      sql.Append("    ,[名]");
      sql.Append("    ,[姓_ﾌﾘｶﾞﾅ]");
      sql.Append("    ,[名_ﾌﾘｶﾞﾅ]");
      sql.Append("    ,[担当者コード_利用者]");
      sql.Append("    ,[有効フラグ]");
      sql.Append("    ,[無効理由]");
      sql.Append("    ,[性別]");
      sql.Append("    ,[生年月日]");
      sql.Append("    ,[電話番号]");
      sql.Append("    ,[携帯番号]");
      sql.Append("    ,[FAX番号]");
      sql.Append("    ,[世帯類型]");
      sql.Append("    ,[中山間地域に居住]");
      sql.Append("    ,[独居高齢者]");
      sql.Append("    ,[認知症]");
      // On the 施設 edition, [自立] and [定期巡回の利用者] come back as literal columns; every other column in
      // this list is read from the table on all editions.
      sql.Append("    ," + AddDummyValue_施設() + "[自立]");
      sql.Append("    ," + AddDummyValue_施設() + "[定期巡回の利用者]");
      sql.Append("    ,[高齢者住宅版_入居の利用者]");
      sql.Append("    ,[住所_郵便番号]");
      sql.Append("    ,[住所_都道府県]");
      sql.Append("    ,[住所_市区町村]");
      sql.Append("    ,[住所_その他]");
      sql.Append("    ,[住所_その他2]");
      sql.Append("    ,[EMail]");
      sql.Append("    ,[支払方法]");
      sql.Append("    ,[支払方法_その他]");
      sql.Append("    ,[口座振替_開始日]");
      sql.Append("    ,[口座振替_終了日]");
      sql.Append("    ,[引落とし銀行番号]");
      sql.Append("    ,[引落とし銀行名]");
      sql.Append("    ,[引落とし銀行名_カナ]");
      sql.Append("    ,[引落とし銀行支店番号]");
      sql.Append("    ,[引落とし銀行支店名]");
      sql.Append("    ,[引落とし銀行支店名_カナ]");
      sql.Append("    ,[預金科目]");
      sql.Append("    ,[口座番号]");
      sql.Append("    ,[預金者名]");
      sql.Append("    ,[預金者名_カナ]");
      sql.Append("    ,[新規コード]");
      sql.Append("    ,[顧客番号]");
      sql.Append("    ,[連絡先1_関係]");
      sql.Append("    ,[連絡先2_関係]");
      sql.Append("    ,[連絡先1_氏名]");
      sql.Append("    ,[連絡先2_氏名]");
      sql.Append("    ,[連絡先1_郵便番号]");
      sql.Append("    ,[連絡先2_郵便番号]");
      sql.Append("    ,[連絡先1_都道府県]");
      sql.Append("    ,[連絡先2_都道府県]");
      sql.Append("    ,[連絡先1_市区町村]");
      sql.Append("    ,[連絡先2_市区町村]");
      sql.Append("    ,[連絡先1_住所]");
      sql.Append("    ,[連絡先1_住所2]");
      sql.Append("    ,[連絡先2_住所]");
      sql.Append("    ,[連絡先2_住所2]");
      sql.Append("    ,[連絡先1_TEL]");
      sql.Append("    ,[連絡先2_TEL]");
      sql.Append("    ,[連絡先1_FAX]");
      sql.Append("    ,[連絡先2_FAX]");
      sql.Append("    ,[連絡先1_携帯]");
      sql.Append("    ,[連絡先2_携帯]");
      sql.Append("    ,[連絡先1_EMail]");
      sql.Append("    ,[連絡先2_EMail]");
      sql.Append("    ,[連絡先3_関係]");
      sql.Append("    ,[連絡先3_氏名]");
      sql.Append("    ,[連絡先3_郵便番号]");
      sql.Append("    ,[連絡先3_都道府県]");
      sql.Append("    ,[連絡先3_市区町村]");
      sql.Append("    ,[連絡先3_住所]");
      sql.Append("    ,[連絡先3_住所2]");
      sql.Append("    ,[連絡先3_TEL]");
      sql.Append("    ,[連絡先3_FAX]");
      sql.Append("    ,[連絡先3_携帯]");
      sql.Append("    ,[連絡先3_EMail]");
      sql.Append("    ,[主治医_病院名]");
      sql.Append("    ,[主治医_科名]");
      sql.Append("    ,[主治医_郵便番号]");
      sql.Append("    ,[主治医_都道府県]");
      sql.Append("    ,[主治医_市区町村]");
      sql.Append("    ,[主治医_住所]");
      sql.Append("    ,[主治医_住所2]");
      sql.Append("    ,[主治医_TEL]");
      sql.Append("    ,[主治医_FAX]");
      sql.Append("    ,[主治医_携帯]");
      sql.Append("    ,[主治医_EMail]");
      sql.Append("    ,[主治医_HP]");
      sql.Append("    ,[主治医_氏名]");
      sql.Append("    ,[歯科医_病院名]");
      sql.Append("    ,[歯科医_科名]");
      sql.Append("    ,[歯科医_郵便番号]");
      sql.Append("    ,[歯科医_都道府県]");
      sql.Append("    ,[歯科医_市区町村]");
      sql.Append("    ,[歯科医_住所]");
      sql.Append("    ,[歯科医_TEL]");
      sql.Append("    ,[歯科医_FAX]");
      sql.Append("    ,[歯科医_氏名]");
      sql.Append("    ,[薬局_担当者名]");
      sql.Append("    ,[薬局_薬局名]");
      sql.Append("    ,[薬局_郵便番号]");
      sql.Append("    ,[薬局_都道府県]");
      sql.Append("    ,[薬局_市区町村]");
      sql.Append("    ,[薬局_住所]");
      sql.Append("    ,[薬局_TEL]");
      sql.Append("    ,[薬局_FAX]");
      sql.Append("    ,[医療情報3_病院名]");
      sql.Append("    ,[医療情報3_科名]");
      sql.Append("    ,[医療情報3_郵便番号]");
      sql.Append("    ,[医療情報3_都道府県]");
      sql.Append("    ,[医療情報3_市区町村]");
      sql.Append("    ,[医療情報3_住所]");
      sql.Append("    ,[医療情報3_住所2]");
      sql.Append("    ,[医療情報3_TEL]");
      sql.Append("    ,[医療情報3_FAX]");
      sql.Append("    ,[医療情報3_氏名]");
      sql.Append("    ,[住居の状況]");
      sql.Append("    ,[住居周辺の状況]");
      sql.Append("    ,[備考]");
      sql.Append("    ,[請求書住所区分]");
      sql.Append("    ,[統合利用者コード]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_利用者_個人]");

      // The query runs first; any failure leaves its message in _Error, which is checked next.
      DataTable ret = GetDataTable(sql.ToString());

      // If _Error is non-empty, whether from this query or from an earlier call, the table is
      // returned as fetched. The hex columns are still present and 姓 and 名 are not rebuilt.
      if (!string.IsNullOrEmpty(_Error))
      {
        return ret;
      }

      // 復号化処理

      // 復号化対象列 姓、名
      List<string> targetColumn = new List<string>() { "姓", "名" };

      // Each row and each of the two columns is handled in its own try block, so a bad value
      // affects only that one cell and the loop carries on.
      for (int i = 0; i < ret.Rows.Count; i++)
      {
        foreach (string col in targetColumn)
        {
          try
          {
            // 復号化
            string str16 = ret.Rows[i][col + "_16進文字列"].ToString();
            // A blank or whitespace-only hex value leaves the plain 姓 or 名 exactly as the query
            // returned it.
            if (string.IsNullOrWhiteSpace(str16))
            {
              continue;
            }

            // The hex column value passes through fc.s文字関係.DecodeChar with true, then
            // fc.ToByteArrayFrom16進数文字列, and the resulting bytes are read as UTF-8 text.
            string str = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(str16, true)));
            // A blank decoded result also keeps the plain column value. The plain value is
            // replaced only when decoding yields non-blank text.
            if (string.IsNullOrWhiteSpace(str))
            {
              continue;
            }

            ret.Rows[i][col] = str;
          }
          catch (Exception ex)
          {
            // After a failure, _Error holds only that message plus a line break, replacing any
            // earlier failure's message, and the remaining cells are still processed.
            _Error = ex.Message + Environment.NewLine;
          }
        }
      }

      // 復号化対象列 16進数文字列
      foreach (string col in targetColumn)
      {
        // Removal runs even when some cells failed to decode, so on this path the returned table
        // never contains the _16進文字列 columns.
        ret.Columns.Remove(col + "_16進文字列");
      }

      return ret;
    }

    // 職員(M_登録情報_職員)のデータテーブルを取得する
    public static DataTable GetDataTable_M_登録情報_職員()
    {
      // An unfiltered staff read with no decoding step. On the 施設 edition, [委託先_介護支援専門員] comes
      // back as a literal column.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[職員コード]");
      sql.Append("    ,[職員名称_姓]");
      sql.Append("    ,[職員名称_名]");
      sql.Append("    ,[職員名称_姓F]");
      sql.Append("    ,[職員名称_名F]");
      sql.Append("    ,[有効フラグ]");
      sql.Append("    ,[無効理由]");
      sql.Append("    ,[性別]");
      sql.Append("    ,[生年月日]");
      sql.Append("    ,[郵便番号]");
      sql.Append("    ,[都道府県]");
      sql.Append("    ,[市区町村]");
      sql.Append("    ,[住所]");
      sql.Append("    ,[住所その他2]");
      sql.Append("    ,[自宅電話番号]");
      sql.Append("    ,[携帯電話番号]");
      sql.Append("    ,[ＦＡＸ番号]");
      sql.Append("    ,[eメール]");
      sql.Append("    ,[携帯メール]");
      sql.Append("    ,[採用年月日]");
      sql.Append("    ,[介護支援専門員番号]");
      sql.Append("    ,[介護支援専門員番号_有効期限]");
      sql.Append("    ," + AddDummyValue_施設() + "[委託先_介護支援専門員]");
      sql.Append("    ,[パスワード]");
      sql.Append("    ,[パスワード変更日]");
      sql.Append("    ,[レコード作成情報]");
      // membership,membership_passwordhistory,membership_userはここでは取得しない
      sql.Append(" FROM ");
      sql.Append("     [M_登録情報_職員]");

      return GetDataTable(sql.ToString());
    }

    /// <summary>
    /// The room master is read in full, with the same column list on every edition and no date
    /// filter.
    /// </summary>
    public static DataTable GetDataTable_M_登録情報_部屋()
    {
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[コード]");
      sql.Append("    ,[ベッド区分1]");
      sql.Append("    ,[ベッド区分2]");
      sql.Append("    ,[ベッド区分3]");
      sql.Append("    ,[ベッド区分4]");
      sql.Append("    ,[棟コード]");
      sql.Append("    ,[棟名]");
      sql.Append("    ,[部屋名称]");
      sql.Append("    ,[備考]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_登録情報_部屋]");

      return GetDataTable(sql.ToString());
    }

    /// <summary>
    /// Reads room reservations from a table chosen by edition. The column list is shared, and on
    /// the 居宅 edition the start and end times become literal columns, so both editions yield the
    /// same column names.
    /// </summary>
    public static DataTable GetDataTable_T_部屋予約()
    {
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[FK_部屋コード]");
      sql.Append("    ,[名称]");
      sql.Append("    ,[予約確定フラグ]");
      sql.Append("    ,[開始日]");
      sql.Append("    ," + AddDummyValue_居宅() + "[開始時刻]");
      sql.Append("    ,[終了日]");
      sql.Append("    ," + AddDummyValue_居宅() + "[終了時刻]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[利用者名]");
      sql.Append("    ,[性別]");
      sql.Append("    ,[ベッドの種類]");
      sql.Append("    ,[利用形態]");
      sql.Append("    ,[多床室摘要理由]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      // Only the FROM target switches here. Any column added to the list above must exist in both
      // tables, or be wrapped with a DUMMY_VALUE helper for the edition whose table lacks it.
      if (Lib.Is居宅版(_Edition))
      {
        sql.Append(" [T_入居管理_入居期間管理_部屋予約情報]");
      }
      else
      {
        sql.Append(" [T_施設利用管理_部屋予約]");
      }
      return GetDataTable(sql.ToString());
    }

    // 福祉用具情報(M_登録情報_福祉用具)のデータテーブルを取得する
    public static DataTable GetDataTable_M_登録情報_福祉用具()
    {
      // The two editions get different column sets. 居宅 returns [価格_201910] plus three columns from
      // the joined price table, while the other branch returns a single [価格]. Consumers of this
      // table must handle both shapes.
      StringBuilder sql = new StringBuilder();
      if (Lib.Is居宅版(_Edition))
      {
        sql.Append(" SELECT");
        sql.Append("     [M_登録情報_福祉用具].[レコード削除情報]");
        sql.Append("    ,[M_登録情報_福祉用具].[レコード更新情報]");
        sql.Append("    ,[M_登録情報_福祉用具].[有効フラグ]");
        sql.Append("    ,[M_登録情報_福祉用具].[登録コード]");
        sql.Append("    ,[M_登録情報_福祉用具].[商品名_カナ]");
        sql.Append("    ,[M_登録情報_福祉用具].[商品名]");
        sql.Append("    ,[M_登録情報_福祉用具].[貸与品の種類]");
        sql.Append("    ,[M_登録情報_福祉用具].[商品コード]");
        sql.Append("    ,[M_登録情報_福祉用具].[価格_201910]");
        // These three values come from the joined table under new names given with AS, so they are
        // null for any 福祉用具 row that found no match.
        sql.Append("    ,[M_登録情報_福祉用具_厚労省].[価格適用開始年月] as 上限一覧年月_令和元年10月以降");
        sql.Append("    ,[M_登録情報_福祉用具_厚労省].[全国平均貸与価格_円] as 全国平均貸与価格_令和元年10月以降");
        sql.Append("    ,[M_登録情報_福祉用具_厚労省].[貸与価格の上限_円] as 貸与価格の上限_令和元年10月以降");
        sql.Append("    ,[M_登録情報_福祉用具].[備考]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社名1]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_担当者名1]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_TEL1]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_FAX1]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_コメント1]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社名2]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_担当者名2]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_TEL2]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_FAX2]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_コメント2]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社名3]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_担当者名3]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_TEL3]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_FAX3]");
        sql.Append("    ,[M_登録情報_福祉用具].[会社_コメント3]");
        sql.Append("    ,[M_登録情報_福祉用具].[税区分]");
        sql.Append("    ,[M_登録情報_福祉用具].[レコード作成情報]");
        sql.Append(" FROM ");
        sql.Append("     [M_登録情報_福祉用具]");
        // The left join keeps every 福祉用具 row; a price row matches only when its 商品コード is equal.
        sql.Append(" left join [M_登録情報_福祉用具_厚労省] on [M_登録情報_福祉用具].商品コード = [M_登録情報_福祉用具_厚労省].商品コード");
        // Only the first six characters of [価格適用開始年月_201910] are compared with [価格適用開始年月], so
        // anything after the sixth character has no effect on the match.
        sql.Append(" and left([M_登録情報_福祉用具].[価格適用開始年月_201910], 6) = [M_登録情報_福祉用具_厚労省].[価格適用開始年月]");
        // This test sits in the ON clause, not in a WHERE clause. A deleted row in the joined
        // table therefore counts as no match, and the 福祉用具 row is still returned with nulls, not
        // dropped.
        sql.Append(" and [M_登録情報_福祉用具_厚労省].レコード削除情報 is null");
      }
      else
      {
        sql.Append(" SELECT");
        sql.Append("     [レコード削除情報]");
        sql.Append("    ,[レコード更新情報]");
        sql.Append("    ,[有効フラグ]");
        sql.Append("    ,[登録コード]");
        sql.Append("    ,[商品名_カナ]");
        sql.Append("    ,[商品名]");
        sql.Append("    ,[貸与品の種類]");
        sql.Append("    ,[商品コード]");
        sql.Append("    ,[価格]");
        sql.Append("    ,[備考]");
        sql.Append("    ,[会社名1]");
        sql.Append("    ,[会社_担当者名1]");
        sql.Append("    ,[会社_TEL1]");
        sql.Append("    ,[会社_FAX1]");
        sql.Append("    ,[会社_コメント1]");
        sql.Append("    ,[会社名2]");
        sql.Append("    ,[会社_担当者名2]");
        sql.Append("    ,[会社_TEL2]");
        sql.Append("    ,[会社_FAX2]");
        sql.Append("    ,[会社_コメント2]");
        sql.Append("    ,[会社名3]");
        sql.Append("    ,[会社_担当者名3]");
        sql.Append("    ,[会社_TEL3]");
        sql.Append("    ,[会社_FAX3]");
        sql.Append("    ,[会社_コメント3]");
        sql.Append("    ,[税区分]");
        sql.Append("    ,[レコード作成情報]");
        sql.Append(" FROM ");
        sql.Append("     [M_登録情報_福祉用具]");
      }

      return GetDataTable(sql.ToString());
    }

    // 簡易メールグループのデータテーブルを取得する
    public static DataTable GetDataTable_T_日常業務_簡易メールグループ()
    {
      // Unfiltered read of mail groups, with the same column list on every edition.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[グループ名]");
      sql.Append("    ,[職員コード]"); // 職員コードはそのまま
      sql.Append("    ,[職員名]");
      sql.Append("    ,[コメント]");
      sql.Append("    ,[有効フラグ]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_日常業務_簡易メールグループ]");

      return GetDataTable(sql.ToString());
    }

    // サービス事業者(M_登録情報_サービス事業者)のデータテーブルを取得する
    public static DataTable GetDataTable_M_登録情報_サービス事業者()
    {
      // Service providers are read in full. On the 施設 edition, the two 種類AF_ columns come back as
      // literal columns so the column names stay the same.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[PK_サービス事業者]");
      sql.Append("    ,[事業所番号]");
      sql.Append("    ,[名称]");
      sql.Append("    ,[名称_ﾌﾘｶﾞﾅ]");
      sql.Append("    ,[住所_郵便番号]");
      sql.Append("    ,[住所_都道府県]");
      sql.Append("    ,[住所_市区町村]");
      sql.Append("    ,[住所_その他]");
      sql.Append("    ,[住所_その他2]");
      sql.Append("    ,[TEL]");
      sql.Append("    ,[FAX]");
      sql.Append("    ,[eメール]");
      sql.Append("    ,[HomePage]");
      sql.Append("    ,[備考]");
      sql.Append("    ,[正式名称]");
      sql.Append("    ,[地域区分]");
      sql.Append("    ,[事業区分]");
      sql.Append("    ,[サービス提供地域1]");
      sql.Append("    ,[サービス提供地域2]");
      sql.Append("    ,[サービス提供地域3]");
      sql.Append("    ,[サービス提供地域4]");
      sql.Append("    ,[担当_1_氏名]");
      sql.Append("    ,[担当_1_TEL]");
      sql.Append("    ,[担当_1_FAX]");
      sql.Append("    ,[担当_1_携帯]");
      sql.Append("    ,[担当_1_肩書き]");
      sql.Append("    ,[担当_2_氏名]");
      sql.Append("    ,[担当_2_TEL]");
      sql.Append("    ,[担当_2_FAX]");
      sql.Append("    ,[担当_2_携帯]");
      sql.Append("    ,[担当_2_肩書き]");
      sql.Append("    ,[種類43_サービス計画]");
      sql.Append("    ,[種類43_名称]");
      sql.Append("    ,[種類46_介護予防支援]");
      sql.Append("    ,[種類46_介護予防支援_名称]");
      sql.Append("    ," + AddDummyValue_施設() + "[種類AF_介護予防ケアマネジメント]");
      sql.Append("    ," + AddDummyValue_施設() + "[種類AF_介護予防ケアマネジメント_名称]");
      sql.Append("    ,[有効フラグ]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_登録情報_サービス事業者]");

      return GetDataTable(sql.ToString());
    }

    // 経過記録(居宅)(T_サービス計画_介護支援経過) / (施設)(T_経過記録) のデータテーブルを取得する
    public static DataTable GetDataTable_T_経過記録()
    {
      // The first of the date-filtered getters. The table depends on the edition, [年月日] is the
      // filtered date column, and on the 施設 edition [サービス種類] is a literal column.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ," + AddDummyValue_施設() + "[サービス種類]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[年月日]");
      sql.Append("    ,[時刻]");
      sql.Append("    ,[場所]");
      sql.Append("    ,[分類]");
      sql.Append("    ,[報告者]");
      sql.Append("    ,[支援経過内容]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append("    ,[掲載期限日]");
      sql.Append(" FROM ");
      // Both tables must provide every column in the list above, except [サービス種類] on the 施設
      // edition, because only the FROM target changes.
      if (Lib.Is居宅版(_Edition))
      {
        sql.Append(" [T_サービス計画_介護支援経過]");
      }
      else
      {
        sql.Append(" [T_経過記録]");
      }

      // 1 = 1 is always true. It lets each optional condition below start with AND whether or not
      // an earlier condition was added.
      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        // Style 121 reads the parameter as yyyy-mm-dd with an optional hh:mi:ss.mmm part. A string
        // in another layout makes the whole query fail, and _Error receives the conversion
        // message.
        sql.Append(" AND [年月日] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        // Adding one day and comparing with < makes the end date inclusive. A To value of day D
        // keeps all rows before midnight at the start of D plus one, whatever their time of day.
        sql.Append(" AND [年月日] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        // The first ten characters of レコード更新情報 are converted with the default style, and so is the
        // parameter. If any row's prefix does not convert, the whole query fails; that row is not
        // simply skipped.
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        // Compared with <=, so a row whose converted prefix equals @UpdateDateTime_To is kept.
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      // Any combination of the four conditions can apply at once, since they are joined by AND;
      // with all four properties empty, the table is read in full.
      return GetDataTable(sql.ToString());
    }

    // バイナリ(T_バイナリ)のデータテーブルを取得する
    public static DataTable GetDataTable_T_バイナリ()
    {
      // The binary rows are read whole with no date filter, so every row of T_バイナリ, [データ]
      // included, lands in one DataTable.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[ファイル名]");
      sql.Append("    ,[キー]");
      sql.Append("    ,[データ]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_バイナリ]");

      return GetDataTable(sql.ToString());
    }

    // 食事摂取記録(居宅)(T_日常業務_食事摂取記録) / (施設)(T_日常業務_食事摂取記録) のデータテーブルを取得する
    public static DataTable GetDataTable_T_日常業務_食事摂取記録()
    {
      // Same four optional conditions as the progress-record query, applied to [対象年月日] in one
      // table name shared by both editions; only [サービス種類] differs by edition.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ," + AddDummyValue_施設() + "[サービス種類]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[対象年月日]");
      sql.Append("    ,[食事摂取_時刻]");
      sql.Append("    ,[食事摂取_区分]");
      sql.Append("    ,[食事_主食]");
      sql.Append("    ,[食事_副食]");
      sql.Append("    ,[食事_汁物]");
      sql.Append("    ,[食事_お茶類]");
      sql.Append("    ,[おやつ_おやつ]");
      sql.Append("    ,[おやつ_飲み物]");
      sql.Append("    ,[その他水分摂取_時刻]");
      sql.Append("    ,[その他水分摂取_水分]");
      sql.Append("    ,[その他水分摂取_内容]");
      sql.Append("    ,[メモ]");
      sql.Append("    ,[職員コード]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append("    ,[掲載期限日]");
      sql.Append(" FROM ");
      sql.Append("     [T_日常業務_食事摂取記録]");

      // Each condition below is appended only when its property is non-empty, and
      // GetDataTable(string) applies the same test when binding the parameters.
      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [対象年月日] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [対象年月日] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // バイタル(居宅)(T_日常業務_バイタル) / (施設)(T_日常業務_バイタル) のデータテーブルを取得する
    public static DataTable GetDataTable_T_日常業務_バイタル()
    {
      // Vitals are filtered on [記録日時]. A From value with a time part also drops earlier readings
      // on that day, while a date-only To value covers the whole of its day.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ," + AddDummyValue_施設() + "[サービス種類]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[記録日時]");
      sql.Append("    ,[脈拍]");
      sql.Append("    ,[呼吸]");
      sql.Append("    ,[血圧_高]");
      sql.Append("    ,[血圧_低]");
      sql.Append("    ,[体温]");
      sql.Append("    ,[酸素]");
      sql.Append("    ,[体重]");
      sql.Append("    ,[コメント]");
      sql.Append("    ,[職員コード]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append("    ,[掲載期限日]");
      sql.Append(" FROM ");
      sql.Append("     [T_日常業務_バイタル]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [記録日時] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [記録日時] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // 排泄記録(居宅)(T_日常業務_排泄記録) / (施設)(T_日常業務_排泄記録) のデータテーブルを取得する
    public static DataTable GetDataTable_T_日常業務_排泄記録()
    {
      // Also filtered on [記録日時]. The recorder here is [記録者], not [職員コード] as in the other
      // daily-record tables.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ," + AddDummyValue_施設() + "[サービス種類]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[記録日時]");
      sql.Append("    ,[排泄用具]");
      sql.Append("    ,[排尿量]");
      sql.Append("    ,[排尿形態]");
      sql.Append("    ,[排便量]");
      sql.Append("    ,[排便形態]");
      sql.Append("    ,[失禁]");
      sql.Append("    ,[コメント]");
      sql.Append("    ,[記録者]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append("    ,[掲載期限日]");
      sql.Append(" FROM ");
      sql.Append("     [T_日常業務_排泄記録]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [記録日時] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [記録日時] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // 入浴記録(居宅)(T_日常業務_入浴記録) / (施設)(T_日常業務_入浴記録) のデータテーブルを取得する
    public static DataTable GetDataTable_T_日常業務_入浴記録()
    {
      // Filtered on [対象年月日]. As in the other daily records, [サービス種類] is a literal column on the 施設
      // edition.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ," + AddDummyValue_施設() + "[サービス種類]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[対象年月日]");
      sql.Append("    ,[時間帯]");
      sql.Append("    ,[入浴時刻]");
      sql.Append("    ,[入浴方法]");
      sql.Append("    ,[入浴実施]");
      sql.Append("    ,[メモ]");
      sql.Append("    ,[職員コード]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append("    ,[掲載期限日]");
      sql.Append(" FROM ");
      sql.Append("     [T_日常業務_入浴記録]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [対象年月日] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [対象年月日] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // 注意事項(居宅)(T_利用者情報_注意事項) / (施設)(T_利用者情報_注意事項) のデータテーブルを取得する
    public static DataTable GetDataTable_T_利用者情報_注意事項()
    {
      // No column is swapped for a literal on any edition; rows are filtered on [年月日].
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[年月日]");
      sql.Append("    ,[分類]");
      sql.Append("    ,[区分]");
      sql.Append("    ,[内容]");
      sql.Append("    ,[報告者]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_利用者情報_注意事項]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [年月日] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [年月日] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // 約束食事箋のデータテーブルを取得する
    public static DataTable GetDataTable_M_約束食事箋()
    {
      // A master read with no WHERE clause, so the date properties do not limit it.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[約束食事箋番号]");
      sql.Append("    ,[約束食事箋名称]");
      sql.Append("    ,[短縮名称_約束食事箋]");
      sql.Append("    ,[有効フラグ]");
      sql.Append("    ,[無効理由]");
      sql.Append("    ,[摂食方法]");
      sql.Append("    ,[療養食算定有無]");
      sql.Append("    ,[算定法的根拠種別]");
      sql.Append("    ,[指示内容]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_約束食事箋]");

      return GetDataTable(sql.ToString());
    }

    // 食事箋連絡票(居宅)(T_予定管理_食事箋_連絡票) / (施設)(T_予定管理_食事箋_連絡票) のデータテーブルを取得する
    public static DataTable GetDataTable_T_予定管理_食事箋_連絡票()
    {
      // Only the period start [期間_開始_年月日] is tested. A slip that began before _DateTime_From is
      // left out even if its period reaches into the range.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[食事管理ID]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[非表示フラグ]");
      sql.Append("    ,[期間_開始_年月日]");
      sql.Append("    ,[期間_開始_食事]");
      sql.Append("    ,[期間_終了_年月日]");
      sql.Append("    ,[期間_終了_食事]");
      sql.Append("    ,[確認_医師_担当者コード]");
      sql.Append("    ,[確認_医師_年月日]");
      sql.Append("    ,[確認_介護員_担当者コード]");
      sql.Append("    ,[確認_介護員_年月日]");
      sql.Append("    ,[確認_管理栄養士_担当者コード]");
      sql.Append("    ,[確認_管理栄養士_年月日]");
      sql.Append("    ,[確認_看護師_担当者コード]");
      sql.Append("    ,[確認_看護師_年月日]");
      sql.Append("    ,[確認_提供者_担当者コード]");
      sql.Append("    ,[確認_提供者_年月日]");
      sql.Append("    ,[確認_相談員_担当者コード]");
      sql.Append("    ,[確認_相談員_年月日]");
      sql.Append("    ,[利用サービス]");
      sql.Append("    ,[区分]");
      sql.Append("    ,[区分_理由]");
      sql.Append("    ,[区分_変更_理由]");
      sql.Append("    ,[区分_中止_理由]");
      sql.Append("    ,[病名]");
      sql.Append("    ,[約束食事箋番号]");
      sql.Append("    ,[備考]");
      sql.Append("    ,[注意事項]");
      sql.Append("    ,[食種区分]");
      sql.Append("    ,[食種区分_経管用濃厚流動食_備考]");
      sql.Append("    ,[食種区分_糖尿病食_備考]");
      sql.Append("    ,[食種区分_その他_備考]");
      sql.Append("    ,[食種区分_その他_療養食加算対象]");
      sql.Append("    ,[使用道具]");
      sql.Append("    ,[主食区分]");
      sql.Append("    ,[主食区分_主食量]");
      sql.Append("    ,[主食区分_他_備考]");
      sql.Append("    ,[主食区分_パン食時]");
      sql.Append("    ,[主食区分_パン食時_他_備考]");
      sql.Append("    ,[副食形態]");
      sql.Append("    ,[副食形態_他_備考]");
      sql.Append("    ,[請求加算対象_種類]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append(" [T_予定管理_食事箋_連絡票]");
      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [期間_開始_年月日] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [期間_開始_年月日] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // 外出外泊(居宅)(T_日常業務_外出外泊) / (施設)(T_日常業務_外出外泊) のデータテーブルを取得する
    public static DataTable GetDataTable_T_日常業務_外出外泊()
    {
      // Filtered on [開始日時] alone. An outing that starts before the From value is excluded whatever
      // its [終了日時].
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[外出外泊先]");
      sql.Append("    ,[開始日時]");
      sql.Append("    ,[終了日時]");
      sql.Append("    ,[コメント]");
      sql.Append("    ,[報告日時]");
      sql.Append("    ,[職員コード]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_日常業務_外出外泊]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [開始日時] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [開始日時] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }

      return GetDataTable(sql.ToString());
    }

    // 利用者情報_被保険者証(居宅)(M_利用者情報_被保険者証) / (施設)(M_利用者情報_被保険者証) のデータテーブルを取得する
    public static DataTable GetDataTable_M_利用者情報_被保険者証()
    {
      // Read in full without date conditions. On the 施設 edition, [住所地特例を適用する] is a literal column.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ," + AddDummyValue_施設() + "[住所地特例を適用する]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[保険者番号]");
      sql.Append("    ,[被保険者番号]");
      sql.Append("    ,[認定申請_状態]");
      sql.Append("    ,[要介護状態区分等]");
      // [登録画面上の認定データID]はエクスポートしない
      sql.Append("    ,[変更前_要介護区分]");
      sql.Append("    ,[表示_有効期間_開始] AS [有効期間_開始]"); // AS の「表示」は意味がなく邪魔なので、あえて「AS」で明記する
      sql.Append("    ,[表示_有効期間_終了] AS [有効期間_終了]"); // AS の「表示」は意味がなく邪魔なので、あえて「AS」で明記する
      sql.Append("    ,[保険者番号が異なるときの_認定の有効期間_開始日]");
      sql.Append("    ,[保険者番号が異なるときの_認定の有効期間_終了日]");
      sql.Append("    ,[作成日時]");
      sql.Append("    ,[交付年月日]");
      sql.Append("    ,[認定年月日]");
      sql.Append("    ,[住所_郵便番号]");
      sql.Append("    ,[住所_都道府県]");
      sql.Append("    ,[住所_市区町村]");
      sql.Append("    ,[住所_その他]");
      sql.Append("    ,[住所_その他2]");
      sql.Append("    ,[支援事業者_番号1]");
      sql.Append("    ,[支援事業者_名称1_届出年月日]");
      sql.Append("    ,[支援事業者_担当者1]");
      sql.Append("    ,[支援事業者_番号2]");
      sql.Append("    ,[支援事業者_名称2_届出年月日]");
      sql.Append("    ,[支援事業者_担当者2]");
      sql.Append("    ,[支援事業者_番号3]");
      sql.Append("    ,[支援事業者_名称3_届出年月日]");
      sql.Append("    ,[支援事業者_担当者3]");
      sql.Append("    ,[地域包括支援センター事業者番号]");
      sql.Append("    ,[地域包括支援センター担当者専門員番号]");
      sql.Append("    ,[区分_訪問通所_サービス種類1]");
      sql.Append("    ,[区分_訪問通所_サービス種類1限度額]");
      sql.Append("    ,[区分_訪問通所_サービス種類2]");
      sql.Append("    ,[区分_訪問通所_サービス種類2限度額]");
      sql.Append("    ,[区分_訪問通所_サービス種類3]");
      sql.Append("    ,[区分_訪問通所_サービス種類3限度額]");
      sql.Append("    ,[給付制限_内容1]");
      sql.Append("    ,[給付制限_区分1]");
      sql.Append("    ,[給付制限_内容1開始日付]");
      sql.Append("    ,[給付制限_内容1終了日付]");
      sql.Append("    ,[給付制限_給付率1]");
      sql.Append("    ,[給付制限_内容2]");
      sql.Append("    ,[給付制限_区分2]");
      sql.Append("    ,[給付制限_内容2開始日付]");
      sql.Append("    ,[給付制限_内容2終了日付]");
      sql.Append("    ,[給付制限_給付率2]");
      sql.Append("    ,[給付制限_内容3]");
      sql.Append("    ,[給付制限_区分3]");
      sql.Append("    ,[給付制限_内容3開始日付]");
      sql.Append("    ,[給付制限_内容3終了日付]");
      sql.Append("    ,[給付制限_給付率3]");
      sql.Append("    ,[介護保険施設_1種類]");
      sql.Append("    ,[介護保険施設_1名称]");
      sql.Append("    ,[介護保険施設_1入所年月日]");
      sql.Append("    ,[介護保険施設_1退所年月日]");
      sql.Append("    ,[介護保険施設_2種類]");
      sql.Append("    ,[介護保険施設_2名称]");
      sql.Append("    ,[介護保険施設_2入所年月日]");
      sql.Append("    ,[介護保険施設_2退所年月日]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_利用者情報_被保険者証]");

      return GetDataTable(sql.ToString());
    }

    // 記録設定_選択項目のデータテーブルを取得する
    public static DataTable GetDataTable_M_記録設定_選択項目()
    {
      // The output column is named [PK_選択項目] on every edition, because the 居宅 branch renames
      // [選択項目] with AS.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[項目名]");
      // 補足
      // 施設系では[PK_選択項目]がテーブル変数名に使われているので、居宅系ではそれに合わせる
      if (Lib.Is居宅版(_Edition))
      {
        sql.Append(",[選択項目] AS [PK_選択項目]");
      }
      else
      {
        sql.Append(",[PK_選択項目]");
      }
      sql.Append("    ,[値]");
      sql.Append("    ,[登録seq番号]");
      sql.Append("    ,[履歴情報]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_記録設定_選択項目]");

      return GetDataTable(sql.ToString());
    }

    // 記録設定_経過記録のデータテーブルを取得する
    public static DataTable GetDataTable_M_記録設定_経過記録()
    {
      // Uses the same rename as the 選択項目 query, so [FK_選択項目] appears on both editions.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[項目名]");
      sql.Append("    ,[場所]");
      // 補足
      // 施設系では[FK_選択項目]がテーブル変数名に使われているので、居宅系ではそれに合わせる
      if (Lib.Is居宅版(_Edition))
      {
        sql.Append(",[選択項目] AS [FK_選択項目]");
      }
      else
      {
        sql.Append(",[FK_選択項目]");
      }
      sql.Append("    ,[文例]");
      sql.Append("    ,[登録seq番号]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_記録設定_経過記録]");

      return GetDataTable(sql.ToString());
    }

    // 初期値情報のデータテーブルを取得する
    public static DataTable GetDataTable_M_初期値情報()
    {
      // Read in full. On the 居宅 edition, [食事_水分摂取設定] is a literal column.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[食事_おやつ]");
      sql.Append("    ,[バイタル_初期値_脈拍_適正下限値]");
      sql.Append("    ,[バイタル_初期値_脈拍_適正上限値]");
      sql.Append("    ,[バイタル_初期値_呼吸_適正下限値]");
      sql.Append("    ,[バイタル_初期値_呼吸_適正上限値]");
      sql.Append("    ,[バイタル_初期値_血圧_適正下限値]");
      sql.Append("    ,[バイタル_初期値_血圧_適正上限値]");
      sql.Append("    ,[バイタル_初期値_体温_適正下限値]");
      sql.Append("    ,[バイタル_初期値_体温_適正上限値]");
      sql.Append("    ,[バイタル_初期値_酸素_適正下限値]");
      sql.Append("    ,[バイタル_初期値_酸素_適正上限値]");
      sql.Append("    ,[バイタル_初期値_血圧低_適正下限値]");
      sql.Append("    ,[バイタル_初期値_血圧低_適正上限値]");
      sql.Append("    ,[排泄記録_排泄用具_項目名]");
      sql.Append("    ,[食事時間_朝食]");
      sql.Append("    ,[食事時間_amおやつ]");
      sql.Append("    ,[食事時間_昼食]");
      sql.Append("    ,[食事時間_pmおやつ]");
      sql.Append("    ,[食事時間_夕食]");
      sql.Append("    ,[夜勤_終了時刻]");
      sql.Append("    ,[経過記録_内容_FCP入力方法]");
      sql.Append("    ,[経過記録_履歴保存]");
      sql.Append("    ," + AddDummyValue_居宅() + "[食事_水分摂取設定]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_初期値情報]");

      return GetDataTable(sql.ToString());
    }

    // E-PARKお薬手帳連携_ユーザー情報のデータテーブルを取得する
    public static DataTable GetDataTable_M_EPARKお薬手帳連携_ユーザー情報()
    {
      // User link rows are read in full. A date range set for the notebook details does not limit
      // this table.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[FK_利用者]");
      sql.Append("    ,[ユーザーID]");
      sql.Append("    ,[EPARK会員ID]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_EPARKお薬手帳連携_ユーザー情報]");

      return GetDataTable(sql.ToString());
    }

    // E-PARKお薬手帳連携_お薬手帳詳細情報のデータテーブルを取得する
    public static DataTable GetDataTable_T_EPARKお薬手帳連携_お薬手帳詳細情報()
    {
      // Besides returning details filtered by [調剤年月日], this call rebuilds okusuriIds from the
      // returned rows when a date bound is set. The four dependent EPARK getters rely on that
      // list.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[お薬手帳ID]");
      sql.Append("    ,[ユーザーID]");
      sql.Append("    ,[調剤年月日]");
      sql.Append("    ,[調剤薬局名称]");
      sql.Append("    ,[調剤薬局名称_16進文字列]");
      sql.Append("    ,[調剤薬局電話番号]");
      sql.Append("    ,[調剤薬局住所]");
      sql.Append("    ,[薬剤師氏名]");
      sql.Append("    ,[薬剤師氏名_16進文字列]");
      sql.Append("    ,[医療機関等名称]");
      sql.Append("    ,[医療機関等名称_16進文字列]");
      sql.Append("    ,[お薬手帳メモ]");
      sql.Append("    ,[服用注意]");
      sql.Append("    ,[調剤負担金]");
      sql.Append("    ,[調剤負担金出処]");
      sql.Append("    ,[服用注意コメント]");
      sql.Append("    ,[備考コメント]");
      sql.Append("    ,[体重]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_EPARKお薬手帳連携_お薬手帳詳細情報]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From))
      {
        sql.Append(" AND [調剤年月日] >= CONVERT(DateTime, @DateTime_From, 121)  ");
      }

      if (!string.IsNullOrEmpty(_DateTime_To))
      {
        sql.Append(" AND [調剤年月日] < DATEADD(day, 1, CONVERT(DateTime, @DateTime_To, 121))  ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }
      // If _Error is set after this query, the method returns before okusuriIds is reset, so a
      // list left over from an earlier call remains in place.
      DataTable ret = GetDataTable(sql.ToString());

      if (!string.IsNullOrEmpty(_Error))
      {
        return ret;
      }

      // 復号化処理

      // 復号化対象列
      List<string> targetColumn = new List<string>() { "調剤薬局名称", "薬剤師氏名", "医療機関等名称" };

      // Reset before the loop, so the list holds IDs from this result only, and stays empty when
      // no date bound is set.
      okusuriIds = "";

      // Each ID is collected before that row's cells are decoded, so a decode failure does not
      // drop the row's ID from the list.
      for (int i = 0; i < ret.Rows.Count; i++)
      {
        // 復号化対象列 調剤薬局名称、薬剤師氏名、医療機関等名称
        if (!string.IsNullOrEmpty(_DateTime_From) || !string.IsNullOrEmpty(_DateTime_To))
        {
          // 日付（調剤年月日）でお薬手帳の詳細情報に絞込みしたときだけ処方箋（処方詳細情報テーブル）も絞込みしないといけないので、
          // ここでお薬手帳ID変数に詰め込んでおく
          if (okusuriIds != "") { okusuriIds += ","; }
          // Each ID is wrapped in single quotes with any quote inside doubled, and a comma goes
          // before every ID except the first. IDs A1 and O'B give 'A1','O''B'.
          okusuriIds = okusuriIds + "'" + ret.Rows[i]["お薬手帳ID"].ToString().Replace("'", "''") + "'";
        }

        // Each of the three columns is rebuilt from its _16進文字列 partner the same way as 姓 and 名.
        // Here, however, the hex columns stay in the returned table.
        foreach (string col in targetColumn)
        {
          try
          {
            // 復号化
            string str16 = ret.Rows[i][col + "_16進文字列"].ToString();
            if (string.IsNullOrWhiteSpace(str16))
            {
              continue;
            }

            string str = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(str16, true)));
            if (string.IsNullOrWhiteSpace(str))
            {
              continue;
            }

            ret.Rows[i][col] = str;
          }
          catch (Exception ex)
          {
            _Error = ex.Message + Environment.NewLine;
          }
        }
      }
      if (okusuriIds.EndsWith(","))
      {
        okusuriIds.Remove(okusuriIds.Length - 1);
      }


      // With a date bound set and no matching rows, okusuriIds is empty, and the dependent getters
      // return a table with no columns.
      return ret;
    }

    // E-PARKお薬手帳連携_処方箋情報のデータテーブルを取得する
    public static DataTable GetDataTable_T_EPARKお薬手帳連携_処方箋情報()
    {
      // Before building its own query, this getter makes sure okusuriIds is available. If the flag
      // is not '1', the list is empty and a date property differs from the empty string, it runs
      // the 詳細情報 fetch only to fill the list and drops that table.
      if (_Okusuritecho_Detail_Flag.ToString() != "1" && okusuriIds == "")
      {
        if (_DateTime_From != "" || _DateTime_To != "")
        {
          // Any decode message written during that fetch stays in _Error after it returns.
          GetDataTable_T_EPARKお薬手帳連携_お薬手帳詳細情報();  // 日付で指定。結局、詳細情報を取得しないと処方箋一覧は取得できない。
        }
      }
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[お薬手帳ID]");
      sql.Append("    ,[RP番号]");
      sql.Append("    ,[用法名称]");
      sql.Append("    ,[調剤数量]");
      sql.Append("    ,[調剤単位]");
      sql.Append("    ,[用法補足]");
      sql.Append("    ,[処方服用注意]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_EPARKお薬手帳連携_処方箋情報]");

      sql.Append(" WHERE 1 = 1");
      // The date bounds are never compared with this table's own columns; they apply only through
      // the ID list.
      if (!string.IsNullOrEmpty(_DateTime_From) || !string.IsNullOrEmpty(_DateTime_To))
      {
        // The table returned here has no columns at all. Code reading named columns from it must
        // handle that shape as well as the normal one.
        if (string.IsNullOrEmpty(okusuriIds))
        {
          return new DataTable(); // お薬手帳側のお薬手帳IDが取得できていないときは空のテーブルを返す
        }
        // The list is pasted into the SQL text rather than bound as a parameter. The quoting done
        // in the 詳細情報 loop is what makes each ID a string literal here.
        sql.Append(" AND [お薬手帳ID] in (" + okusuriIds + ")");
      }

      // The update-date conditions still use bound parameters and combine with the ID list through
      // AND.
      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }
      return GetDataTable(sql.ToString());
    }

    // E-PARKお薬手帳連携_薬剤情報のデータテーブルを取得する
    public static DataTable GetDataTable_T_EPARKお薬手帳連携_薬剤情報()
    {
      // Fills okusuriIds the same way as the 処方箋 getter, then rebuilds [薬剤名称] from its hex column
      // after the query.
      if (_Okusuritecho_Detail_Flag.ToString() != "1" && okusuriIds == "")
      {
        if (_DateTime_From != "" || _DateTime_To != "")
        {
          GetDataTable_T_EPARKお薬手帳連携_お薬手帳詳細情報();  // 日付で指定。結局、詳細情報を取得しないと処方箋一覧は取得できない。
        }
      }
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[お薬手帳ID]");
      sql.Append("    ,[RP番号]");
      sql.Append("    ,[薬剤名称]");
      sql.Append("    ,[薬剤名称_16進文字列]");
      sql.Append("    ,[用量]");
      sql.Append("    ,[単位名]");
      sql.Append("    ,[薬品コード種別]");
      sql.Append("    ,[薬品コード]");
      sql.Append("    ,[薬品補足]");
      sql.Append("    ,[薬品服用注意]");
      sql.Append("    ,[薬剤情報存在有無]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_EPARKお薬手帳連携_薬剤情報]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From) || !string.IsNullOrEmpty(_DateTime_To))
      {
        if (string.IsNullOrEmpty(okusuriIds))
        {
          return new DataTable(); // お薬手帳から出力対象のお薬手帳IDが取得できていないときは空のテーブルを返す
        }
        sql.Append(" AND [お薬手帳ID] in (" + okusuriIds + ")");

      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }
      DataTable ret = GetDataTable(sql.ToString());

      // When _Error is non-empty, from this query or an earlier step, the rows come back with
      // [薬剤名称] as stored.
      if (!string.IsNullOrEmpty(_Error))
      {
        return ret;
      }

      // 復号化処理

      for (int i = 0; i < ret.Rows.Count; i++)
      {
        // 復号化対象列 薬剤名称
        try
        {
          // 復号化
          string str16 = ret.Rows[i]["薬剤名称_16進文字列"].ToString();
          // A blank hex value, or a blank decoded result, keeps the stored [薬剤名称]; a failure
          // overwrites _Error and moves on to the next row.
          if (string.IsNullOrWhiteSpace(str16))
          {
            continue;
          }

          string str = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(str16, true)));
          if (string.IsNullOrWhiteSpace(str))
          {
            continue;
          }

          ret.Rows[i]["薬剤名称"] = str;
        }
        catch (Exception ex)
        {
          _Error = ex.Message + Environment.NewLine;
        }
      }

      return ret;
    }

    // E-PARKお薬手帳連携_くすりのしおり情報のデータテーブルを取得する
    public static DataTable GetDataTable_T_EPARKお薬手帳連携_くすりのしおり情報()
    {
      // Uses the same ID-list preparation and filter. Afterwards, [製造販売者] and [製品名] are rebuilt
      // from their hex partners, and the partners stay in the result.
      if (_Okusuritecho_Detail_Flag.ToString() != "1" && okusuriIds == "")
      {
        if (_DateTime_From != "" || _DateTime_To != "")
        {
          GetDataTable_T_EPARKお薬手帳連携_お薬手帳詳細情報();  // 日付で指定。結局、詳細情報を取得しないと処方箋一覧は取得できない。
        }
      }
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[お薬手帳ID]");
      sql.Append("    ,[RP番号]");
      sql.Append("    ,[薬品コード種別]");
      sql.Append("    ,[薬品コード]");
      sql.Append("    ,[レコード番号]");
      sql.Append("    ,[ヘッダー]");
      sql.Append("    ,[製造販売者]");
      sql.Append("    ,[製造販売者_16進文字列]");
      sql.Append("    ,[製品名]");
      sql.Append("    ,[製品名_16進文字列]");
      sql.Append("    ,[画像]");
      sql.Append("    ,[効能]");
      sql.Append("    ,[使用上の注意]");
      sql.Append("    ,[主成分_日本語]");
      sql.Append("    ,[主成分_英語]");
      sql.Append("    ,[剤型テキスト]");
      sql.Append("    ,[シート記載]");
      sql.Append("    ,[用法・用量]");
      sql.Append("    ,[生活上の注意]");
      sql.Append("    ,[副作用]");
      sql.Append("    ,[保管方法その他]");
      sql.Append("    ,[フッタ]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_EPARKお薬手帳連携_くすりのしおり情報]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From) || !string.IsNullOrEmpty(_DateTime_To))
      {
        if (string.IsNullOrEmpty(okusuriIds))
        {
          return new DataTable(); // お薬手帳から出力対象のお薬手帳IDが取得できていないときは空のテーブルを返す
        }
        sql.Append(" AND [お薬手帳ID] in (" + okusuriIds + ")");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }
      // The date filter again acts only through okusuriIds, while the update-date conditions bind
      // parameters as in the other getters.
      DataTable ret = GetDataTable(sql.ToString());

      if (!string.IsNullOrEmpty(_Error))
      {
        return ret;
      }

      // 復号化処理

      // 復号化対象列
      List<string> targetColumn = new List<string>() { "製造販売者", "製品名" };

      for (int i = 0; i < ret.Rows.Count; i++)
      {
        foreach (string col in targetColumn)
        {
          try
          {
            // 復号化
            string str16 = ret.Rows[i][col + "_16進文字列"].ToString();
            if (string.IsNullOrWhiteSpace(str16))
            {
              continue;
            }

            string str = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(str16, true)));
            if (string.IsNullOrWhiteSpace(str))
            {
              continue;
            }

            ret.Rows[i][col] = str;
          }
          catch (Exception ex)
          {
            _Error = ex.Message + Environment.NewLine;
          }
        }
      }

      return ret;
    }

    // E-PARKお薬手帳連携_処方医師情報のデータテーブルを取得する
    public static DataTable GetDataTable_T_EPARKお薬手帳連携_処方医師情報()
    {
      // Same preparation and ID filter as the other dependent getters; only [医師氏名] is rebuilt
      // afterwards.
      if (_Okusuritecho_Detail_Flag.ToString() != "1" && okusuriIds == "")
      {
        if (_DateTime_From != "" || _DateTime_To != "")
        {
          GetDataTable_T_EPARKお薬手帳連携_お薬手帳詳細情報();  // 日付で指定。結局、詳細情報を取得しないと処方箋一覧は取得できない。
        }
      }
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[お薬手帳ID]");
      sql.Append("    ,[RP番号]");
      sql.Append("    ,[医師氏名]");
      sql.Append("    ,[医師氏名_16進文字列]");
      sql.Append("    ,[診療科名]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [T_EPARKお薬手帳連携_処方医師情報]");

      sql.Append(" WHERE 1 = 1");
      if (!string.IsNullOrEmpty(_DateTime_From) || !string.IsNullOrEmpty(_DateTime_To))
      {
        if (string.IsNullOrEmpty(okusuriIds))
        {
          return new DataTable(); // お薬手帳から出力対象のお薬手帳IDが取得できていないときは空のテーブルを返す
        }
        sql.Append(" AND [お薬手帳ID] in (" + okusuriIds + ")");

      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_From))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) >= CONVERT(DateTime, @UpdateDateTime_From) ");
      }

      if (!string.IsNullOrEmpty(_UpdateDateTime_To))
      {
        sql.Append(" AND CONVERT(DateTime, SUBSTRING([レコード更新情報] , 1, 10)) <= CONVERT(DateTime, @UpdateDateTime_To) ");
      }
      // A failed query, or an _Error left from the 詳細情報 fetch above, returns the rows without
      // decoding [医師氏名].
      DataTable ret = GetDataTable(sql.ToString());

      if (!string.IsNullOrEmpty(_Error))
      {
        return ret;
      }

      // 復号化処理

      for (int i = 0; i < ret.Rows.Count; i++)
      {
        // 復号化対象列
        try
        {
          // 復号化
          string str16 = ret.Rows[i]["医師氏名_16進文字列"].ToString();
          if (string.IsNullOrWhiteSpace(str16))
          {
            continue;
          }

          string str = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(str16, true)));
          if (string.IsNullOrWhiteSpace(str))
          {
            continue;
          }

          ret.Rows[i]["医師氏名"] = str;
        }
        catch (Exception ex)
        {
          _Error = ex.Message + Environment.NewLine;
        }
      }

      return ret;
    }

    // E-PARKお薬手帳連携_薬局情報のデータテーブルを取得する
    public static DataTable GetDataTable_M_EPARKお薬手帳連携_薬局情報()
    {
      // The pharmacy master is read without any filter, then [薬局店舗名] is rebuilt from its hex
      // column. The hex column stays in the result.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[薬局店舗ID]");
      sql.Append("    ,[薬局店舗名]");
      sql.Append("    ,[薬局店舗名_16進文字列]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_EPARKお薬手帳連携_薬局情報]");

      DataTable ret = GetDataTable(sql.ToString());

      if (!string.IsNullOrEmpty(_Error))
      {
        return ret;
      }

      // 復号化処理

      for (int i = 0; i < ret.Rows.Count; i++)
      {
        // 復号化対象列
        try
        {
          // 復号化
          string str16 = ret.Rows[i]["薬局店舗名_16進文字列"].ToString();
          if (string.IsNullOrWhiteSpace(str16))
          {
            continue;
          }

          // Same decode chain as the other tables; a blank result keeps the stored [薬局店舗名].
          string str = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(str16, true)));
          if (string.IsNullOrWhiteSpace(str))
          {
            continue;
          }

          ret.Rows[i]["薬局店舗名"] = str;
        }
        catch (Exception ex)
        {
          _Error = ex.Message + Environment.NewLine;
        }
      }

      return ret;
    }

    // E-PARKお薬手帳連携_患者情報のデータテーブルを取得する
    public static DataTable GetDataTable_M_EPARKお薬手帳連携_患者情報()
    {
      // Read in full with no decoding. Rows are limited neither by okusuriIds nor by any date
      // property.
      StringBuilder sql = new StringBuilder();
      sql.Append(" SELECT");
      sql.Append("     [レコード削除情報]");
      sql.Append("    ,[レコード更新情報]");
      sql.Append("    ,[薬局店舗ID]");
      sql.Append("    ,[ユーザーID]");
      sql.Append("    ,[患者番号]");
      sql.Append("    ,[レコード作成情報]");
      sql.Append(" FROM ");
      sql.Append("     [M_EPARKお薬手帳連携_患者情報]");

      return GetDataTable(sql.ToString());
    }

    #endregion
  }
}
