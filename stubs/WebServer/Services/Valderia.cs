// Stand-in for the claims transmission web API that 005_SeltaLorProvider calls (not the real service).
// Everything lives under <dataDir>/valderia: accounts/<hojin_id>_<login_id>.json (put there through
// "_seed/", as are notices, service-end notices and the insurers' documents), tokens.json, and per office
// <jigyosho_id>/: notice.json, serviceend.json, progress/<yyyyMM>.json, the time of each refresh, and the
// files it serves under <area>/<kind>/<key>/. Sent claim files are kept and listed in the progress.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using Newtonsoft.Json.Linq;

namespace WebServer.Services
{
    public class Valderia : IService
    {
        const string Success = "0000", LoginFailed = "E001", InvalidToken = "E002", ExpiredToken = "E003", NotFound = "E004";
        const int PageSize = 10;
        string root;

        public string Prefix => "/valderia/";

        public void Handle(HttpListenerContext c, string path, string dataDir)
        {
            root = Path.Combine(dataDir, "valderia");
            if (path.StartsWith("_seed/"))
            {
                string file = Under(root, Uri.UnescapeDataString(path.Substring(6)));
                Directory.CreateDirectory(Path.GetDirectoryName(file));
                using (var f = File.Create(file)) c.Request.InputStream.CopyTo(f);
                Reply(c, Success, null, null);
                return;
            }
            Dictionary<string, byte[]> parts = path == "claim/send" ? ReadParts(c) : null;
            var p = JObject.Parse(parts != null ? Encoding.UTF8.GetString(parts["parameter"]) : Http.ReadBody(c));
            if (path == "login")
            {
                Login(c, p);
                return;
            }
            string error = CheckToken((string)p["access_token"]);
            if (error != null)
            {
                Reply(c, error, "アクセストークンが無効です。", null);
                return;
            }
            string office = Under(root, (string)p["jigyosho_id"] ?? "");
            string area = path.Substring(0, Math.Max(0, path.LastIndexOf('/')));
            if (path.EndsWith("/refresh"))
            {
                Directory.CreateDirectory(office);
                File.WriteAllText(Path.Combine(office, area + ".refreshed"), Now().ToString());
                Reply(c, Success, null, null);
            }
            else if (path == "notice/list" || path == "serviceend/list")
            {
                var items = ReadJson(Path.Combine(office, area + ".json")) as JArray ?? new JArray();
                int offset = (int?)p["offset"] ?? 0;
                Reply(c, Success, null, new JObject
                {
                    ["latest_receive_date"] = Refreshed(office, area),
                    [area == "notice" ? "oshirase_list" : "service_cancel_info_list"] = new JArray(items.Skip(offset).Take(PageSize)),
                    ["pager_condition"] = new JObject { ["offset"] = offset, ["limit"] = PageSize, ["count"] = items.Count },
                });
            }
            else if (path == "progress/list")
            {
                var months = Months(office);
                string month = (string)p["shinsashori_nengetsu"];
                if (string.IsNullOrEmpty(month)) month = months.FirstOrDefault() ?? DateTime.Now.ToString("yyyyMM");
                var result = ReadJson(Path.Combine(office, "progress", month + ".json")) as JObject ?? new JObject();
                result["hyoji_shinsa_nengetsu"] = month;
                result["shinsa_nengetsu_list"] = new JArray(months);
                result["densojokyo_saishujushin_date"] = Refreshed(office, "progress");
                Reply(c, Success, null, result);
            }
            else if (path == "progress/claim/cancel")
            {
                foreach (string month in Months(office))
                {
                    string file = Path.Combine(office, "progress", month + ".json");
                    var list = (JObject)ReadJson(file);
                    var row = (list["valderia_map_list"] ?? new JArray()).FirstOrDefault(r => (int)r["kokuhoseikyu_data_id"] == (int)p["kokuhoseikyu_data_id"]);
                    if (row == null) continue;
                    row["cancel_status"] = 1;
                    File.WriteAllText(file, list.ToString());
                    Reply(c, Success, null, null);
                    return;
                }
                Reply(c, NotFound, "取消対象の請求がありません。", null);
            }
            else if (path == "claim/send")
            {
                string file = Path.Combine(office, "progress", DateTime.Now.ToString("yyyyMM") + ".json");
                var list = ReadJson(file) as JObject ?? new JObject();
                var rows = list["valderia_map_list"] as JArray ?? new JArray();
                var sent = new JArray();
                foreach (var part in parts.Where(x => x.Key != "parameter"))
                {
                    string idFile = Path.Combine(root, "claim_id.txt");
                    int id = (File.Exists(idFile) ? int.Parse(File.ReadAllText(idFile)) : 0) + 1;
                    File.WriteAllText(idFile, id.ToString());
                    string dir = Path.Combine(office, "progress", "claim", id.ToString());
                    Directory.CreateDirectory(dir);
                    File.WriteAllBytes(Under(dir, part.Key), part.Value);
                    var row = new JObject { ["kokuhoseikyu_data_id"] = id, ["file_name"] = part.Key, ["soshin_nichiji"] = Now(), ["shori_jokyo"] = "受付" };
                    rows.Add(row);
                    sent.Add(row);
                }
                list["valderia_map_list"] = rows;
                File.WriteAllText(file, list.ToString());
                Reply(c, Success, null, sent);
            }
            else if (path.EndsWith("/download"))
            {
                // The file is found by the request's own values (other than the token and office), e.g.
                // progress/csv/<document_kind>_<tsuchibunsho_number>/.
                string key = string.Join("_", p.Properties().Where(x => x.Name != "access_token" && x.Name != "jigyosho_id")
                                                .OrderBy(x => x.Name, StringComparer.Ordinal).Select(x => (string)x.Value));
                string dir = Under(office, Path.Combine(area, key));
                string found = Directory.Exists(dir) ? Directory.GetFiles(dir).FirstOrDefault() : null;
                if (found == null)
                {
                    Reply(c, NotFound, "ファイルがありません。", null);
                    return;
                }
                c.Response.AddHeader("Content-Disposition", "attachment; filename=\"" + Uri.EscapeDataString(Path.GetFileName(found)) + "\"");
                Http.Send(c, 200, File.ReadAllBytes(found), "application/octet-stream");
            }
            else Http.Send(c, 404, "no such path " + path, "text/plain");
        }

