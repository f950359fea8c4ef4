// Stand-in for the S3 storage that 018 (WelroNoStorage) uploads to, and for the address its
// connection check calls. Path-style requests under /s3/: PUT /s3/<bucket>/<key> keeps the body as
// the file <dataDir>/s3/<bucket>/<key> (the bucket folder must exist, as a bucket must on S3);
// GET /s3/ lists the buckets. Not the real service.
using System;
using System.IO;
using System.Linq;
using System.Net;

namespace WebServer.Services
{
    public class S3 : IService
    {
        public string Prefix => "/s3/";

        public void Handle(HttpListenerContext context, string path, string dataDir)
        {
            string root = Path.Combine(dataDir, "s3");
            Directory.CreateDirectory(root);
            // The SDK puts a second slash after a ServiceURL that ends with "/".
            string[] parts = Uri.UnescapeDataString(path).TrimStart('/').Split(new[] { '/' }, 2);
            string method = context.Request.HttpMethod;
            if (method == "GET" && parts[0] == "")
            {
                Http.Send(context, 200, string.Join("\n", Directory.GetDirectories(root).Select(Path.GetFileName)), "text/plain");
            }
            else if (method == "PUT" && parts.Length == 2 && parts[1] != "")
            {
                string bucket = Path.Combine(root, parts[0]);
                if (!Directory.Exists(bucket))
                {
                    Error(context, 404, "NoSuchBucket", parts[0]);
                    return;
                }
                string file = Path.Combine(bucket, parts[1]);
                Directory.CreateDirectory(Path.GetDirectoryName(file));
                using (var output = File.Create(file)) context.Request.InputStream.CopyTo(output);
                Http.Send(context, 200, "", "text/plain");
            }
            else
            {
                Error(context, 405, "MethodNotAllowed", method + " " + path);
            }
        }

        private static void Error(HttpListenerContext context, int status, string code, string resource)
        {
            Http.Send(context, status, "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Error><Code>" + code + "</Code><Message>" + code
                + "</Message><Resource>" + WebUtility.HtmlEncode(resource) + "</Resource></Error>", "application/xml");
        }
    }
}
