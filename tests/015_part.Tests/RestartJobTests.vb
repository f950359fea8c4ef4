Imports System.IO
Imports Xunit

''' <summary>
''' Programs that 015 starts on Mono: itself again after a clear or a restore, and 請求viewer (BillJobTests). What the tests
''' start is a child of the test host, ended by the test.
''' </summary>
Public Class RestartJobTests
    ''' <summary>The children of the test host whose command line holds name.</summary>
    Friend Shared Function Children(name As String) As List(Of Process)
        Return Process.GetProcesses.Where(Function(p)
                                              Try
                                                  Dim stat = File.ReadAllText("/proc/" & p.Id & "/stat")
                                                  Return stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)(1) = CStr(Process.GetCurrentProcess.Id) AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(name)
                                              Catch ex As IOException
                                                  Return False
                                              End Try
                                          End Function).ToList
    End Function

    Friend Shared Sub EndChildren(name As String)
        For Each p In Children(name)
            p.Kill() : p.WaitForExit(5000)
        Next
    End Sub

    ''' <summary>Waits up to two minutes for an X window whose name (a form's Text) holds title.</summary>
    Friend Shared Function WindowShown(title As String) As Boolean
        For i = 1 To 240
            Dim psi As New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
            psi.EnvironmentVariables("LC_ALL") = "C.UTF-8"
            Using x = Process.Start(psi)
                If x.StandardOutput.ReadToEnd.Contains(title) Then Return True
            End Using
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

    <Fact>
    Public Sub Restart_StartsTheProgramAgainWithItsUser()
        ' The clear (c維持管理_データクリア) and the restore (c維持管理_TOP画面) start "<exe folder>\<exe name> -u<user>"
        ' and end this process; the test host's name is not the program's, so the program's name is given here.
        fc.aシステム関係.プログラムの起動(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("FirstCareV7S") & " -uadmin", False, AppWinStyle.NormalFocus)
        Try
            Assert.Single(Children("FirstCareV7S.exe" & vbNullChar & "-uadmin"))
            Assert.True(WindowShown("にログイン")) ' its login dialog
        Finally
            EndChildren("FirstCareV7S.exe")
        End Try
    End Sub
End Class
