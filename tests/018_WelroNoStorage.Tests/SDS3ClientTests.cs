/*
 * Checks that SDS3Client uploads text as a file under the bucket's folder in the local S3 data
 * directory, and that uploading to a bucket whose folder does not exist throws AmazonS3Exception.
 */
using System;
using System.IO;
using Amazon.S3;
using WelroNo.Storage;
using Xunit;

// Needs the web stand-in running with its default data folder: mono stubs/WebServer/bin/Debug/WebServer.exe
public class SDS3ClientTests
{
    static readonly string S3Data = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
        "../../../../stubs/WebServer/bin/Debug/data/s3"));

    [Fact]
    public void UploadText_PutsTheCsvIntoTheBucket()
    {
        Directory.CreateDirectory(Path.Combine(S3Data, "test-bucket"));
        Assert.True(SDS3Client.CheckS3Connection());
        // A fresh GUID per run keeps keys from colliding, while the non-ASCII name and CRLF
        // content check that both arrive byte-for-byte.
        string key = "法人_" + Guid.NewGuid().ToString("N") + ".csv";
        new SDS3Client("test-bucket", "pool").UploadText(key, "法人名,事業所番号\r\nテスト,1370000001\r\n");
        string file = Path.Combine(S3Data, "test-bucket", key);
        Assert.Equal("法人名,事業所番号\r\nテスト,1370000001\r\n", File.ReadAllText(file));
        // This runs only if the assertion passes, so a failed run leaves the file behind.
        File.Delete(file);
    }

    [Fact]
    public void UploadText_ReportsAnUploadError()
    {
        // This assumes no "no-such-bucket" folder exists in the data directory.
        Assert.Throws<AmazonS3Exception>(() => new SDS3Client("no-such-bucket", "pool").UploadText("a.csv", "x"));
    }
}
