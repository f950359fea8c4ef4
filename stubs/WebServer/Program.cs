// Stand-in: one small HTTP server on a loopback port for every outside web service that the
// programs call (news feed, cloud upload, medicine notebook, timeline, claims API, S3, updates).
// Each service is a class under Services/ that implements IService and answers the paths under
// its own prefix from what it keeps in the data folder. Not the real services.
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;

namespace WebServer
{
    public interface IService
    {
        /// <summary>Path prefix that this service answers, e.g. "/news/".</summary>
        string Prefix { get; }
        /// <summary>Answers one request; path is the part after the prefix.</summary>
        void Handle(HttpListenerContext context, string path, string dataDir);
    }

    public static class Http
    {
        public static string ReadBody(HttpListenerContext c)
        {
            using (var r = new StreamReader(c.Request.InputStream, Encoding.UTF8)) return r.ReadToEnd();
        }

        public static void Send(HttpListenerContext c, int status, string body, string contentType = "application/json; charset=utf-8")
        {
            Send(c, status, Encoding.UTF8.GetBytes(body ?? ""), contentType);
        }

        public static void Send(HttpListenerContext c, int status, byte[] body, string contentType)
        {
            c.Response.StatusCode = status;
            c.Response.ContentType = contentType;
            c.Response.ContentLength64 = body.Length;
            c.Response.OutputStream.Write(body, 0, body.Length);
            c.Response.OutputStream.Close();
        }
    }

    public static class Program
    {
        public static int Main(string[] args)
        {
            string url = args.Length > 0 ? args[0] : "http://127.0.0.1:18080/";
            string dataDir = Path.GetFullPath(args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"));
            Directory.CreateDirectory(dataDir);
            var services = typeof(Program).Assembly.GetTypes()
                .Where(t => typeof(IService).IsAssignableFrom(t) && !t.IsInterface && !t.IsAbstract)
                .Select(t => (IService)Activator.CreateInstance(t))
                .OrderByDescending(s => s.Prefix.Length).ToList();
            var listener = new HttpListener();
            listener.Prefixes.Add(url);
            listener.Start();
            Console.WriteLine("web stand-in listening on " + url + " data " + dataDir);
            while (true)
            {
                var ctx = listener.GetContext();
                try
                {
                    string path = ctx.Request.Url.AbsolutePath;
                    var svc = services.FirstOrDefault(s => path.StartsWith(s.Prefix, StringComparison.OrdinalIgnoreCase));
                    if (svc == null) Http.Send(ctx, 404, "no service for " + path, "text/plain");
                    else lock (svc) svc.Handle(ctx, path.Substring(svc.Prefix.Length), dataDir);
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine(ex);
                    try { Http.Send(ctx, 500, ex.Message, "text/plain"); } catch { }
                }
            }
        }
    }
}
