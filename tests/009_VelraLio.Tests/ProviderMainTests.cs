/*
 * Drives ProviderMain's sharing calls against the StandIns fixture. Each test inserts fresh staff
 * and resident rows and runs the call on the Ui thread, with Ui.When answering the forms the call
 * opens. It then checks what the timeline service stored in its JSON files or what was written
 * back to the database. Staff(true) and Resident(StandIns.RegisteredUid) give rows the service
 * already knows. Staff(false) and an empty uid force the login and registration path.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Xunit;

namespace VelraLio.Tests
{
    /// <summary>
    /// The collection name ties this class to StandInCollection, so one StandIns instance is built
    /// before these tests and disposed after them.
    /// </summary>
    [Collection("stand-ins")]
    public class ProviderMainTests
    {
        /// <summary>
        /// Returns the new row's 更新キー; a new GUID per call keeps rows from different tests apart in
        /// the shared database.
        /// </summary>
        static string Staff(bool withMcsLogin)
        {
            string key = Guid.NewGuid().ToString("N");
            // Without a login, the app id and password are stored as empty strings, not NULL.
            StandIns.Sql("INSERT INTO [M_登録情報_職員] ([更新キー], [職員名称_姓], [職員名称_名], [McsLoginAppId], [McsLoginAppPass]) VALUES (@p0, '介護', '花子', @p1, @p2)",
                key, withMcsLogin ? StandIns.AppId : "", withMcsLogin ? StandIns.Password : "");
            return key;
        }

        /// <summary>
        /// An empty mcsUserUid marks a resident unknown to the service; a uid the service lacks,
        /// such as "U-GONE", makes the share fail.
        /// </summary>
        static string Resident(string mcsUserUid)
        {
            string key = Guid.NewGuid().ToString("N");
            StandIns.Sql("INSERT INTO [M_利用者_個人] ([更新キー], [姓], [名], [姓_ﾌﾘｶﾞﾅ], [名_ﾌﾘｶﾞﾅ], [性別], [生年月日], [住所_都道府県], [住所_市区町村], [McsUserUid]) " +
                "VALUES (@p0, '山田', '太郎', 'ﾔﾏﾀﾞ', 'ﾀﾛｳ', '男性', @p1, '東京都', '千代田区', @p2)", key, new DateTime(1940, 4, 1), mcsUserUid);
            return key;
        }

        [Fact]
        public void Share_RegisteredResident_PostsTheNoteAndPhotoToItsTimeline()
        {
            string photo = Path.Combine(Path.GetTempPath(), "mcs_temp.jpg");
            // The service's stored copy is compared with this file byte for byte, so the upload
            // must not change any byte.
            File.WriteAllBytes(photo, new byte[] { 0xFF, 0xD8, 0x0D, 0x0A, 0x2D, 0xFF, 0xD9 });
            // The message keeps its CRLF line breaks, and the posted comment must equal it
            // unchanged.
            var request = new FcToMcsRequest { riyosyaUpdateKey = Resident(StandIns.RegisteredUid), syokuinUpdateKey = Staff(true),
                mcsMessage = "【分類】\r\n食事\r\n\r\n完食されました", uploadFilePath = new List<string> { photo } };

            var response = Ui.Run(() =>
            {
                // Returning true stops this answer's timer after the one click.
                Ui.When("AddTimeline", f => { Ui.Click(f, "btnPost"); return true; });
                return new ProviderMain().mcsShare(request);
            });

            Assert.Equal(resultEnum.Success, response.result);
            // Last() is the post appended by this call, after the seeded posts.
            var posted = StandIns.Service("messages").Last();
            Assert.Equal(StandIns.Timeline, (string)posted["timeline_id"]);
            Assert.Equal(request.mcsMessage, (string)posted["commentField"]);
            // The writer name is the staff row's 姓 and 名 joined by one space.
            Assert.Equal("介護 花子", (string)posted["writeUserNameField"]);
            Assert.Equal(File.ReadAllBytes(photo), File.ReadAllBytes(Path.Combine(StandIns.McsDir, "files", (string)posted["fileField"][0])));
        }

        [Fact]
        public void Share_UnregisteredResident_LogsInAndRegistersFirst()
        {
            string staff = Staff(false), resident = Resident("");
            var loginMessages = new List<string>();

            var response = Ui.Run(() =>
            {
                // The first login attempt uses a wrong password and the second the right one;
                // returning true only after the second keeps the timer answering the form.
                Ui.When("Login", f =>
                {
                    loginMessages.Add(f.Controls["lblMessage"].Text);
                    f.Controls["txtLoginAppId"].Text = StandIns.AppId;
                    f.Controls["txtLoginAppPass"].Text = loginMessages.Count == 1 ? "wrong" : StandIns.Password;
                    Ui.Click(f, "btnLogin");
                    return loginMessages.Count == 2;
                });
                // Closes any message box shown during the call so the flow can go on.
                Ui.When("MessageBoxForm", f => { f.Close(); return true; });
                Ui.When("AddTimeline", f => { Ui.Click(f, "btnPost"); return true; });
                return new ProviderMain().mcsShare(new FcToMcsRequest { riyosyaUpdateKey = resident, syokuinUpdateKey = staff, mcsMessage = "入所されました" });
            });

            Assert.Equal(resultEnum.Success, response.result);
            // The message label is empty on the first showing and holds the error text after the
            // wrong password.
            Assert.Equal(new[] { "", "ログインIDまたはパスワードが違います" }, loginMessages);
            // A successful login writes the password it used back into the staff row.
            Assert.Equal(StandIns.Password, StandIns.Sql("SELECT [McsLoginAppPass] FROM [M_登録情報_職員] WHERE [更新キー] = @p0", staff));
            string uid = (string)StandIns.Sql("SELECT [McsUserUid] FROM [M_利用者_個人] WHERE [更新キー] = @p0", resident);
            var user = StandIns.Service("users").Single(u => (string)u["userUidField"] == uid);
            // Registration sends the names joined by a space, the birth date as yyyy-MM-dd, 男性 as
            // "M", and prefecture plus city as one address.
            Assert.Equal(new[] { "山田 太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1940-04-01", "M", "東京都千代田区" },
                new[] { user["nameField"], user["kanaNameField"], user["birthDateField"], user["sexField"], user["home_Address_InformationField"]["wholeAddress1Field"] }.Select(v => (string)v));
            // After registering, the note goes to the new user's first timeline.
            Assert.Equal((string)user["project"]["timeline_c1_idField"], (string)StandIns.Service("messages").Last()["timeline_id"]);
        }

        [Fact]
        public void GetTimeLine_FetchesTheMessagesOfTheRange()
        {
            var provider = new ProviderMain();
            // Only one of the two seeded posts falls in the date range; the fetched messages land
            // on provider.timeLineMessage.
            var response = Ui.Run(() => provider.mcsShare_GetTimeLine(new FcToMcsRequest { riyosyaUpdateKey = Resident(StandIns.RegisteredUid),
                syokuinUpdateKey = Staff(true), startYMD = "2026/04/01", endYMD = "2026/04/30" }));

            Assert.Equal(resultEnum.Success, response.result);
            Assert.Equal("4月の記録", provider.timeLineMessage.Single().commentField);
        }

        [Fact]
        public void Share_IsRefused_WithItsCode()
        {
            // An empty request is refused with code 10, an unknown staff key with 12 and a patient
            // uid the service lacks with 201.
            var empty = Ui.Run(() => new ProviderMain().mcsShare(new FcToMcsRequest()));
            Assert.Equal((resultEnum)10, empty.result);

            var unknownStaff = Ui.Run(() => new ProviderMain().mcsShare(new FcToMcsRequest { riyosyaUpdateKey = Resident(StandIns.RegisteredUid), syokuinUpdateKey = "nobody", mcsMessage = "記録" }));
            Assert.Equal((resultEnum)12, unknownStaff.result);

            var unknownPatient = Ui.Run(() => new ProviderMain().mcsShare(new FcToMcsRequest { riyosyaUpdateKey = Resident("U-GONE"), syokuinUpdateKey = Staff(true), mcsMessage = "記録" }));
            Assert.Equal((resultEnum)201, unknownPatient.result);
            Assert.Equal("患者が見つかりません", unknownPatient.message);
        }
    }
}