        void Login(HttpListenerContext c, JObject p)
        {
            var account = ReadJson(Under(root, Path.Combine("accounts", p["hojin_id"] + "_" + p["login_id"] + ".json")));
            if (account == null || (string)account["password"] != (string)p["password"])
            {
                Reply(c, LoginFailed, "法人ID、ログインIDまたはパスワードが違います。", null);
                return;
            }
            string token = Guid.NewGuid().ToString("N");
            long expires = Now() + ((long?)account["token_seconds"] ?? 3600) * 1000;
            string tokensFile = Path.Combine(root, "tokens.json");
            var tokens = ReadJson(tokensFile) as JObject ?? new JObject();
            tokens[token] = expires;
            File.WriteAllText(tokensFile, tokens.ToString());
            Reply(c, Success, null, new JObject
            {
                ["access_token"] = token,
                ["token_expires"] = expires,
                ["jigyosho_info_list"] = account["jigyosho_info_list"] ?? new JArray(),
            });
        }

        string CheckToken(string token)
        {
            var expires = (long?)(ReadJson(Path.Combine(root, "tokens.json")) as JObject)?[token ?? ""];
            return expires == null ? InvalidToken : expires < Now() ? ExpiredToken : null;
        }

        static string[] Months(string office)
        {
            string dir = Path.Combine(office, "progress");
            return Directory.Exists(dir)
                ? Directory.GetFiles(dir, "*.json").Select(Path.GetFileNameWithoutExtension).OrderByDescending(m => m).ToArray()
                : new string[0];
        }

        static long? Refreshed(string office, string area)
        {
            string file = Path.Combine(office, area + ".refreshed");
            return File.Exists(file) ? long.Parse(File.ReadAllText(file)) : null;
        }

        static long Now() => DateTimeOffset.UtcNow.ToUnixTimeMilliseconds();

        static JToken ReadJson(string file) => File.Exists(file) ? JToken.Parse(File.ReadAllText(file)) : null;

        /// <summary>A path below dir; a name that would leave it is refused.</summary>
        static string Under(string dir, string relative)
        {
            string full = Path.GetFullPath(Path.Combine(dir, relative));
            if (!full.StartsWith(Path.GetFullPath(dir))) throw new ArgumentException("bad path " + relative);
            return full;
        }

        static void Reply(HttpListenerContext c, string code, string message, JToken data)
        {
            Http.Send(c, 200, new JObject { ["resultCode"] = code, ["message"] = message, ["resultData"] = data }.ToString());
        }

        /// <summary>The parts of a multipart/form-data body, by file name (or field name when there is none).</summary>
        static Dictionary<string, byte[]> ReadParts(HttpListenerContext c)
        {
            var latin1 = Encoding.GetEncoding(28591);   // one char a byte, so the bytes come back unchanged
            string boundary = "--" + Regex.Match(c.Request.ContentType, "boundary=\"?([^\";]+)").Groups[1].Value;
            string body;
            using (var r = new StreamReader(c.Request.InputStream, latin1)) body = r.ReadToEnd();
            var parts = new Dictionary<string, byte[]>();
            foreach (string part in body.Split(new[] { boundary }, StringSplitOptions.None))
            {
                int split = part.IndexOf("\r\n\r\n", StringComparison.Ordinal);
                if (split < 0) continue;
                string headers = part.Substring(0, split);
                var name = Regex.Match(headers, "filename=\"?([^\";\r]+)");
                if (!name.Success) name = Regex.Match(headers, "name=\"?([^\";\r]+)");
                parts[Uri.UnescapeDataString(name.Groups[1].Value)] = latin1.GetBytes(part.Substring(split + 4, part.Length - split - 6));
            }
            return parts;
        }
    }
}
