using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text.RegularExpressions;
using System.Threading;
using System.Threading.Tasks;
using System.Windows.Forms;
using Newtonsoft.Json.Linq;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace VelraLio.Tests
{
    /// <summary>
    /// Starts the web and SQL Server stand-ins (built) unless they already listen, makes a fresh database from
    /// 015's DDL and initial data, points FirstCare.ini beside the tests at it, and gives the timeline service
    /// its staff account, one registered patient and two earlier posts.
    /// </summary>
    public class StandIns : IDisposable
    {
        public const string AppId = "mcs-staff", Password = "pass-1", RegisteredUid = "U-REG", Timeline = "TL-REG1";
        static readonly string Repo = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."));
        public static readonly string McsDir = Path.Combine(Repo, "stubs", "WebServer", "bin", "Debug", "data", "mcs");
        static readonly string Db = "McsTest" + DateTime.Now.ToString("yyyyMMddHHmmss");
        readonly List<Process> started = new List<Process>();

        public StandIns()
        {
            StartUnlessListening(18080, "mono", Path.Combine(Repo, "stubs", "WebServer", "bin", "Debug", "WebServer.exe"));
            StartUnlessListening(14330, "dotnet", Path.Combine(Repo, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"));
            File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FirstCare.ini"), "[MSEE]\r\nds=127.0.0.1\r\ninstance=SQLEXPRESS\r\ndb=" + Db + "\r\n");
            SqlOn("master", "CREATE DATABASE [" + Db + "]");
            string resources = Path.Combine(Repo, "015_part", "src", "Resources");
            string sql = File.ReadAllText(Path.Combine(resources, "CreateTable_SQL_V6_施設版.sql"));
            foreach (var batch in Regex.Split(sql, @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase).Where(b => b.Trim() != ""))
                SqlOn(Db, batch);
            Directory.CreateDirectory(McsDir);
            File.WriteAllText(Path.Combine(McsDir, "accounts.json"), $"[{{\"loginAppId\":\"{AppId}\",\"loginAppPass\":\"{Password}\",\"name\":\"介護 花子\",\"stationId\":\"ST01\"}}]");
            File.WriteAllText(Path.Combine(McsDir, "users.json"), $"[{{\"userUidField\":\"{RegisteredUid}\",\"nameField\":\"佐藤 一郎\",\"stationId\":\"ST01\",\"project\":{{\"timeline_c1_idField\":\"{Timeline}\",\"timeline_c2_idField\":\"TL-REG2\"}}}}]");
            File.WriteAllText(Path.Combine(McsDir, "messages.json"), $"[{{\"timeline_id\":\"{Timeline}\",\"date\":\"20260415\",\"writeUserNameField\":\"看護 次郎\",\"commentField\":\"4月の記録\",\"fileField\":[]}}," +
                $"{{\"timeline_id\":\"{Timeline}\",\"date\":\"20260501\",\"writeUserNameField\":\"看護 次郎\",\"commentField\":\"5月の記録\",\"fileField\":[]}}]");
        }

        void StartUnlessListening(int port, string runner, string program)
        {
            if (IsListening(port)) return;
            started.Add(Process.Start(new ProcessStartInfo(runner, "\"" + program + "\"") { UseShellExecute = false, WorkingDirectory = Path.GetDirectoryName(program) }));
            for (int i = 0; i < 100 && !IsListening(port); i++) Thread.Sleep(100);
        }

        static bool IsListening(int port)
        {
            try { using (new TcpClient("127.0.0.1", port)) return true; }
            catch (SocketException) { return false; }
        }

        /// <summary>Runs SQL on database db (values as @p0, @p1…) and returns the first column of the first row.</summary>
        static object SqlOn(string db, string sql, params object[] values)
        {
            using (var con = new SqlConnection(FCLib.cAdo.makeConnectionString(@"127.0.0.1\SQLEXPRESS", db, false)))
            using (var cmd = new SqlCommand(sql, con))
            {
                for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i]);
                con.Open();
                return cmd.ExecuteScalar();
            }
        }

        public static object Sql(string sql, params object[] values) => SqlOn(Db, sql, values);

        /// <summary>What the timeline service keeps in one of its files.</summary>
        public static JArray Service(string name) => JArray.Parse(File.ReadAllText(Path.Combine(McsDir, name + ".json")));

        public void Dispose()
        {
            SqlConnection.ClearAllPools();
            SqlOn("master", "DROP DATABASE [" + Db + "]");
            started.ForEach(p => p.Kill());
        }
    }

    [CollectionDefinition("stand-ins")]
    public class StandInCollection : ICollectionFixture<StandIns> { }

    /// <summary>Runs the program's calls on one UI thread (Mono's WinForms synchronization context posts to the
    /// first UI thread only) and answers its dialogs as a user would.</summary>
    static class Ui
    {
        static readonly BlockingCollection<Action> work = new BlockingCollection<Action>();
        static readonly List<System.Windows.Forms.Timer> timers = new List<System.Windows.Forms.Timer>();

        static Ui()
        {
            var thread = new Thread(() =>
            {
                SynchronizationContext.SetSynchronizationContext(new WindowsFormsSynchronizationContext());
                foreach (var action in work.GetConsumingEnumerable()) action();
            }) { IsBackground = true };
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
        }

        /// <summary>Runs call on the UI thread, pumping messages until its task ends; the dialog answers set up
        /// for the call end with it.</summary>
        public static T Run<T>(Func<Task<T>> call)
        {
            T result = default(T);
            Exception error = null;
            var done = new ManualResetEventSlim();
            work.Add(() =>
            {
                try
                {
                    var task = call();
                    while (!task.IsCompleted) { Application.DoEvents(); Thread.Sleep(10); }
                    result = task.Result;
                }
                catch (Exception ex) { error = ex; }
                timers.ForEach(t => t.Dispose());
                timers.Clear();
                done.Set();
            });
            done.Wait();
            if (error != null) throw error;
            return result;
        }

        /// <summary>On each tick while a form of that name (or type) shows, calls act until it returns true.</summary>
        public static void When(string formName, Func<Form, bool> act)
        {
            var timer = new System.Windows.Forms.Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                var form = Application.OpenForms.Cast<Form>().LastOrDefault(f => (f.Name == formName || f.GetType().Name == formName) && f.Visible);
                if (form != null && act(form)) timer.Stop();
            };
            timers.Add(timer);
            timer.Start();
        }

        public static void Click(Form form, string button) => ((Button)form.Controls[button]).PerformClick();
    }
}
