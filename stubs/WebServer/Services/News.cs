// Stand-in for the news feed that 015's news screen reads (a JSON list of posts with date, link,
// title and content). GET /news/wp-json/posts?...filter[posts_per_page]=N answers the newest N posts
// kept in <dataDir>/news/posts.json; POST /news/wp-json/posts adds the posted post (JSON object) there.
// Not the real service.
using System.IO;
using System.Linq;
using System.Net;
using Newtonsoft.Json.Linq;

namespace WebServer.Services
{
    public class News : IService
    {
        public string Prefix => "/news/";

        public void Handle(HttpListenerContext context, string path, string dataDir)
        {
            string file = Path.Combine(dataDir, "news", "posts.json");
            Directory.CreateDirectory(Path.GetDirectoryName(file));
            var posts = File.Exists(file) ? JArray.Parse(File.ReadAllText(file)) : new JArray();
            if (path != "wp-json/posts") { Http.Send(context, 404, "[]"); return; }
            if (context.Request.HttpMethod == "POST")
            {
                posts.Add(JObject.Parse(Http.ReadBody(context)));
                File.WriteAllText(file, posts.ToString());
                Http.Send(context, 200, "{}");
                return;
            }
            int.TryParse(context.Request.QueryString["filter[posts_per_page]"], out int max);
            var newest = posts.OrderByDescending(p => (string)p["date"]).Take(max > 0 ? max : posts.Count);
            Http.Send(context, 200, new JArray(newest).ToString());
        }
    }
}
