/*
 * Each test gets its own database with a random name, created in the constructor and dropped in
 * Dispose; xUnit builds a new class instance for every test. Tests insert rows through Sql, call
 * DbClient's static methods with Conn, and compare the results with those rows.
 */
using System;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using WelroNo.Data.Db;
using WelroNo.Data.Db.Entities;
using Xunit;

/// <summary>
/// 017's DbClient against the SQL Server stand-in (stubs/SqlServer, started by .ci/run) on a fresh
/// database made from 015's DDL, or from the tables DbClient reads where that DDL file is not found.
/// </summary>
public class DbClientTests : IDisposable
{
    const string Server = @"127.0.0.1\SQLEXPRESS";
    /// <summary>
    /// Eight upper-case hex digits from a GUID make the database name unique for each test.
    /// </summary>
    readonly string db = "WELRONO_" + Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant();
    /// <summary>
    /// Conn points DbClient at this test's database, whereas Sql can reach any database, master
    /// included.
    /// </summary>
    string Conn => $"Data Source={Server};Initial Catalog={db};user id=sa;password=<DB_PASSWORD>;";

    /// <summary>
    /// In these tables id is a plain int key without IDENTITY, so the ids 1 and 2 seen in the
    /// corporation test come from DbClient itself.
    /// </summary>
    static readonly string[] Tables =
    {
        "CREATE TABLE [M_登録情報_職員] ([職員コード] nvarchar(20) NOT NULL PRIMARY KEY, [職員名称_姓] nvarchar(50), [職員名称_名] nvarchar(50), [権限_Admin] bit)",
        "CREATE TABLE [K_管理情報] ([事業所番号] nvarchar(10), [クラウドID] nvarchar(50), [クラウドコード1] nvarchar(50), [クラウドコード2] nvarchar(50))",
        "CREATE TABLE [t_lantatec_corporations] ([id] int NOT NULL PRIMARY KEY, [created_at] datetime, [modified_at] datetime, [created_user_id] nvarchar(50), [modified_user_id] nvarchar(50)," +
        " [corporation_name] nvarchar(max), [corporation_name_kana] nvarchar(max), [representative_last_name] nvarchar(max), [representative_last_name_kana] nvarchar(max)," +
        " [representative_first_name] nvarchar(max), [representative_first_name_kana] nvarchar(max), [telephone_number] nvarchar(20), [fax_number] nvarchar(20), [zip_code] nvarchar(8)," +
        " [prefecture] nvarchar(2), [city] nvarchar(max), [address] nvarchar(max), [building_name_and_room_number] nvarchar(max))",
        "CREATE TABLE [M_登録情報_自社] ([自己_PK_事業所_11] nvarchar(50), [自己_PK_事業所_43] nvarchar(50), [自己_PK_事業所_99] nvarchar(50))",
        "CREATE TABLE [M_登録情報_サービス事業者] ([PK_サービス事業者] nvarchar(50) NOT NULL PRIMARY KEY, [事業所番号] nvarchar(10), [レコード削除情報] nvarchar(50))",
    };

    public DbClientTests()
    {
        Sql("master", $"CREATE DATABASE [{db}]");
        // Walks up the parent folders until one holds 015_part.
        var dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
        while (dir != null && !Directory.Exists(Path.Combine(dir.FullName, "015_part"))) dir = dir.Parent;
        var ddl = Path.Combine(dir.FullName, "015_part", "src", "Resources", "CreateTable_SQL_V6_施設版.sql");
        // GO separates batches for client tools, not for the server, so the script is split on
        // lines holding only GO, in any case, and each batch is run alone.
        var batches = File.Exists(ddl) ? Regex.Split(File.ReadAllText(ddl), @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase) : Tables;
        foreach (var batch in batches.Where(b => b.Trim() != "")) Sql(db, batch);
    }

    public void Dispose()
    {
        // Pooled connections to the test database would keep it in use and make DROP DATABASE
        // fail.
        SqlConnection.ClearAllPools();
        Sql("master", $"DROP DATABASE [{db}]");
    }

