// Stand-in for the timeline (care information sharing) service that 009 (VelraLio) calls. Not the
// real service. Under dataDir/mcs it keeps, as JSON arrays:
//   accounts.json  staff accounts {loginAppId, loginAppPass, name, stationId} (put there by whoever runs the stand-in)
//   sessions.json  issued sessions {sessionId, loginAppId}
//   users.json     patients as 204 lists them (userUidField, nameField, …) with stationId and project
//                  {timeline_c1_idField, timeline_c2_idField}; registered through 217 or put there
//   messages.json  timeline posts {timeline_id, date (yyyyMMdd), writeUserNameField, commentField, fileField}
// and the posted files under files/. Calls are POSTs of form fields (a post with its files as
// multipart/form-data); each answer holds result {responseResultCodeField ("00000" is success), responseMessageField}.
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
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
    public class Mcs : IService
    {
        public string Prefix => "/mcs/";

        string dir;

        JArray Load(string name)
        {
            string file = Path.Combine(dir, name + ".json");
            return File.Exists(file) ? JsonConvert.DeserializeObject<JArray>(File.ReadAllText(file), new JsonSerializerSettings { DateParseHandling = DateParseHandling.None }) : new JArray();
        }

        void Save(string name, JArray items) => File.WriteAllText(Path.Combine(dir, name + ".json"), items.ToString());

        static JObject Answer(string code, string message) =>
            new JObject { ["result"] = new JObject { ["responseResultCodeField"] = code, ["responseMessageField"] = message } };

        static string Ymd(string date) => Regex.Replace(date ?? "", "[^0-9]", "");

        public void Handle(HttpListenerContext c, string path, string dataDir)
        {
            dir = Path.Combine(dataDir, "mcs");
            Directory.CreateDirectory(Path.Combine(dir, "files"));
            var files = new Dictionary<string, byte[]>();
            var q = (c.Request.ContentType ?? "").StartsWith("multipart/") ? ReadParts(c, files) : HttpUtility.ParseQueryString(Http.ReadBody(c));
            var accounts = Load("accounts");
            var sessions = Load("sessions");
            var account = path == "setApiLoginAuth"
                ? accounts.FirstOrDefault(a => (string)a["loginAppId"] == q["loginAppId"] && (string)a["loginAppPass"] == q["loginAppPass"])
                : accounts.FirstOrDefault(a => sessions.Any(s => (string)s["sessionId"] == q["sessionId"] && (string)s["loginAppId"] == (string)a["loginAppId"]));
            if (account == null)
            {
                Http.Send(c, 200, (path == "setApiLoginAuth" ? Answer("00101", "ログインIDまたはパスワードが違います") : Answer("00102", "セッションが無効です")).ToString());
                return;
            }
            var users = Load("users");
            var messages = Load("messages");
            var user = users.FirstOrDefault(u => (string)u["userUidField"] == q["targetUserUid"] && (string)u["stationId"] == (string)account["stationId"]);
            bool isOwnTimeline = user != null && q["timeline_id"] != null && ((JObject)user["project"]).PropertyValues().Any(t => (string)t == q["timeline_id"]);
            var answer = Answer("00000", "");
            switch (path)
            {
                case "setApiLoginAuth":     // 203 認証
                    string sessionId = Guid.NewGuid().ToString("N");
                    sessions.Add(new JObject { ["sessionId"] = sessionId, ["loginAppId"] = account["loginAppId"] });
                    Save("sessions", sessions);
                    answer["sessionId"] = sessionId;
                    answer["stationId"] = account["stationId"];
                    break;
                case "getClientGraph":      // 204 患者一覧
                    answer["userInfo"] = new JArray(users.Where(u => (string)u["stationId"] == (string)account["stationId"]));
                    break;
                case "getProjectList":      // 205 タイムラインID
                    if (user == null) { answer = Answer("00201", "患者が見つかりません"); break; }
                    answer["project"] = user["project"];
                    break;
                case "getTimeLineMessage":  // 208 タイムライン情報
                    if (!isOwnTimeline) { answer = Answer("00202", "タイムラインが見つかりません"); break; }
                    string from = Ymd(q["startYMD"]), to = Ymd(q["endYMD"]);
                    answer["message"] = new JArray(messages.Where(m => (string)m["timeline_id"] == q["timeline_id"]
                        && (from == "" || string.CompareOrdinal((string)m["date"], from) >= 0) && (to == "" || string.CompareOrdinal((string)m["date"], to) <= 0)));
                    break;
                case "setClientInfo":       // 217 クライアント情報登録
                    user = new JObject
                    {
                        ["userUidField"] = "U" + Guid.NewGuid().ToString("N").Substring(0, 12),
                        ["nameField"] = q["lastName"] + " " + q["firstName"],
                        ["kanaNameField"] = q["lastKanaName"] + " " + q["firstKanaName"],
                        ["birthDateField"] = q["birthDate"],
                        ["sexField"] = q["sex"],
                        ["phoneNumber1Field"] = q["phoneNumber"],
                        ["home_Address_InformationField"] = new JObject { ["address_ZipCodeField"] = q["zipCode"], ["wholeAddress1Field"] = q["prefecture"] + q["address"] },
                        ["stationId"] = account["stationId"],
                        ["project"] = new JObject { ["timeline_c1_idField"] = "T" + Guid.NewGuid().ToString("N"), ["timeline_c2_idField"] = "T" + Guid.NewGuid().ToString("N") },
                    };
                    users.Add(user);
                    Save("users", users);
                    answer["userId"] = user["userUidField"];
                    break;
                case "setTimeLineMessage":  // タイムライン投稿（添付ファイル付き）
                    if (!isOwnTimeline) { answer = Answer("00202", "タイムラインが見つかりません"); break; }
                    var saved = new JArray();
                    foreach (var file in files)
                    {
                        string name = Guid.NewGuid().ToString("N") + "_" + file.Key;
                        File.WriteAllBytes(Path.Combine(dir, "files", name), file.Value);
                        saved.Add(name);
                    }
                    messages.Add(new JObject { ["timeline_id"] = q["timeline_id"], ["date"] = DateTime.Now.ToString("yyyyMMdd"),
                        ["writeUserNameField"] = account["name"], ["commentField"] = q["comment"], ["fileField"] = saved });
                    Save("messages", messages);
                    break;
                default:
                    Http.Send(c, 404, "no mcs api " + path, "text/plain");
                    return;
            }
            Http.Send(c, 200, answer.ToString());
        }

        /// <summary>The fields of a multipart/form-data body; its files go into files by name.</summary>
        static NameValueCollection ReadParts(HttpListenerContext c, Dictionary<string, byte[]> files)
        {
            var latin1 = Encoding.GetEncoding(28591);   // one char a byte, so the bytes come back unchanged
            string boundary = "--" + Regex.Match(c.Request.ContentType, "boundary=\"?([^\";]+)").Groups[1].Value;
            string body;
            using (var r = new StreamReader(c.Request.InputStream, latin1)) body = r.ReadToEnd();
            var fields = new NameValueCollection();
            foreach (string part in body.Split(new[] { boundary }, StringSplitOptions.None))
            {
                int split = part.IndexOf("\r\n\r\n", StringComparison.Ordinal);
                if (split < 0) continue;
                string headers = Encoding.UTF8.GetString(latin1.GetBytes(part.Substring(0, split)));
                byte[] value = latin1.GetBytes(part.Substring(split + 4, part.Length - split - 6));
                var file = Regex.Match(headers, "filename=\"?([^\";\r]+)");
                if (file.Success) files[Path.GetFileName(file.Groups[1].Value)] = value;
                else fields[Regex.Match(headers, "name=\"?([^\";\r]+)").Groups[1].Value] = Encoding.UTF8.GetString(value);
            }
            return fields;
        }
    }
}
