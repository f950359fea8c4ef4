// Stand-in for SQL Server (no SQL Server can be had here): a TDS server on 127.0.0.1 that the
// programs' System.Data.SqlClient talks to, plus the SQL Browser answer on UDP 127.0.0.1:1434 for
// instance SQLEXPRESS, so `Data Source=127.0.0.1\SQLEXPRESS` finds it. Each database is a SQLite
// file in the data folder; the T-SQL is read with ScriptDom and carried out there (see Sql.cs).
// Target: net10.0 (not a program part; avoids Mono's native SQLite trouble).
// Start: dotnet stubs/SqlServer/bin/Debug/SqlServer.dll [dataDir (default ./sqldata)] [tcpPort (default 14330)]
using System.Net;
using System.Net.Sockets;
using System.Text;

namespace SqlServer;

static class Program
{
    public const string Instance = "SQLEXPRESS";

    static void Main(string[] args)
    {
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
        Catalog.Init(Path.GetFullPath(args.Length > 0 ? args[0] : "sqldata"));
        int port = args.Length > 1 ? int.Parse(args[1]) : 14330;

        // SQL Browser (SSRP): a client asking for the instance gets its TCP port.
        var udp = new UdpClient(new IPEndPoint(IPAddress.Loopback, 1434));
        new Thread(() =>
        {
            while (true)
            {
                IPEndPoint ep = null;
                var req = udp.Receive(ref ep);
                bool all = req.Length > 0 && (req[0] == 2 || req[0] == 3);
                bool one = req.Length > 1 && req[0] == 4 &&
                    Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd('\0').Equals(Instance, StringComparison.OrdinalIgnoreCase);
                if (!all && !one) continue;
                var text = Encoding.ASCII.GetBytes($"ServerName;{Environment.MachineName};InstanceName;{Instance};IsClustered;No;Version;15.0.2000.5;tcp;{port};;");
                var resp = new byte[3 + text.Length];
                resp[0] = 5; resp[1] = (byte)text.Length; resp[2] = (byte)(text.Length >> 8);
                text.CopyTo(resp, 3);
                udp.Send(resp, resp.Length, ep);
            }
        }) { IsBackground = true }.Start();

        var tcp = new TcpListener(IPAddress.Loopback, port);
        tcp.Start();
        Console.WriteLine($"SQL Server stand-in: tcp 127.0.0.1:{port}, browser udp 127.0.0.1:1434 ({Instance}), data {Catalog.Dir}");
        while (true)
        {
            var client = tcp.AcceptTcpClient();
            new Thread(() => new Session(client).Run()) { IsBackground = true }.Start();
        }
    }
}