    static void Sql(string database, string sql, params object[] values)
    {
        using (var con = new SqlConnection($"Data Source={Server};Initial Catalog={database};user id=sa;password=<DB_PASSWORD>;"))
        using (var cmd = new SqlCommand(sql, con))
        {
            for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i] ?? DBNull.Value);
            con.Open();
            cmd.ExecuteNonQuery();
        }
    }

    [Fact]
    public void Staff_AllInCodeOrderAndTheAdmin()
    {
        // Rows are inserted out of code order; GetAllStaff returns them sorted by 職員コード.
        Sql(db, "INSERT INTO [M_登録情報_職員] ([職員コード], [職員名称_姓], [職員名称_名], [権限_Admin]) VALUES (@p0, @p1, @p2, @p3)", "002", "佐藤", "花子", false);
        Sql(db, "INSERT INTO [M_登録情報_職員] ([職員コード], [職員名称_姓], [職員名称_名], [権限_Admin]) VALUES (@p0, @p1, @p2, @p3)", "001", "山田", "太郎", true);

        Assert.Equal(new[] { "001 山田 太郎", "002 佐藤 花子" }, DbClient.GetAllStaff(Conn).Select(s => $"{s.StaffCode} {s.LastName} {s.FirstName}"));
        // The admin is the row whose 権限_Admin is true.
        Assert.Equal("001", DbClient.GetAdminStaff(Conn).StaffCode);
    }

    [Fact]
    public void AppConfig_FirstRowWithAnOfficeNumber()
    {
        // The row without an office number is skipped; of the other two, the one inserted later,
        // with the lower office number, is expected, so insertion order does not decide.
        Sql(db, "INSERT INTO [K_管理情報] ([事業所番号], [クラウドID]) VALUES (NULL, @p0)", "none");
        Sql(db, "INSERT INTO [K_管理情報] ([事業所番号], [クラウドID], [クラウドコード1], [クラウドコード2]) VALUES (@p0, @p1, @p2, @p3)", "2000000000", "second", "a", "b");
        Sql(db, "INSERT INTO [K_管理情報] ([事業所番号], [クラウドID], [クラウドコード1], [クラウドコード2]) VALUES (@p0, @p1, @p2, @p3)", "1000000000", "first", "c1", "c2");

        var config = DbClient.GetAppConfig(Conn);

        Assert.Equal(new[] { "1000000000", "first", "c1", "c2" }, new[] { config.OfficeCode, config.CloudId, config.CloudCode1, config.CloudCode2 });
    }

    [Fact]
    public void Corporation_InsertedWithTheNextIdAndUpdated()
    {
        // Prefecture is stored as a two-character value here, "13", not a prefecture name.
        var corp = new Corporation { CorporationName = "株式会社テスト", CorporationNameKana = "カブシキガイシャテスト", City = "千代田区", Prefecture = "13", TelephoneNumber = "03-0000-0000", CreatedUserId = "001", ModifiedUserId = "001" };
        DbClient.InsertCorporation(Conn, corp);
        DbClient.InsertCorporation(Conn, new Corporation { CorporationName = "二社目" });

        var saved = DbClient.SelectCorporations(Conn);
        // The second corporation's City and Prefecture were never set, so they print as nothing
        // and leave trailing spaces.
        Assert.Equal(new[] { "1 株式会社テスト 千代田区 13", "2 二社目  " }, saved.Select(c => $"{c.Id} {c.CorporationName} {c.City} {c.Prefecture}"));
        // InsertCorporation stamps CreatedAt with the current time.
        Assert.InRange(saved[0].CreatedAt.Value, DateTime.Now.AddMinutes(-5), DateTime.Now.AddMinutes(5));

        saved[0].CorporationName = "株式会社変更";
        saved[0].ModifiedUserId = "002";
        // The update changes the name and ModifiedUserId but keeps CreatedUserId and the untouched
        // kana.
        Assert.True(DbClient.UpdateCorporation(Conn, saved[0]));
        var updated = DbClient.SelectCorporations(Conn)[0];
        Assert.Equal(new[] { "株式会社変更", "カブシキガイシャテスト", "001", "002" }, new[] { updated.CorporationName, updated.CorporationNameKana, updated.CreatedUserId, updated.ModifiedUserId });
        // UpdateCorporation returns false when no row has the given Id.
        Assert.False(DbClient.UpdateCorporation(Conn, new Corporation { Id = 99 }));
    }

    [Fact]
    public void OfficeNumbers_OfLiveProvidersInTheOfficeColumnsBut99()
    {
        // The office columns name providers; the column for 99 is left out, and a provider whose
        // レコード削除情報 is set counts as deleted, so only 1111111111 remains.
        Sql(db, "INSERT INTO [M_登録情報_自社] ([自己_PK_事業所_11], [自己_PK_事業所_43], [自己_PK_事業所_99]) VALUES (@p0, @p1, @p2)", "PROVIDER-0001", "PROVIDER-0002", "PROVIDER-0099");
        Sql(db, "INSERT INTO [M_登録情報_サービス事業者] ([PK_サービス事業者], [事業所番号], [レコード削除情報]) VALUES (@p0, @p1, @p2)", "PROVIDER-0001", "1111111111", null);
        Sql(db, "INSERT INTO [M_登録情報_サービス事業者] ([PK_サービス事業者], [事業所番号], [レコード削除情報]) VALUES (@p0, @p1, @p2)", "PROVIDER-0002", "2222222222", "2024/01/01 削除");
        Sql(db, "INSERT INTO [M_登録情報_サービス事業者] ([PK_サービス事業者], [事業所番号], [レコード削除情報]) VALUES (@p0, @p1, @p2)", "PROVIDER-0099", "9999999999", null);

        Assert.Equal(new[] { "1111111111" }, DbClient.SelectOfficeNumbers(Conn));
    }
}
