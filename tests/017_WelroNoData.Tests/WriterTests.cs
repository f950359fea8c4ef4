/*
 * Checks the output helpers in WelroNo.Data. CsvWriter takes header titles from CsvHeader or the
 * property name and skips CsvIgnore properties. HtmlWriter renders a corporation and its offices
 * into an HTML file, and TextValidator applies its format rules. Utf8Hex turns text into hex and
 * back.
 */
using System.Collections.Generic;
using System.IO;
using System.Text;
using WelroNo.Data;
using WelroNo.Data.Db.Entities;
using WelroNo.Data.Form;
using Xunit;

public class WriterTests
{
    public class Row
    {
        [CsvHeader("名前")] public string Name { get; set; }
        public string Note { get; set; }
        [CsvIgnore] public string Hidden { get; set; }
    }

    [Fact]
    public void CsvWriter_WritesHeaderTitlesAndEscapedRows()
    {
        // Hidden is dropped, the comma forces quotes, the inner quote is doubled and the null Note
        // becomes an empty field.
        var rows = new List<Row> { new Row { Name = "山田", Note = "a,b", Hidden = "x" }, new Row { Name = "x\"y" } };
        string csv = new CsvWriter(new UTF8Encoding(false)).WriteToString(rows);
        // Writing "\r\n" for Environment.NewLine makes the expected text hold on both Windows and
        // Unix.
        Assert.Equal("名前,Note\r\n山田,\"a,b\"\r\n\"x\"\"y\",\r\n", csv.Replace(System.Environment.NewLine, "\r\n"));
        // Passing false leaves out the header line.
        Assert.Equal("山田,\"a,b\"", new CsvWriter(new UTF8Encoding(false)).WriteToString(rows.GetRange(0, 1), false).TrimEnd());
    }

    [Fact]
    public void HtmlWriter_WritesReceiptWithCorporationAndOffices()
    {
        string path = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() + ".html");
        var corp = new Corporation { CorporationName = "社会福祉法人テスト", Prefecture = "東京都" };
        var office = new Office { Title = "テスト事業所", OfficeNumber = "1370000001" };
        // The deadline is passed in directly and printed between ※※ marks.
        new HtmlWriter(corp).WriteToHtml(path, new List<Office> { office }, "2026年12月", "2026年11月30日");
        string html = File.ReadAllText(path);
        File.Delete(path);
        Assert.Contains("社会福祉法人テスト", html);
        Assert.Contains("事業所情報 - テスト事業所", html);
        Assert.Contains("1370000001", html);
        Assert.Contains("※※2026年11月30日必着※※", html);
    }

    [Fact]
    public void TextValidator_Rules()
    {
        // A phone number needs its hyphens, and a postal code needs its hyphen.
        Assert.True(TextValidator.IsTelephoneNumber("03-1234-5678"));
        Assert.False(TextValidator.IsTelephoneNumber("0312345678"));
        Assert.True(TextValidator.IsZipCode("123-4567"));
        Assert.False(TextValidator.IsZipCode("1234567"));
        // Lower-case "kj12" is refused where "KJ12ab" passes.
        Assert.True(TextValidator.IsKokuhorenUserId("KJ12ab"));
        Assert.False(TextValidator.IsKokuhorenUserId("kj12"));
        Assert.True(TextValidator.IsFullKatakana("カタカナ"));
        Assert.True(TextValidator.IsFullKatakana("ヴィラ"));
        Assert.False(TextValidator.IsFullKatakana("かたかな"));
        Assert.True(TextValidator.ExistsHalfKatakana("ｶﾀ"));
        Assert.True(TextValidator.IsAbbreviationCharacter("（株）テスト"));
        Assert.True(TextValidator.IsAbbreviationMachineDependentCharacters("㈱テスト"));
        Assert.False(TextValidator.ExistsKanji(null));
    }

    [Fact]
    public void Utf8Hex_RoundTripsAndRejectsBadHex()
    {
        // Each UTF-8 byte becomes two lower-case hex digits: "あ" is three bytes, so six digits.
        Assert.Equal("410a", Utf8Hex.Encode("A\n"));
        Assert.Equal("e38182", Utf8Hex.Encode("あ"));
        Assert.Equal("あA", Utf8Hex.Decode("e3818241"));
        // Text that is not hex decodes to "", and null encodes to "".
        Assert.Equal("", Utf8Hex.Decode("zz"));
        Assert.Equal("", Utf8Hex.Encode(null));
    }
}
