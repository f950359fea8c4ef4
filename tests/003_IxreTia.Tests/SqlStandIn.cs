using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Net.Sockets;
using System.Text.RegularExpressions;

/// <summary>
/// Starts the SQL Server stand-in (stubs/SqlServer, built) unless something listens on its port,
/// and makes a new database on it, reached as 127.0.0.1\SQLEXPRESS like the program reaches its own.
/// </summary>
static class SqlStandIn
{
    static Process server;
    static string Root => Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..");

    /// <summary>A new database with the facility edition's tables (015's DDL) and then iSql.</summary>
    public static string NewDatabase(string prefix, string sql)
    {
        Start();
        string db = prefix + Guid.NewGuid().ToString("N").Substring(0, 8);
        Exec("master", "Create Database [" + db + "]");
        string ddl = File.ReadAllText(Path.Combine(Root, "015_part", "src", "Resources", "CreateTable_SQL_V6_施設版.sql"));
        foreach (string batch in Regex.Split(ddl + "\nGO\n" + sql, @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
            if (batch.Trim() != "") Exec(db, batch);
        return db;
    }

    static void Exec(string db, string sql)
    {
        using (var con = new SqlConnection(FCLib.cAdo.makeConnectionString(@"127.0.0.1\SQLEXPRESS", db, false)))
        using (var cmd = new SqlCommand(sql, con))
        {
            con.Open();
            cmd.ExecuteNonQuery();
        }
    }

    static void Start()
    {
        if (server != null || IsListening()) return;
        string dll = Path.GetFullPath(Path.Combine(Root, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"));
        server = Process.Start(new ProcessStartInfo("dotnet", "\"" + dll + "\" \"" + Path.Combine(Path.GetTempPath(), "fclib-sqldata") + "\"") { UseShellExecute = false });
        AppDomain.CurrentDomain.ProcessExit += (s, e) => server.Kill();
        for (int i = 0; i < 100 && !IsListening(); i++) System.Threading.Thread.Sleep(100);
    }

    static bool IsListening()
    {
        try { using (new TcpClient("127.0.0.1", 14330)) return true; }
        catch (SocketException) { return false; }
    }
}
