using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using System.Windows.Forms;
using Xunit;

namespace FcDalriroMedicineNoteProvider.Tests
{
    [Collection("stand-ins")]
    public class EmnProviderTests
    {
        static string Resident(string sei, string mei)
        {
            string key = "R" + Guid.NewGuid().ToString("N").Substring(0, 12);
            StandIns.Sql("INSERT INTO [M_利用者_個人] ([PK_利用者], [姓], [名], [姓_ﾌﾘｶﾞﾅ], [名_ﾌﾘｶﾞﾅ], [性別], [生年月日]) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                key, sei, mei, "ヤマダ", "ハナコ", "2", new DateTime(1940, 4, 1));
            return key;
        }

        /// <summary>
        /// Links through AddUser with auto-login and asserts Success, so the resident has a user
        /// row for later calls.
        /// </summary>
        static string LinkedResident(string sei, string mei)
        {
            string key = Resident(sei, mei);
            Assert.Equal(EmnResultCode.Success, Ui.Run(() => EmnProvider.AddUser(key)).Result);
            return key;
        }

        /// <summary>
        /// ExecuteScalar gives null when the resident has no row; the value stays an object so it
        /// can be written unquoted into JSON or compared via ToString.
        /// </summary>
        static object UserId(string riyosyaKey) =>
            StandIns.Sql("SELECT [ユーザーID] FROM [M_EPARKお薬手帳連携_ユーザー情報] WHERE [FK_利用者] = @p0", riyosyaKey);

        /// <summary>
        /// Overwrites any file of that name left by an earlier test, so each test sets the
        /// service's data it relies on.
        /// </summary>
        static void WriteService(string file, string json) => File.WriteAllText(Path.Combine(StandIns.EmnDir, file), json);

        /// <summary>
        /// user_id is interpolated without quotes, so the numeric id stays a JSON number; each
        /// report holds one prescription with two medicines, both under rp_no 1.
        /// </summary>
        static string Report(int id, object userId, string date) =>
            $"{{\"medicine_report_id\":{id},\"user_id\":{userId},\"dispensing_date\":\"{date}\",\"pharmacy_name\":\"みどり薬局\",\"medical_institution_name\":\"中央病院\"," +
            "\"prescriptions\":[{\"usage_name\":\"1日3回毎食後\",\"formula_records\":[{\"doctor_name\":\"佐藤一郎\",\"department_name\":\"内科\"}]," +
            "\"medicines\":[{\"rp_no\":1,\"medicine_type\":1,\"medicine_code\":\"620000001\",\"medicine_name\":\"カロナール錠200\"}," +
            "{\"rp_no\":1,\"medicine_type\":1,\"medicine_code\":\"620000002\",\"medicine_name\":\"ムコダイン錠250\"}]}]}";

        /// <summary>
        /// Convert.ToString turns a null cell into "", so empty cells compare as empty strings.
        /// </summary>
        static List<string[]> Rows(Form form, string grid) =>
            ((DataGridView)form.Controls[grid]).Rows.Cast<DataGridViewRow>().Select(r => r.Cells.Cast<DataGridViewCell>().Select(c => Convert.ToString(c.Value)).ToArray()).ToList();

        [Fact]
        public void Login_WrongPasswordAsksAgain_AndTheAddressIsKept()
        {
            string refused = null, keptEmail = null;
            // autoLogin is false, so only this handler answers the dialog: the first tick, with no
            // message yet, submits a wrong password and keeps the timer; a later tick sees the
            // refusal, records it and signs in properly.
            string ok = Ui.Run(() =>
            {
                Ui.When("LoginForm", f =>
                {
                    if (f.Controls["lblMessage"].Text == "") { Ui.Login(f, "wrong"); return false; }
                    refused = f.Controls["lblMessage"].Text;
                    Ui.Login(f, StandIns.Password);
                    return true;
                });
                return Task.FromResult(EmnProvider.EnsureReLogin("（続き）"));
            }, false);
            Assert.Equal("ID・パスワードに一致する情報がありません", refused);
            // A successful re-login is expected to return an empty string.
            Assert.Equal("", ok);

            string cancelled = Ui.Run(() =>
            {
                // The e-mail box must still hold the address used before; cancelling is expected
                // to return a message ending with the text passed in.
                Ui.When("LoginForm", f => { keptEmail = f.Controls["txtEmail"].Text; Ui.Click(f, "btnCancel"); return true; });
                return Task.FromResult(EmnProvider.EnsureReLogin("（続き）"));
            }, false);
            Assert.Equal(StandIns.Email, keptEmail);
            Assert.EndsWith("（続き）", cancelled);

            // A stored login whose password has gone stale: one sign-in through the dialog is enough.
            StandIns.Sql("UPDATE [M_EPARKお薬手帳連携_ログイン情報] SET [メールアドレス] = @p0, [パスワード] = @p1, [施設コード] = @p2", StandIns.Email, "stale", StandIns.ClientCode);
            string key = Resident("山田", "一郎");
            Form first = null;
            bool askedAgain = false;
            var linked = Ui.Run(() =>
            {
                Ui.When("LoginForm", f =>
                {
                    // The first dialog gets the right password; later ticks that still find that
                    // same form do nothing, and only a different form means a second prompt, which
                    // is cancelled and recorded.
                    if (first == null) { first = f; Ui.Login(f, StandIns.Password); return false; }
                    if (f == first) return false;
                    askedAgain = true;
                    Ui.Click(f, "btnCancel");
                    return true;
                });
                return EmnProvider.AddUser(key);
            }, false);
            Assert.False(askedAgain);
            Assert.Equal(EmnResultCode.Success, linked.Result);
        }

        [Fact]
        public void AddUser_LinksTheResident_DeleteUserUnlinks()
        {
            string key = LinkedResident("山田", "花子");
            string member = EmnProvider.GetMemberId(key);
            Assert.StartsWith("EM", member);
            // users.json is the service's user file in EmnDir, so the new member's surname must
            // appear there.
            Assert.Contains("山田", File.ReadAllText(Path.Combine(StandIns.EmnDir, "users.json")));

            Assert.Equal(EmnResultCode.Success, Ui.Run(() => EmnProvider.DeleteUser(key)).Result);
            // After unlinking, GetMemberId returns "" while GetMemberIdAll still finds the old
            // member id; deleting a second time is expected to fail.
            Assert.Equal("", EmnProvider.GetMemberId(key));
            Assert.Equal(member, EmnProvider.GetMemberIdAll(key));
            Assert.DoesNotContain(member, File.ReadAllText(Path.Combine(StandIns.EmnDir, "users.json")));
            Assert.Equal(EmnResultCode.Error, Ui.Run(() => EmnProvider.DeleteUser(key)).Result);
        }

        [Fact]
        public void GetMedicineReport_StoresTheResidentsReportsOfTheYear()
        {
            string key = LinkedResident("鈴木", "一郎");
            object userId = UserId(key);
            // Report 9101 is dated 2024-05-01 and 9102 2023-12-01; fetching with 2024-06-01 must
            // store 9101 and not 9102.
            WriteService("reports.json", "[" + Report(9101, userId, "2024-05-01") + "," + Report(9102, userId, "2023-12-01") + "]");
            // Leaflet data covers only 620000001, so 620000002 stays without one and the result
            // carries the partial-failure message.
            WriteService("sioris.json", "[{\"medicine_type\":1,\"medicine_code\":\"620000001\",\"product_name\":\"カロナール錠200\",\"efficacy\":\"解熱鎮痛\"}]");

            var result = Ui.Run(() => EmnProvider.GetMedicineReport(key, new DateTime(2024, 6, 1)));

            Assert.Equal(EmnResultCode.Success, result.Result);
            Assert.Equal("ただし、一部のくすりのしおり情報は正しく取得できませんでした。", result.Message);
            Assert.Equal("2024/05/01", EmnProvider.GetLatestDate(key));
            Assert.Equal("みどり薬局", StandIns.Sql("SELECT [調剤薬局名称] FROM [T_EPARKお薬手帳連携_お薬手帳詳細情報] WHERE [お薬手帳ID] = 9101"));
            Assert.Null(StandIns.Sql("SELECT [お薬手帳ID] FROM [T_EPARKお薬手帳連携_お薬手帳詳細情報] WHERE [お薬手帳ID] = 9102"));
            Assert.Equal("1日3回毎食後", StandIns.Sql("SELECT [用法名称] FROM [T_EPARKお薬手帳連携_処方箋情報] WHERE [お薬手帳ID] = 9101 AND [RP番号] = 1"));
            Assert.Equal("佐藤一郎", StandIns.Sql("SELECT [医師氏名] FROM [T_EPARKお薬手帳連携_処方医師情報] WHERE [お薬手帳ID] = 9101"));
            // Both medicines of report 9101 must be stored as separate rows.
            Assert.Equal(2, Convert.ToInt32(StandIns.Sql("SELECT COUNT(*) FROM [T_EPARKお薬手帳連携_薬剤情報] WHERE [お薬手帳ID] = 9101")));
            Assert.Equal("解熱鎮痛", StandIns.Sql("SELECT [効能] FROM [T_EPARKお薬手帳連携_くすりのしおり情報] WHERE [お薬手帳ID] = 9101 AND [薬品コード] = '620000001'"));

            // A resident never linked has no user id, so fetching for them is expected to return
            // Error.
            Assert.Equal(EmnResultCode.Error, Ui.Run(() => EmnProvider.GetMedicineReport(Resident("未連携", "者"), new DateTime(2024, 6, 1))).Result);
        }

        [Fact]
        public void GetMedicineReports_StoresEveryLinkedResidentsReports()
        {
            string first = LinkedResident("田中", "一"), second = LinkedResident("田中", "二");
            // Each resident gets one report of their own, so the latest dates show both were
            // stored by a single call.
            WriteService("reports.json", "[" + Report(9201, UserId(first), "2024-02-01") + "," + Report(9202, UserId(second), "2024-03-01") + "]");
            WriteService("sioris.json", "[]");

            var result = Ui.Run(() => EmnProvider.GetMedicineReports(new DateTime(2024, 1, 1)));

            Assert.Equal(EmnResultCode.Success, result.Result);
            Assert.Equal("2024/02/01", EmnProvider.GetLatestDate(first));
            Assert.Equal("2024/03/01", EmnProvider.GetLatestDate(second));
        }

        [Fact]
        public void PharmacyAdd_AppliesToThePharmacy_AndThePharmacyListShowsIt()
        {
            string key = LinkedResident("高橋", "花");
            var messages = new List<string>();
            Ui.Run(() =>
            {
                // Each tick selects the resident in the combo box and, once a message has
                // appeared, records it; the first attempt uses shop id S999, which is absent from
                // the fixture's pharmacies.json, and the second S001, after which the form is
                // closed.
                Ui.When("PharmacyAddForm", f =>
                {
                    var user = (ComboBox)f.Controls["cmbUser"];
                    // UserId returns an object, so its ToString is compared with the combo item's
                    // string key.
                    user.SelectedItem = user.Items.Cast<KeyValuePair<string, string>>().First(i => i.Key == UserId(key).ToString());
                    if (messages.Count > 0 || f.Controls["lblMessage"].Text != "") messages.Add(f.Controls["lblMessage"].Text);
                    if (messages.Count == 2) { Ui.Click(f, "btnClose"); return true; }
                    f.Controls["txtShopId"].Text = messages.Count == 0 ? "S999" : "S001";
                    f.Controls["txtPatientNumber"].Text = "P-1";
                    Ui.Click(f, "btnRegist");
                    return false;
                });
                EmnProvider.ShowPharmacyAddForm();
                return Task.FromResult(0);
            });
            Assert.Equal(new[] { "存在しない薬局店舗ID", "登録しました。" }, messages);

            List<string[]> rows = null;
            var shown = Ui.Run(() =>
            {
                Ui.When("PharmacyListForm", f => { rows = Rows(f, "dgvPharmacy"); Ui.Click(f, "btnClose"); return true; });
                return EmnProvider.ShowPharmacyListForm(key);
            });
            Assert.Equal(EmnResultCode.Success, shown.Result);
            // Shop name さくら薬局 comes from the fixture's pharmacy list, and a new application shows
            // status 申請中.
            Assert.Equal(new[] { "S001", "さくら薬局", "P-1", "申請中" }, rows.Single());
            Assert.Equal(EmnResultCode.Error, Ui.Run(() => EmnProvider.ShowPharmacyListForm(Resident("未連携", "者"))).Result);
        }

        [Fact]
        public void MedicineNoteList_ShowsTheStoredNotesNewestFirst()
        {
            string key = Resident("伊藤", "実");
            // The user row is inserted directly with user id 99301, so no service call or login is
            // involved.
            StandIns.Sql("INSERT INTO [M_EPARKお薬手帳連携_ユーザー情報] ([FK_利用者], [ユーザーID], [EPARK会員ID]) VALUES (@p0, 99301, 'EM99301')", key);
            // The notes go in oldest first, January then April, so the expected order of the grid
            // shows it sorts them itself.
            foreach (var note in new[] { new object[] { 9301, new DateTime(2024, 1, 10), "北薬局" }, new object[] { 9302, new DateTime(2024, 4, 20), "南薬局" } })
                StandIns.Sql("INSERT INTO [T_EPARKお薬手帳連携_お薬手帳詳細情報] ([お薬手帳ID], [ユーザーID], [調剤年月日], [調剤薬局名称]) VALUES (@p0, 99301, @p1, @p2)", note);

            List<string[]> rows = null;
            Ui.Run(() =>
            {
                Ui.When("MedicineNoteListForm", f => { rows = Rows(f, "dgvMedicineNote"); Ui.Click(f, "btnClose"); return true; });
                EmnProvider.ShowMedicineNoteListForm(key);
                return Task.FromResult(0);
            });
            // The first column holds the dispensing date as yyyy/MM/dd, newest first.
            Assert.Equal(new[] { "2024/04/20", "2024/01/10" }, rows.Select(r => r[0]));
            Assert.Equal("南薬局", rows[0][1]);
        }
    }
}
