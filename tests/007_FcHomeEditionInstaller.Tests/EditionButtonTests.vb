Imports System.IO
Imports System.Text
Imports System.Threading
Imports Xunit

Public Class EditionButtonTests
    Private Shared Function Run(file As String, args As String) As String
        Dim psi As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Encoding.UTF8}
        psi.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        Using p = Process.Start(psi)
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    ''' <summary>Starts the installer from a copy of its folder, clicks one edition button and reads the ini it leaves.</summary>
    <Theory>
    <InlineData("グループホーム版", "GH")>
    <InlineData("特定施設版", "特定施設")>
    <InlineData("地域密着型特定施設版", "地特")>
    <InlineData("特養版", "特養")>
    <InlineData("地域密着型特養版", "小特")>
    <InlineData("老健版", "老健")>
    <InlineData("介護医療院版", "医療院")>
    Public Sub Button_WritesItsEditionIntoTheIniBesideTheProgram(button As String, edition As String)
        Dim src = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../007_FcHomeEditionInstaller/src/bin/Debug"))
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(src, "*.*")
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        Dim psi As New ProcessStartInfo("mono", "FcHomeEditionInstaller.exe") With {.UseShellExecute = False, .WorkingDirectory = dir}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(psi)
            ' The button is found by its text in the X window tree, then clicked at its absolute position.
            Dim pos As Text.RegularExpressions.Match = Nothing
            For i = 1 To 60
                pos = Text.RegularExpressions.Regex.Match(Run("xwininfo", "-root -tree"), """" & button & """:.*\+(\d+)\+(\d+)\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If pos.Success Then Exit For
                Thread.Sleep(500)
            Next
            Assert.True(pos.Success)
            ' A busy machine may take the first click before the window answers: click again until it ends.
            ' Other tests' windows may share the display: the installer's window is raised before each click, and the
            ' button is found again each time (a centred form may still move after its button first shows).
            For i = 1 To 20
                Dim tree = Run("xwininfo", "-root -tree")
                Dim now = Text.RegularExpressions.Regex.Match(tree, """" & button & """:.*\+(\d+)\+(\d+)\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If now.Success Then pos = now
                Dim form = Text.RegularExpressions.Regex.Match(tree, "^\s*(0x[0-9a-f]+) ""[^""]*製品選択""", Text.RegularExpressions.RegexOptions.Multiline)
                If form.Success Then Run("xdotool", "windowraise " & form.Groups(1).Value)
                Run("xdotool", String.Format("mousemove {0} {1} click 1", CInt(pos.Groups(1).Value) + 20, CInt(pos.Groups(2).Value) + 10))
                If p.WaitForExit(3000) Then Exit For
            Next
            Assert.True(p.HasExited)
            Assert.Equal(0, p.ExitCode)
        End Using
        Dim ini = Directory.GetFiles(dir).Single(Function(f) Path.GetFileName(f).ToUpper() = "FIRSTCARE.INI")
        Assert.Contains("db=FirstCareV7_" & edition, File.ReadAllText(ini, Encoding.Default))
        Assert.Contains("FirstCareV7S.exe", File.ReadAllText(Directory.GetFiles(dir, "*.lnk").Single()))
    End Sub
End Class
