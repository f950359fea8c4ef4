// Stand-in for the medicine-notebook web service that 006 (FcDalriroMedicineNoteProvider) calls.
// Not the real service. It keeps its data as JSON arrays in <dataDir>/emn/:
//   accounts.json   facility accounts {email, password, client_code}; besides them the service always knows one plain
//                   account (PlainAccount below: facility@example.jp / password, 施設コード FC0001), the sign-in to use on a fresh stand-in
//   pharmacies.json pharmacies {shop_id, shop_name}
//   reports.json    medicine reports, each as the detail answer {medicine_report_id, user_id, origin, dispensing_date, ..., prescriptions}
//   sioris.json     leaflets {medicine_type, medicine_code, ...}
//   (what the facility, pharmacies and the service hold: put there by whoever runs the stand-in)
//   tokens.json     issued tokens
//   users.json      family users added through the API, with their pharmacies and applications
// POST takes form fields, GET the query string; every call but the token one needs "Authorization: Bearer <token>".
// Errors answer 400 with {"error_message": ...}.
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Web;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace WebServer.Services
{
    public class Emn : IService
    {
        public string Prefix => "/emn/";

        string dir;

        /// <summary>The facility account that a fresh stand-in signs in (the README names it).</summary>
        static readonly JObject PlainAccount = new JObject { ["email"] = "facility@example.jp", ["password"] = "password", ["client_code"] = "FC0001" };

        JArray Load(string name)
        {
            string file = Path.Combine(dir, name + ".json");
            return File.Exists(file) ? JsonConvert.DeserializeObject<JArray>(File.ReadAllText(file), new JsonSerializerSettings { DateParseHandling = DateParseHandling.None }) : new JArray();
        }

        void Save(string name, JArray items) => File.WriteAllText(Path.Combine(dir, name + ".json"), items.ToString());

        static void Error(HttpListenerContext c, string message, int status = 400) =>
            Http.Send(c, status, new JObject { ["error_message"] = message }.ToString());

        public void Handle(HttpListenerContext c, string path, string dataDir)
        {
            dir = Path.Combine(dataDir, "emn");
            Directory.CreateDirectory(dir);
            var q = c.Request.HttpMethod == "POST" ? HttpUtility.ParseQueryString(Http.ReadBody(c)) : c.Request.QueryString;
            var tokens = Load("tokens");
            if (path == "api/v3/token")
            {
                var facility = Load("accounts").Append(PlainAccount).Where(a => (string)a["client_code"] == q["client_code"]).ToList();
                if (facility.Count == 0) { Error(c, "施設コードが存在しません"); return; }
                if (!facility.Any(a => (string)a["email"] == q["email"] && (string)a["password"] == q["password"])) { Error(c, "ID・パスワードに一致する情報がありません"); return; }
                string token = Guid.NewGuid().ToString("N");
                tokens.Add(token);
                Save("tokens", tokens);
                Http.Send(c, 200, new JObject { ["access_token"] = token, ["token_type"] = "Bearer", ["expires_in"] = "3600" }.ToString());
                return;
            }
            if (!tokens.Any(t => "Bearer " + (string)t == c.Request.Headers["Authorization"])) { Error(c, "認証エラー", 401); return; }

            var users = Load("users");
            var user = users.FirstOrDefault(u => (string)u["user_id"] == q["user_id"]);
            var store = user == null ? null : ((JArray)user["drugstores"]).FirstOrDefault(s => (string)s["shop_id"] == q["shop_id"]);
            var answer = new JObject();
            switch (path)
            {
                case "api/v2/user-add":
                    int id = users.Select(u => (int)u["user_id"]).DefaultIfEmpty(0).Max() + 1;
                    user = new JObject { ["user_id"] = id, ["member_id"] = "EM" + id.ToString("D8"), ["child_member_no"] = id, ["drugstores"] = new JArray() };
                    foreach (string key in q.AllKeys) user[key] = q[key];
                    users.Add(user);
                    answer = new JObject { ["user_id"] = id.ToString(), ["member_id"] = user["member_id"], ["child_member_no"] = id.ToString() };
                    break;
                case "api/v2/user-delete":
                    if (user == null) { Error(c, "存在しないユーザーID"); return; }
                    users.Remove(user);
                    answer = new JObject { ["user_id"] = q["user_id"], ["child_member_no"] = user["child_member_no"] };
                    break;
                case "api/v2/my-drugstore-add":
                    if (user == null) { Error(c, "存在しないユーザーID"); return; }
                    if (!Load("pharmacies").Any(p => (string)p["shop_id"] == q["shop_id"])) { Error(c, "存在しない薬局店舗ID"); return; }
                    if (store == null) ((JArray)user["drugstores"]).Add(new JObject { ["shop_id"] = q["shop_id"] });
                    answer = new JObject { ["user_id"] = q["user_id"], ["member_id"] = user["member_id"] };
                    break;
                case "api/v2/my-drugstore-remove":
                    if (store == null) { Error(c, "存在しないユーザーID"); return; }
                    store.Remove();
                    answer = new JObject { ["result"] = "OK", ["user_id_list"] = new JArray(q["user_id"]) };
                    break;
                case "api/v2/medicine-report-application":
                    if (store == null) { Error(c, "かかりつけ薬局に登録されていません"); return; }
                    store["patient_number"] = q["patient_number"];
                    store["application_id"] = Guid.NewGuid().ToString("N");
                    store["status"] = "申請中";
                    answer = new JObject { ["user_id"] = q["user_id"], ["member_id"] = user["member_id"], ["application_id"] = store["application_id"] };
                    break;
                case "api/v2/medicine-report-application-delete":
                    var applied = users.SelectMany(u => u["drugstores"]).FirstOrDefault(s => (string)s["application_id"] == q["application_id"]);
                    if (applied == null) { Error(c, "存在しない申請ID"); return; }
                    foreach (string key in new[] { "patient_number", "application_id", "status" }) ((JObject)applied).Remove(key);
                    break;
                case "api/v2/medicine-report-application-status":
                    if (user == null) { Error(c, "存在しないユーザーID"); return; }
                    var pharmacies = Load("pharmacies");
                    answer["applications"] = new JArray(user["drugstores"].Select(s => new JObject((JObject)s) { ["shop_name"] = pharmacies.First(p => (string)p["shop_id"] == (string)s["shop_id"])["shop_name"] }));
                    break;
                case "api/v2/dosage-and-report-list-get":
                    if (user == null) { Error(c, "EPARKに会員登録されていません"); return; }
                    answer["medicine_reports"] = new JArray(Load("reports").Where(r => (string)r["user_id"] == q["user_id"] && ((string)r["dispensing_date"]).StartsWith(q["year"]))
                        .Select(r => new JObject { ["medicine_report_id"] = r["medicine_report_id"], ["user_id"] = r["user_id"], ["origin"] = r["origin"] }));
                    break;
                case "api/v2/medicine-report":
                    answer = (JObject)Load("reports").FirstOrDefault(r => (string)r["medicine_report_id"] == q["medicine_report_id"]);
                    if (answer == null) { Error(c, "存在しないお薬手帳ID"); return; }
                    break;
                case "api/v3/medicine-siori":
                    answer = (JObject)Load("sioris").FirstOrDefault(s => (string)s["medicine_type"] == q["medicine_type"] && (string)s["medicine_code"] == q["medicine_code"]);
                    if (answer == null) { Error(c, "くすりのしおり情報がありません"); return; }
                    break;
                default:
                    Error(c, "no api " + path, 404);
                    return;
            }
            Save("users", users);
            Http.Send(c, 200, answer.ToString());
        }
    }
}
