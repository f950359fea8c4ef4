/*
 * Exercises the licence classes through three paths. certify decodes a dash-separated number into
 * a LicenseParamater of edition, contract, service and option flags, and sets NinsyoErrStatus to
 * "" when it decodes and "!Err!" otherwise. isRightLicense separately judges whether the same
 * number is valid for an office number. The cloud-code class makes two-part codes and checks them,
 * handing back the id they carry.
 */
using Xunit;

namespace MelviNo.Tests
{
    public class LicenseTests
    {
        [Fact]
        public void Certify_DecodesEachSegment_AndTheCheckRefusesTheNumber()
        {
            // Built by the layout certify reads; "x" fills every place it does not read, so this is no licence.
            string number = "TCKDK-xxxxxxx-xx3203-1xxxxx-xx1xxx-1119xx-xxxxxx-xxxxxx";
            var c = new LicenseCertification();
            // certify decodes the segments without judging the number, so every flag below is set
            // even though isRightLicense refuses this same number at the end.
            LicenseParamater p = c.certify("0000000000", number);

            Assert.Equal("", c.NinsyoErrStatus);
            Assert.True(p.契約オプション_Isトータルマネジメント && p.契約オプション_Isクラウドサービス && p.契約オプション_Is総合支援事業);
            Assert.True(p.契約タイプ_Is月額契約ユーザ);
            Assert.False(p.契約タイプ_Is一般ユーザ);
            Assert.True(p.製品タイプ_施設_Is特養版);
            // Each index is a service slot opened by the digits in the segments; slot 15 is not
            // among them and stays closed.
            foreach (int i in new[] { 51, 21, 24, 43, 11, 12, 13, 14, 78, 65, 99 })
                Assert.True(p.serviceList[i], "service " + i);
            Assert.False(p.serviceList[15]);
            Assert.False(p.オプション_Is医療訪問看護);
            Assert.True(p.オプション_Is売掛金入金管理 && p.オプション_Is自動引落し認証 && p.オプション_Isヘルパーアサイン認証 && p.オプション_IsFax送信サービス);

            string[] s = number.Split('-');
            // The eight parts go to isRightLicense in segment order, matching its eight segment
            // parameters.
            Assert.False(new LicenseChecker().isRightLicense("0000000000", s[0], s[1], s[2], s[3], s[4], s[5], s[6], s[7]));
        }

        /// <summary>
        /// Each row fails certify: null, empty, and three-segment numbers whose first segment is
        /// one letter short or one letter long.
        /// </summary>
        [Theory]
        [InlineData(null)]
        [InlineData("")]
        [InlineData("TCKD-xxxxxxx-xxxxxx")]
        [InlineData("TCKDKK-xxxxxxx-xxxxxx")]
        public void Certify_MalformedNumber_GivesErr(string number)
        {
            var c = new LicenseCertification();
            LicenseParamater p = c.certify("0000000000", number);
            Assert.Equal("!Err!", c.NinsyoErrStatus);
            // On an error even slot 99 stays closed, whereas trial mode opens it.
            Assert.False(p.serviceList[99]);
        }

        [Fact]
        public void CloudCode_CheckDigit_AcceptsGeneratedCode_RefusesOthers()
        {
            var c = new LicenseCheckCloudCode();
            string[] code = c.generateCloudCode("12345").Split('-');
            string id = "";
            Assert.True(c.Checkクラウドコードの妥当性(code[0], code[1], ref id));
            Assert.Equal("12345", id);

            // Replaces the fourth character with another digit, '0' becoming '1' and anything else
            // '0', so the check no longer matches.
            string wrongDigit = code[1].Substring(0, 3) + (code[1][3] == '0' ? "1" : "0");
            id = "";
            Assert.False(c.Checkクラウドコードの妥当性(code[0], wrongDigit, ref id));
            // A refused code leaves id as it was passed in.
            Assert.Equal("", id);
            // The next two inputs are refused for non-digit characters and for one character too
            // many.
            Assert.False(c.Checkクラウドコードの妥当性(code[0], "5ab" + code[1][3], ref id));
            Assert.False(c.Checkクラウドコードの妥当性(code[0], code[1] + "0", ref id));
        }

        [Theory]
        [InlineData(false, true)]
        [InlineData(true, false)]
        public void Certify_TrialMode_OpensTheEditionsOfficesAndOptions(bool mismatchTrial, bool options)
        {
            // In trial mode certify is called with an empty office and an empty number, and these
            // demo parameters decide the result.
            var demo = new LicenseDemoParamater
            {
                モード_Is体験版 = true,
                モード_Is認証番号不整合による体験版 = mismatchTrial,
                モード_Is特養版 = true,
                認証適用後のサービス種類別自社FK_事業所List = new string[100],
            };
            // Only slot 51 is filled, so slot 51 opens and slot 21 does not; slot 99 opens without
            // being set.
            demo.認証適用後のサービス種類別自社FK_事業所List[51] = "1";
            var c = new LicenseCertification();
            LicenseParamater p = c.certify("", "", demo);

            Assert.True(p.serviceList[51] && p.serviceList[99]);
            Assert.False(p.serviceList[21]);
            // The options open only in the ordinary trial, not in the trial caused by a mismatched
            // number.
            Assert.Equal(options, p.オプション_Is自動引落し認証 && p.オプション_Is売掛金入金管理 && p.オプション_Is医療訪問看護);
            // Trial mode still reports "!Err!", because no number was decoded.
            Assert.Equal("!Err!", c.NinsyoErrStatus);
        }
    }
}
