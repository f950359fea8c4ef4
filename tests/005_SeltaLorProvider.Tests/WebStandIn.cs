using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Http;
using System.Net.Sockets;
using System.Threading;

namespace SeltaLorProvider.Tests
{
    /// <summary>
    /// Starts its own web stand-in (stubs/WebServer, under mono) on a free loopback port with a fresh data folder,
    /// so that a stand-in already running on 127.0.0.1:18080 from an older build does not matter; points
    /// SeltaLorProvider.Config at its claims service and stops it at the end.
    /// </summary>
    public sealed class WebStandIn : IDisposable
    {
        public static string BaseAddress { get; private set; }
        readonly Process process;
        readonly string data = Path.Combine(Path.GetTempPath(), "webstandin-" + Guid.NewGuid().ToString("N"));

        public WebStandIn()
        {
            var free = new TcpListener(IPAddress.Loopback, 0);
            free.Start();
            int port = ((IPEndPoint)free.LocalEndpoint).Port;
            free.Stop();
            string exe = "stubs/WebServer/bin/Debug/WebServer.exe";
            string dir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/', '\\');
            while (!File.Exists(Path.Combine(dir, exe))) dir = Path.GetDirectoryName(dir);
            process = Process.Start(new ProcessStartInfo("mono", $"\"{Path.Combine(dir, exe)}\" http://127.0.0.1:{port}/ \"{data}\"") { UseShellExecute = false });
            for (int i = 0; i < 100 && !IsListening(port); i++) Thread.Sleep(100);
            BaseAddress = $"http://127.0.0.1:{port}/valderia/";
            Config.Instance.DensoukunBaseAddress = BaseAddress;
        }

        static bool IsListening(int port)
        {
            try { using (new TcpClient("127.0.0.1", port)) return true; }
            catch (SocketException) { return false; }
        }

        /// <summary>Puts a file into the stand-in's data (accounts, notices, documents).</summary>
        public static void Seed(string path, string content)
        {
            using (var client = new HttpClient())
                client.PostAsync(BaseAddress + "_seed/" + path, new StringContent(content)).Result.EnsureSuccessStatusCode();
        }

        /// <summary>A new account with the given offices; returns its corporation id (login "user", password "pw").</summary>
        public static string SeedAccount(int tokenSeconds, params string[] officeIds)
        {
            string corpId = Guid.NewGuid().ToString("N");
            string offices = string.Join(",", Array.ConvertAll(officeIds, id => $"{{\"jigyosho_id\":\"{id}\",\"jigyosho_number\":\"N{id}\",\"jigyosho_name\":\"事業所{id}\"}}"));
            Seed($"accounts/{corpId}_user.json", $"{{\"password\":\"pw\",\"token_seconds\":{tokenSeconds},\"jigyosho_info_list\":[{offices}]}}");
            return corpId;
        }

        public void Dispose()
        {
            process.Kill();
            process.Dispose();
            Directory.Delete(data, true);
        }
    }
}
