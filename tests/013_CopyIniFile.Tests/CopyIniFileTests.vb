' Runs the CopyIniFile program as its own process from a folder under a fresh temporary root, then
' inspects the FirstCare.ini left in that folder. NewRoot lays down a FirstCareVer6 folder whose
' ini mixes keys that must be carried over with [MSEE] and [最終使用者] values that must not be.
' RunFrom copies the built program into the chosen folder, starts it and waits. The first test
' expects the version-6 keys merged in beside the new [MSEE] and a viewer.ini created; the second
' expects no ini when FirstCareVer6 is missing or the program runs from a folder named Other.
Imports System.IO
Imports System.Text
Imports Xunit

Public Class CopyIniFileTests
    ''' <summary>Copies the program into root\newFolder and runs it from there, as an installer does.</summary>
    Private Shared Function RunFrom(root As String, newFolder As String) As String
        Dim exeDir = Path.Combine(root, newFolder)
        Directory.CreateDirectory(exeDir)
        Dim exe = Path.Combine(exeDir, "CopyIniFile.exe")
        ' Overwrites any copy left by an earlier run, so each start uses the assembly built with
        ' the tests.
        File.Copy(Reflection.Assembly.Load("CopyIniFile").Location, exe, True)
        Dim psi As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        ' Mono's path mapping, so backslashes and differing letter case in file paths still
        ' resolve.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(psi)
            ' Waits at most 60 seconds; after a timeout the asserts run on whatever is on disk by
            ' then.
            p.WaitForExit(60000)
        End Using
        Return exeDir
    End Function

    Private Shared Function NewRoot() As String
        ' A random folder under temp gives each test its own root, so runs cannot see each other's
        ' files.
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(root, "FirstCareVer6"))
        ' A comment line, the old db=OLD and id=old that must not reach the new file, and プリンタ=PDF
        ' under [印刷] that must; written in Encoding.Default, the encoding the test reads it back
        ' with.
        File.WriteAllText(Path.Combine(root, "FirstCareVer6", "FirstCare.ini"),
            "; old settings" & vbCrLf & "[MSEE]" & vbCrLf & "db=OLD" & vbCrLf & "[最終使用者]" & vbCrLf & "id=old" & vbCrLf &
            "[印刷]" & vbCrLf & "; comment" & vbCrLf & "プリンタ=PDF" & vbCrLf, Encoding.Default)
        Return root
    End Function

    <Fact>
    Public Sub Start_CopiesVersion6KeysKeepingMseeAndLastUser()
        Dim root = NewRoot()
        Directory.CreateDirectory(Path.Combine(root, "FirstCareVer7"))
        File.WriteAllText(Path.Combine(root, "FirstCareVer7", "FirstCare.ini"), "[MSEE]" & vbCrLf & "db=NEW" & vbCrLf, Encoding.Default)
        Dim dir = RunFrom(root, "FirstCareVer7")
        Dim ini = File.ReadAllText(Path.Combine(dir, "FirstCare.ini"), Encoding.Default)
        Assert.Contains("プリンタ=PDF", ini)
        Assert.Contains("db=NEW", ini)
        Assert.DoesNotContain("OLD", ini)
        Assert.DoesNotContain("id=old", ini)
        ' No line may start with "=": a key with an empty name, as a comment or blank line could
        ' produce, must not be written.
        Assert.DoesNotContain(vbLf & "=", ini)
        Assert.True(File.Exists(Path.Combine(dir, "viewer.ini")))
    End Sub

    <Fact>
    Public Sub Start_StopsWhenTheOldFolderIsMissingOrTheSame()
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' This root is never created, so there is no FirstCareVer6 folder to copy from.
        Assert.False(File.Exists(Path.Combine(RunFrom(root, "FirstCareVer7"), "FirstCare.ini")))
        Assert.False(File.Exists(Path.Combine(RunFrom(NewRoot(), "Other"), "FirstCare.ini")))
    End Sub
End Class
