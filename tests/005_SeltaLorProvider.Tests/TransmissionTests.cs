/*
 * Drives the provider's request classes directly against the WebStandIn fixture, whose constructor
 * points Config.Instance at its own address. Each test seeds a fresh account, and mostly a fresh
 * office id, so data seeded under office paths does not leak between tests. The flow is always
 * login for a token, then request objects built from (token, office), with failures surfacing as
 * ValderiaResponseException carrying a ValderiaResponseCode. The last test replaces the static
 * LoginRequiredOnTokenExpired hook and restores null in finally, so other tests never run with it
 * set.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;
using Xunit;

namespace SeltaLorProvider.Tests
{
    public class TransmissionTests : IClassFixture<WebStandIn>
    {
        static string NewOffice() => Guid.NewGuid().ToString("N");

        /// <summary>
        /// Uses login "user" with password "pw" by default, which is exactly what SeedAccount
        /// writes.
        /// </summary>
        static LoginResult Login(string corpId, string password = "pw") =>
            new LoginPost().Authenticate(new LoginParameter { hojin_id = corpId, login_id = "user", password = password });

        /// <summary>
        /// Decodes the download as UTF-8 so the Japanese text can be compared with what was sent or
        /// seeded.
        /// </summary>
        static string Read(FileDownloadResult file) => new StreamReader(file.ContentStream, Encoding.UTF8).ReadToEnd();

        [Fact]
        public void Login_GivesATokenAndTheOffices_AWrongPasswordIsRefused()
        {
            string corpId = WebStandIn.SeedAccount(3600, "A", "B");

            var result = Login(corpId);

            Assert.False(string.IsNullOrEmpty(result.access_token));
            // The account was seeded with 3600-second tokens, so the expiry must lie in the
            // future.
            Assert.True(result.GetTokenExpiresAsDateTime() > DateTime.Now);
            Assert.Equal(new[] { "A", "B" }, result.jigyosho_info_list.Select(j => j.jigyosho_id));
            var ex = Assert.Throws<ValderiaResponseException>(() => Login(corpId, "wrong"));
            Assert.Equal(ValderiaResponseCode.LoginFailed, ex.ResponseCode);
        }

        [Fact]
        public void NoticeList_PagesTheNotices_AndTellsTheLastRefresh()
        {
            string office = NewOffice();
            string token = Login(WebStandIn.SeedAccount(3600, office)).access_token;
            // Seeds twelve notices numbered "1" to "12" as one JSON array, in that order.
            WebStandIn.Seed(office + "/notice.json",
                "[" + string.Join(",", Enumerable.Range(1, 12).Select(i => $"{{\"oshirase_no\":\"{i}\",\"title\":\"お知らせ{i}\"}}")) + "]");
            var post = new NoticePost();
            // Before any refresh the list reports no latest receive date; after RefreshAsync it
            // must report one.
            Assert.Null(post.GetList(new NoticeListParameter(token, office)).GetLatestReceiveDateAsDateTime());

            post.RefreshAsync(new NoticeRefreshParameter(token, office)).Wait();
            // Starting at offset 10 among 12 notices leaves only "11" and "12", so the page has a
            // previous page and no next.
            var page = post.GetList(new NoticeListParameter(token, office) { offset = 10 });

            Assert.Equal(new[] { "11", "12" }, page.oshirase_list.Select(n => n.oshirase_no));
            Assert.True(page.pager_condition.HasPrevious);
            Assert.False(page.pager_condition.HasNext);
            Assert.NotNull(page.GetLatestReceiveDateAsDateTime());
        }

        [Fact]
        public void SentClaim_IsInTheProgressList_DownloadsAndIsCancelled()
        {
            string office = NewOffice();
            string token = Login(WebStandIn.SeedAccount(3600, office)).access_token;
            // A new folder keeps the exact file name, which the download must give back as
            // FileName.
            string csv = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "請求_202404.csv");
            Directory.CreateDirectory(Path.GetDirectoryName(csv));
            File.WriteAllText(csv, "1,介護給付費\r\n2,明細\r\n");

            // Single asserts that sending one entry yields exactly one result; its id is what the
            // progress calls refer to.
            int id = new ClaimPost().Send(new ClaimSendParameter(token, office), new[] { new ClaimFileEntry(csv) }).Single().kokuhoseikyu_data_id;
            var post = new ProgressPost();
            // The office is new, so its list holds only this claim.
            var map = post.GetOfficeLists(new ProgressOfficeListsParameter(token, office)).valderia_map_list.Single();
            var file = post.DownloadClaim(new ProgressClaimDownloadParameter(token, office) { kokuhoseikyu_data_id = id });
            post.CancelClaim(new ProgressClaimCancelParameter(token, office) { kokuhoseikyu_data_id = id });

            Assert.Equal(id, map.kokuhoseikyu_data_id);
            Assert.Null(map.cancel_status);
            Assert.Equal("請求_202404.csv", file.FileName);
            Assert.Equal("1,介護給付費\r\n2,明細\r\n", Read(file));
            Assert.Equal("取消要求中", post.GetOfficeLists(new ProgressOfficeListsParameter(token, office)).valderia_map_list.Single().CancelStatusCaption);
            // No claim carries id + 1, so cancelling it must fail with NotFound.
            var ex = Assert.Throws<ValderiaResponseException>(() => post.CancelClaim(new ProgressClaimCancelParameter(token, office) { kokuhoseikyu_data_id = id + 1 }));
            Assert.Equal(ValderiaResponseCode.NotFound, ex.ResponseCode);
        }

        [Fact]
        public void ServiceEndList_AndTheCsvOfAnEntry_AMissingPdfIsReported()
        {
            string office = NewOffice();
            string token = Login(WebStandIn.SeedAccount(3600, office)).access_token;
            WebStandIn.Seed(office + "/serviceend.json", "[{\"juchu_number\":\"J1\",\"hi_hokensha_name\":\"山田\"}]");
            // Only the CSV is seeded under the entry's juchu_number; with no PDF, DownloadPdf for
            // the same entry must fail with NotFound.
            WebStandIn.Seed(office + "/serviceend/csv/J1/終了_J1.csv", "J1,山田");
            var post = new ServiceEndPost();

            var info = post.GetList(new ServiceEndListParameter(token, office)).service_cancel_info_list.Single();
            var file = post.DownloadCsv(ServiceEndDownloadCsvParameter.CreateFromEndInfo(token, office, info));

            Assert.Equal("終了_J1.csv", file.FileName);
            Assert.Equal("J1,山田", Read(file));
            var ex = Assert.Throws<ValderiaResponseException>(() => post.DownloadPdf(ServiceEndDownloadPdfParameter.CreateFromEndInfo(token, office, info)));
            Assert.Equal(ValderiaResponseCode.NotFound, ex.ResponseCode);
        }

        [Fact]
        public void ExpiredToken_IsRenewedByOneLogin_AndTheRequestRetriedOnce()
        {
            string office = NewOffice();
            // A 1-second token lifetime plus the 1500 ms sleep guarantees the token is expired
            // when the request is sent.
            string corpId = WebStandIn.SeedAccount(1, office);
            string expired = Login(corpId).access_token;
            var parameter = new NoticeListParameter(expired, office);
            Thread.Sleep(1500);
            int logins = 0;
            try
            {
                // The hook counts calls and returns a fresh token: one GetList must call it
                // exactly once and write the new token back into the parameter object.
                ValderiaResponseException.LoginRequiredOnTokenExpired = () => { logins++; return Login(corpId).access_token; };
                new NoticePost().GetList(parameter);
                Assert.Equal(1, logins);
                Assert.NotEqual(expired, parameter.access_token);

                // Now the hook hands back the same expired token, so the retried request fails
                // again; ExpiredToken is thrown and the count reaches only 2, showing a single
                // retry.
                ValderiaResponseException.LoginRequiredOnTokenExpired = () => { logins++; return expired; };
                var ex = Assert.Throws<ValderiaResponseException>(() => new NoticePost().GetList(new NoticeListParameter(expired, office)));
                Assert.Equal(ValderiaResponseCode.ExpiredToken, ex.ResponseCode);
                Assert.Equal(2, logins);
            }
            finally
            {
                // The hook is static, so it is reset even when an assertion fails.
                ValderiaResponseException.LoginRequiredOnTokenExpired = null;
            }
        }
    }
}
