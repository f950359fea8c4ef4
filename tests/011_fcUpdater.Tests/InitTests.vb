' Checks fcUpdater's AppGlobals: _Init keeping the command line and reading FirstCare.ini, the
' direct-page check on the command line, and a renewed data access reaching a database made by
' SqlStandIn. WriteIni runs before _Init in each test that needs the ini, since _Init reads it
' from beside the program.
Imports System.IO
Imports FCLib
Imports fcUpdater
Imports Xunit

Public Class InitTests
    ''' <summary>Writes FirstCare.ini where the updater looks for it, beside the program.</summary>
    Friend Shared Sub WriteIni(db As String)
        File.WriteAllText(AppGlobals.s文字関係.AddTail(AppGlobals.aシステム関係.実行時のEXEパス(), "\") & "FirstCare.ini",
            "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf, Text.Encoding.Default)
    End Sub

    <Fact>
    Public Sub Init_KeepsTheArgumentsAndReadsTheIniBesideTheProgram()
        WriteIni("UPDTEST")
        AppGlobals._Init()
        Dim args = Environment.GetCommandLineArgs().Skip(1).ToArray()
        ' Eleven entries, however many arguments the runner passed; the first ones must be the
        ' real arguments after the program path.
        Assert.Equal(11, AppGlobals.コマンドライン.Length)
        Assert.Equal(args, AppGlobals.コマンドライン.Take(args.Length).ToArray())
        Assert.Equal("UPDTEST", AppGlobals.IniFc.GetString("MSEE", "db"))
        ' Section and key are given in other cases, so the lookup must ignore case.
        Assert.Equal("SQLEXPRESS", AppGlobals.IniFc.GetString("msee", "INSTANCE"))
    End Sub

    <Fact>
    Public Sub IsDirectPage_TrueOnlyForADispatchArgument()
        Dim major As en.タブボタン_番号, minor As en.タブシート_番号
        ' Only the -DISPATCH argument makes the check true; 利用者情報.1 gives the 利用者情報 tab and the
        ' 利用者情報_TOP sheet.
        AppGlobals.コマンドライン = {"-u1", "-DISPATCH利用者情報.1", Nothing}
        Assert.True(AppGlobals._Is直接ページ指定(major, minor))
        Assert.Equal(en.タブボタン_番号.利用者情報, major)
        Assert.Equal(en.タブシート_番号.利用者情報_TOP, minor)
        AppGlobals.コマンドライン = {"-u1", Nothing}
        ' Without a -DISPATCH argument the result is False.
        Assert.False(AppGlobals._Is直接ページ指定(major, minor))
    End Sub

    <Fact>
    Public Sub AdoObjReNew_KeepsOneRowIn管理情報()
        Dim db = SqlStandIn.NewDatabase("UPD", SqlStandIn.DDL())
        WriteIni(db)
        AppGlobals._Init()
        AppGlobals._AdoObj_ReNew()
        AppGlobals.AdoObj.GetRs_Update("管理情報", "")
        Assert.False(AppGlobals.AdoObj.EOF)
        ' The new database's 管理情報 row is reached through the renewed data access, with 登録番号 0.
        Assert.Equal(0, AppGlobals.AdoObj.GetInt("登録番号"))
    End Sub
End Class
