/*
 * Runs the IxreTia export program end to end in a new temporary folder and checks its log, exit
 * code and output files. Run copies the program next to a generated FirstCare.ini and starts it
 * under mono. It leaves the exit code in the shared static exitCode, so an assertion on exitCode
 * must follow the Run it belongs to. Log reads the shift_jis log that the program writes into the
 * output folder given as its first argument.
 */
using System;
using System.Diagnostics;
using System.Linq;
using Ionic.Zip;
using System.IO;
using System.Text;
using Xunit;

public class ExportTests
{
    /// <summary>
    /// Overwritten by every Run, so it always holds the exit code of the latest run.
    /// </summary>
    static int exitCode;

    /// <summary>Copies the program with its libraries and ini into a new folder and runs it there.</summary>
    static string Run(string ini, params string[] args)
    {
        string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        Directory.CreateDirectory(dir);
        string bin = System.AppDomain.CurrentDomain.BaseDirectory;
        foreach (string f in new[] { "IxreTia.exe", "FCLib.dll", "DotNetZip.dll" })
            File.Copy(Path.Combine(bin, f), Path.Combine(dir, f));
        File.WriteAllText(Path.Combine(dir, "FirstCare.ini"), ini, Encoding.Default);
        var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(dir, "IxreTia.exe") + "\" " + string.Join(" ", args)) { UseShellExecute = false };
        // Lets mono find files whatever their letter case and with backslash separators.
        psi.EnvironmentVariables["MONO_IOMAP"] = "all";
        using (var p = Process.Start(psi)) { p.WaitForExit(120000); exitCode = p.ExitCode; }
        return dir;
    }

    static string Log(string outDir) => File.ReadAllText(Path.Combine(outDir, "IxreTia.log"), Encoding.GetEncoding("shift_jis"));

    [Fact]
    public void Start_StopsOnTooFewOrEmptyArguments()
    {
        string outDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        // Only three arguments are given, so the program must stop with exit code 1 before writing
        // any csv.
        Run("", outDir, "S", "1");
        Assert.Contains("コマンドライン引数の数が不正です", Log(outDir));
        Assert.Equal(1, exitCode);
        Assert.Empty(Directory.GetFiles(outDir, "*.csv", SearchOption.AllDirectories));

        string outDir2 = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        // The argument count is now right, but one argument is a single space, and the log must
        // mention the fifth parameter.
        Run("", outDir2, "S", "1", "\" \"", "0", "0");
        Assert.Contains("(第5パラメータ)", Log(outDir2));
    }

    [Fact]
    public void Start_ExportsTheSelectedTablesWithEncodingOverwriteAndZip()
    {
        // 姓_16進文字列 holds 高橋 as the hex of its UTF-8 bytes. The export must print 高橋 rather than
        // the kana in 姓, and turn &c_ in 名 into a comma.
        string hex = string.Concat(Encoding.UTF8.GetBytes("高橋").Select(b => b.ToString("X2")));
        string db = SqlStandIn.NewDatabase("IXRE",
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_16進文字列]) Values ('R1','タカハシ','一&c_郎','" + hex + "')\n" +
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓]) Values ('S1','山田')");
        string ini = "[MSEE]\r\nds=127.0.0.1\r\ninstance=SQLEXPRESS\r\ndb=" + db + "\r\n";
        string outDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());

        Run(ini, outDir, "S", "11", "shift_jis", "0", "0");
        Assert.Equal(0, exitCode);
        var sjis = Encoding.GetEncoding("shift_jis");
        Assert.Contains("\"R1\",\"高橋\",\"一,郎\"", File.ReadAllText(Path.Combine(outDir, db, "riyousha.csv"), sjis));
        Assert.StartsWith("\"レコード削除情報\"", File.ReadAllText(Path.Combine(outDir, db, "shokuin.csv"), sjis));

        // shokuin.csv is removed, then a run with the overwrite switch at 0 must not write it
        // again and must log the skip.
        File.Delete(Path.Combine(outDir, db, "shokuin.csv"));
        Run(ini, outDir, "S", "01", "shift_jis", "0", "0");
        Assert.False(File.Exists(Path.Combine(outDir, db, "shokuin.csv")));
        Assert.Contains("上書きオプションがfalseなのでスキップしました", Log(outDir));

        // With utf-8 and both switches at 1, the output becomes outDir/<db>.zip, and its
        // shokuin.csv entry is read back as UTF-8.
        Run(ini, outDir, "S", "01", "utf-8", "1", "1");
        using (var zip = ZipFile.Read(Path.Combine(outDir, db + ".zip")))
        using (var reader = new StreamReader(zip.Entries.Single(e => e.FileName.EndsWith("shokuin.csv")).OpenReader(), Encoding.UTF8))
            Assert.Contains("\"S1\",\"山田\"", reader.ReadToEnd());
    }
}
