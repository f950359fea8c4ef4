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
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace FcDalriroMedicineNoteProvider.Tests
{
    /// <summary>
    /// Starts the web stand-in and the SQL Server stand-in (built) unless they already listen, makes a fresh
    /// database from 015's DDL and points FirstCare.ini beside the tests at it. The web stand-in's default data
    /// folder holds what the service knows (pharmacy, reports); the facility account is the stand-in's plain one.
    /// </summary>
    public class StandIns : IDisposable
    {
        /// <summary>The plain facility account that the web stand-in signs in (stubs/WebServer/Services/Emn.cs, README).</summary>
        public const string Email = "facility@example.jp", Password = "password", ClientCode = "FC0001";
        static readonly string Repo = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."));
        public static readonly string EmnDir = Path.Combine(Repo, "stubs", "WebServer", "bin", "Debug", "data", "emn");
        static readonly string Db = "EmnTest" + DateTime.Now.ToString("yyyyMMddHHmmss");
        readonly List<Process> started = new List<Process>();

        public StandIns()
        {
            StartUnlessListening(18080, "mono", Path.Combine(Repo, "stubs", "WebServer", "bin", "Debug", "WebServer.exe"));
            StartUnlessListening(14330, "dotnet", Path.Combine(Repo, "stubs", "SqlServer", "bin", "Debug", "SqlServer.dll"));
            File.WriteAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FirstCare.ini"), "[MSEE]\r\nds=127.0.0.1\r\ninstance=SQLEXPRESS\r\ndb=" + Db + "\r\n");
            SqlOn("master", "CREATE DATABASE [" + Db + "]");
            string ddl = File.ReadAllText(Path.Combine(Repo, "015_part", "src", "Resources", "CreateTable_SQL_V6_施設版.sql"));
            foreach (var batch in Regex.Split(ddl, @"^\s*GO\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase).Where(b => b.Trim() != ""))
                SqlOn(Db, batch);
            Directory.CreateDirectory(EmnDir);
            File.WriteAllText(Path.Combine(EmnDir, "pharmacies.json"), "[{\"shop_id\":\"S001\",\"shop_name\":\"さくら薬局\"}]");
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
        public static object SqlOn(string db, string sql, params object[] values)
        {
            using (var con = new SqlConnection($"Data Source=127.0.0.1\\SQLEXPRESS;Initial Catalog={db};user id=sa;password=<DB_PASSWORD>;"))
            using (var cmd = new SqlCommand(sql, con))
            {
                for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i]);
                con.Open();
                return cmd.ExecuteScalar();
            }
        }

        public static object Sql(string sql, params object[] values) => SqlOn(Db, sql, values);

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

        /// <summary>Runs call on the UI thread, pumping messages until its task ends; with autoLogin every login
        /// dialog is answered with the right account. The dialog answers set up for the call end with it.</summary>
        public static T Run<T>(Func<Task<T>> call, bool autoLogin = true)
        {
            T result = default(T);
            Exception error = null;
            var done = new ManualResetEventSlim();
            work.Add(() =>
            {
                try
                {
                    if (autoLogin) When("LoginForm", f => { Login(f, StandIns.Password); return false; });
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

        /// <summary>On each tick while the named form shows and waits for input, calls act until it returns true.</summary>
        public static void When(string formName, Func<Form, bool> act)
        {
            var timer = new System.Windows.Forms.Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                var form = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Name == formName && f.Visible);
                if (form != null && form.Controls.OfType<Button>().All(b => b.Enabled) && act(form)) timer.Stop();
            };
            timers.Add(timer);
            timer.Start();
        }

        public static void Login(Form form, string password)
        {
            form.Controls["txtEmail"].Text = StandIns.Email;
            form.Controls["txtPassword"].Text = password;
            form.Controls["txtClientCode"].Text = StandIns.ClientCode;
            Click(form, "btnLogin");
        }

        public static void Click(Form form, string button) => ((Button)form.Controls[button]).PerformClick();
    }
}
