// Stand-in for the cloud upload and link service that 010 (FcElneroProvider) calls. Not the real
// service. Under dataDir/elnero it keeps:
//   cloudids.txt          registered cloud IDs, one a line (written by whoever sets up a run)
//   clock_offset.txt      optional: seconds this server's clock is ahead of the machine's
//   uploads/<cloudId>/    the zip files posted to Upload/UploadCsvZip, under their posted names
//   riyosha/<code>.json   residents registered through CsuRegist, with their bundled IDs
//   staff/<code>.json     staff records that GetStaffInfo answers from (GetStaffInfoResultModel)
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Web;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace WebServer.Services
{
    public class Elnero : IService
    {
        public string Prefix => "/elnero/";

        const string NotFound = "対象のレコードが存在しないか、パラメータに不備があります。";

        public void Handle(HttpListenerContext c, string path, string dataDir)
        {
            string dir = Path.Combine(dataDir, "elnero");
            switch (path)
            {
                case "tm/Upload/CheckCloudId":
                    Json(c, new JObject { ["Success"] = IsRegistered(dir, Form(c)["CloudId"]) });
                    break;
                case "tm/Upload/CheckTimeGap":
                    string offset = Read(Path.Combine(dir, "clock_offset.txt"));
                    DateTime serverNow = DateTime.Now.AddSeconds(offset == null ? 0 : double.Parse(offset));
                    double gap = (DateTime.Parse(Form(c)["ClientTime"]) - serverNow).TotalSeconds;
                    Json(c, new JObject { ["ClientFastSeconds"] = (int)Math.Round(gap) });
                    break;
                case "tm/Upload/UploadCsvZip":
                    Upload(c, dir);
                    break;
                case "tmapi/Api/CsuSearch":
                case "tmapi/Api/CsuRegist":
                case "tmapi/Api/CsuBundle":
                case "tmapi/Api/CsuBundle_SA":
                case "tmapi/Api/GetStaffInfo":
                    Api(c, dir, path.Substring("tmapi/Api/".Length), JObject.Parse(Http.ReadBody(c)));
                    break;
                default:
                    Http.Send(c, 404, "no elnero endpoint " + path, "text/plain");
                    break;
            }
        }

        static bool IsRegistered(string dir, string cloudId)
        {
            string list = Read(Path.Combine(dir, "cloudids.txt")) ?? "";
            return !string.IsNullOrEmpty(cloudId) && list.Split('\n').Any(l => l.Trim() == cloudId);
        }

        // Multipart body: CloudId and UploadDate fields, then the zip as the part "file".
        static void Upload(HttpListenerContext c, string dir)
        {
            string boundary = c.Request.ContentType.Split(new[] { "boundary=" }, StringSplitOptions.None)[1];
            byte[] body;
            using (var ms = new MemoryStream()) { c.Request.InputStream.CopyTo(ms); body = ms.ToArray(); }
            var latin = Encoding.GetEncoding("ISO-8859-1");
            string cloudId = null, fileName = null;
            byte[] zip = null;
            foreach (string part in latin.GetString(body).Split(new[] { "\r\n--" + boundary + "\r\n" }, StringSplitOptions.RemoveEmptyEntries))
            {
                int split = part.IndexOf("\r\n\r\n");
                if (split < 0) continue;
                string head = Encoding.UTF8.GetString(latin.GetBytes(part.Substring(0, split)));
                string content = part.Substring(split + 4);
                var file = Regex.Match(head, "filename=\"([^\"]*)\"");
                if (file.Success) { fileName = Path.GetFileName(file.Groups[1].Value); zip = latin.GetBytes(content); }
                else if (head.Contains("name=\"CloudId\"")) cloudId = content;
            }
            try
            {
                // A server failure comes back as the exception's full text, as the service does.
                if (!IsRegistered(dir, cloudId) || zip == null) throw new InvalidOperationException("unregistered cloud ID or no file: " + cloudId);
                string target = Path.Combine(dir, "uploads", Path.GetFileName(cloudId));
                Directory.CreateDirectory(target);
                File.WriteAllBytes(Path.Combine(target, fileName), zip);
            }
            catch (Exception ex)
            {
                Json(c, new JObject { ["Exception.FullString"] = ex.ToString() });
                return;
            }
            Json(c, new JObject { ["Success"] = true });
        }

        static void Api(HttpListenerContext c, string dir, string name, JObject req)
        {
            string code = Path.GetFileName((string)req["cloud_code"] ?? "");
            string riyoshaFile = Path.Combine(dir, "riyosha", code + ".json");
            var riyosha = JArray.Parse(Read(riyoshaFile) ?? "[]");
            var res = new JObject { ["response_code"] = "OK", ["response_message"] = "" };
            switch (name)
            {
                case "CsuSearch":
                    var found = new JArray(riyosha.Where(r => Matches(req, r)));
                    if (found.Count == 0) { Json(c, Ng(NotFound)); return; }
                    res["riyosha_list"] = found;
                    break;
                case "CsuRegist":
                    string id = "TM" + (riyosha.Count + 1).ToString("D6");
                    var record = new JObject { ["tm_riyosha_id"] = id, ["shimei"] = req["shimei"], ["seinen_gappi"] = req["seinen_gappi"],
                        ["seibetsu"] = req["seibetsu"], ["renrakusaki"] = req["renrakusaki"] };
                    riyosha.Add(record);
                    Save(riyoshaFile, riyosha);
                    res["tm_riyosha_id"] = id;
                    break;
                case "CsuBundle":
                case "CsuBundle_SA":
                    var target = riyosha.FirstOrDefault(r => (string)r["tm_riyosha_id"] == (string)req["tm_riyosha_id"]);
                    if (target == null) { Json(c, Ng(NotFound)); return; }
                    string key = name == "CsuBundle" ? "fc_riyosha_id" : "sa_riyosha_id";
                    target[key] = req[key];
                    Save(riyoshaFile, riyosha);
                    break;
                case "GetStaffInfo":
                    var staff = JArray.Parse(Read(Path.Combine(dir, "staff", code + ".json")) ?? "[]");
                    res["staff_list"] = new JArray(staff.Where(s => s["cloud_staff_list"].Any(x => (string)x["cloud_id"] == (string)req["cloud_id"])));
                    break;
            }
            Json(c, res);
        }

        // Every search field that is given must equal the registered one.
        static bool Matches(JObject req, JToken r)
        {
            var pairs = new[] {
                (req["shimei"]?["sei_kana"], r["shimei"]?["sei_kana"]), (req["shimei"]?["mei_kana"], r["shimei"]?["mei_kana"]),
                (req["seinen_gappi"], r["seinen_gappi"]), (req["seibetsu"], r["seibetsu"]), (req["zip"], r["renrakusaki"]?["zip"]) };
            return pairs.All(p => string.IsNullOrEmpty((string)p.Item1) || (string)p.Item1 == (string)p.Item2);
        }

        static JObject Ng(string message) => new JObject { ["response_code"] = "NG", ["response_message"] = message };

        static System.Collections.Specialized.NameValueCollection Form(HttpListenerContext c) => HttpUtility.ParseQueryString(Http.ReadBody(c));

        static void Json(HttpListenerContext c, JToken body) => Http.Send(c, 200, body.ToString(Formatting.None));

        static string Read(string path) => File.Exists(path) ? File.ReadAllText(path) : null;

        static void Save(string path, JToken value)
        {
            Directory.CreateDirectory(Path.GetDirectoryName(path));
            File.WriteAllText(path, value.ToString());
        }
    }
}
