/*
 * Checks the registration wizard's logic without its pages. The office and corporation view models
 * validate their own fields. NextPageCommand's private steps, reached by reflection, turn a
 * corporation and its offices into CSV rows and upload them into the web server's bucket folder.
 * Step05PageViewModel writes the same data out as an HTML file.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using WelroNo.Commands;
using WelroNo.Data.Db.Entities;
using WelroNo.Data.Form;
using WelroNo.ViewModels;
using Xunit;

// The wizard's pages and commands use WPF, which Mono lacks: these tests run the view models and the
// next-button command's own steps that touch no WPF type. The upload needs the web stand-in running
// with its default data folder: mono stubs/WebServer/bin/Debug/WebServer.exe
public class WizardTests
{
    // Under Mono, System.Web's HttpUtility (the result page's HtmlWriter) swaps the app's config for a web
    // config that lacks appSettings: the S3 setting is read before any test runs.
    static WizardTests()
    {
        System.Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(typeof(WelroNo.Storage.SDS3Client).TypeHandle);
    }

    /// <summary>
    /// Builds an office that passes validation; area class index 1 maps to "1級地" and prefecture
    /// index 13 to "東京都".
    /// </summary>
    static OfficeDetailViewViewModel Office(string number)
    {
        return new OfficeDetailViewViewModel
        {
            InHouseOfficeNumberList = new List<string> { "1370000001", "1370000002" },
            OfficeName = "テスト事業所" + number, OfficeNameKana = "テストジギョウショ", OfficeNumber = number, KokuhorenUserId = "KJ0001",
            SelectedAreaClassIndex = 1, RepresentativeLastName = "山田", RepresentativeLastNameKana = "ヤマダ",
            RepresentativeFirstName = "花子", RepresentativeFirstNameKana = "ハナコ", TelephoneNumber = "03-1234-5678",
            ZipCode = "100-0001", SelectedPrefecturesIndex = 13, City = "千代田区", Address = "千代田1-1"
        };
    }

    static Corporation Corp(string name)
    {
        return new Corporation
        {
            CorporationName = name, CorporationNameKana = "テストホウジン", RepresentativeLastName = "山田", RepresentativeLastNameKana = "ヤマダ",
            RepresentativeFirstName = "太郎", RepresentativeFirstNameKana = "タロウ", TelephoneNumber = "03-1234-5678", ZipCode = "100-0001",
            Prefecture = "東京都", City = "千代田区", Address = "千代田1-1"
        };
    }

    [Fact]
    public void Office_IsValidatedFieldByFieldAndAgainstTheInHouseOfficeNumbers()
    {
        var office = Office("1370000001");
        Assert.True(office.Validate());
        Assert.Equal("1級地", office.ToOffice().AreaClass.Name);
        Assert.Equal("東京都", office.ToOffice().Prefecture.Name);

        // A number missing from InHouseOfficeNumberList fails; once the list is emptied the same
        // ten-digit number passes, so the list is checked only while it has entries.
        office.OfficeNumber = "1370000009";
        Assert.False(office.Validate());
        // This nine-digit number fails even with the emptied list.
        office.OfficeNumber = "137000000";
        office.InHouseOfficeNumberList = new List<string>();
        Assert.False(office.Validate());
        office.OfficeNumber = "1370000009";
        Assert.True(office.Validate());

        // A blank model fails, and Validate sets ValidateOnce.
        var blank = new OfficeDetailViewViewModel();
        Assert.False(blank.Validate());
        Assert.True(blank.ValidateOnce);
    }

    [Fact]
    public void Corporation_MarksEachInvalidInput()
    {
        // Hiragana kana and a phone number without hyphens are both errors, while the name is
        // accepted.
        var corp = new CorporationViewModel { CorporationName = "テスト法人", CorporationNameKana = "てすと", TelephoneNumber = "0312345678" };
        // The IDataErrorInfo indexer gives null for a valid property and a message otherwise.
        var errors = (System.ComponentModel.IDataErrorInfo)corp;
        Assert.True(corp.HasError);
        Assert.Null(errors["CorporationName"]);
        Assert.NotNull(errors["CorporationNameKana"]);
        Assert.NotNull(errors["TelephoneNumber"]);
        corp.CorporationNameKana = "テストホウジン";
        corp.TelephoneNumber = "03-1234-5678";
        // An empty fax number is accepted.
        corp.FaxNumber = "";
        Assert.False(corp.HasError);
    }

    [Fact]
    public void NextStep_BuildsOneCsvRowPerOfficeAndUploadsIt()
    {
        // The bucket folder lies under the web server's data folder, four levels up from the test
        // output folder.
        string bucket = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/WebServer/bin/Debug/data/s3/example-register-bucket"));
        Directory.CreateDirectory(bucket);
        // The GUID makes the name unique, so the one-file lookup below finds only this run's CSV.
        string name = "テスト法人" + Guid.NewGuid().ToString("N");
        var offices = new OfficeDetailViewViewModelList { Office("1370000001"), Office("1370000002") };
        Assert.True(WelroNo.Storage.SDS3Client.CheckS3Connection());
        var command = new NextPageCommand();
        // One record per office, in list order; the month is passed as text.
        var records = (List<CsvRecord>)Step("CreateCSVData").Invoke(command, new object[] { Corp(name), offices, "2026年04月" });
        Assert.Equal(new[] { "1370000001", "1370000002" }, records.Select(r => r.OfficeNumber));
        Assert.True((bool)Step("UploadData").Invoke(command, new object[] { name, records }));

        // The upload names the file after the corporation followed by "_", and Single fails unless
        // exactly one such file exists.
        string file = Directory.GetFiles(bucket, name + "_*.csv").Single();
        string csv = File.ReadAllText(file);
        File.Delete(file);
        Assert.Contains("事業所番号", csv);
        Assert.Contains(name, csv);
        Assert.Contains("テスト事業所1370000002", csv);
        // The month text becomes the first day of that month, written in the local short date
        // format.
        Assert.Contains(new DateTime(2026, 4, 1).ToShortDateString(), csv);
    }

    static MethodInfo Step(string name)
    {
        // Finds non-public instance methods only, which is how the private steps are reached.
        return typeof(NextPageCommand).GetMethod(name, BindingFlags.NonPublic | BindingFlags.Instance);
    }

    [Fact]
    public void ResultPage_WritesTheApplicationAsHtml()
    {
        // Returns the path of the file it wrote; the deadline printed is the last day of the month
        // before the given one.
        string path = new Step05PageViewModel().WriteHtmlFile(Corp("テスト法人"), new OfficeDetailViewViewModelList { Office("1370000001") }, "2026年04月");
        string html = File.ReadAllText(path);
        File.Delete(path);
        Assert.Contains("テスト法人", html);
        Assert.Contains("事業所情報 - テスト事業所1370000001", html);
        Assert.Contains("1級地", html);
        Assert.Contains("※※2026年03月31日必着※※", html);
    }
}
