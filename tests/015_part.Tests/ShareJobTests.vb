Imports System.IO
Imports Xunit

''' <summary>
''' 経過記録 shared to the timeline service (009) from the care-record screen: the screen's 経過記録 button opens
''' the dialog, its share button posts the note to the resident's timeline on the web stand-in, then saves it.
''' </summary>
Public Class ShareJobTests
    Implements IDisposable
    ' The message boxes and dialogs shown, answered with their first button (Yes, OK).
    Private mBoxes As New List(Of String)
    Private closer As New Timer With {.Interval = 200}
    ''' <summary>The timeline service's data folder (the web stand-in's, started from this build).</summary>
    Private Shared ReadOnly McsDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "WebServer", "bin", "Debug", "data", "mcs"))

    Private Sub Start(Optional seed As String = "")
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf & seed) & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        fc_.s_DB名からエディションを再設定()
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        fc.IsUnitTesting = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
        closer.Enabled = True
    End Sub

    ''' <summary>Leaves the program as its start does, on the TOP screen.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        fc.IsUnitTesting = False
        RunTOP画面.Top画面_Show()
    End Sub

    ''' <summary>The posts that the timeline service keeps for the resident's timeline TL-015.</summary>
    Private Shared Function Timeline() As List(Of Newtonsoft.Json.Linq.JToken)
        Dim file = Path.Combine(McsDir, "messages.json")
        If Not IO.File.Exists(file) Then Return New List(Of Newtonsoft.Json.Linq.JToken)
        Return Newtonsoft.Json.Linq.JArray.Parse(IO.File.ReadAllText(file)).Where(Function(m) CStr(m("timeline_id")) = "TL-015").ToList
    End Function

    <Fact>
    Public Sub ProgressNote_SharedFromItsDialog_IsPostedToTheTimelineAndSaved()
        Start("Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[職種_介護員],[McsLoginAppId],[McsLoginAppPass]) Values ('S1',N'山田',N'花子','pw','1','mcs-015','pass-015')" & vbLf &
              "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日],[McsUserUid]) Values ('KY1',N'佐藤',N'一郎','1',N'男','1940-01-01','U-015')" & vbLf &
              "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類]) Values ('101.1','KY1','" & Date.Today.AddDays(1 - Date.Today.Day).ToString("yyyy-MM-dd") & "','" & Date.Today.AddDays(20).ToString("yyyy-MM-dd") & "','特養用','個室')")
        Directory.CreateDirectory(McsDir)
        File.WriteAllText(Path.Combine(McsDir, "accounts.json"), "[{""loginAppId"":""mcs-015"",""loginAppPass"":""pass-015"",""name"":""山田 花子"",""stationId"":""ST15""}]")
        File.WriteAllText(Path.Combine(McsDir, "users.json"), "[{""userUidField"":""U-015"",""nameField"":""佐藤 一郎"",""stationId"":""ST15"",""project"":{""timeline_c1_idField"":""TL-015"",""timeline_c2_idField"":""TL-015B""}}]")
        Assert.True(RunTOP画面.Isパスワード一致("S1", "pw"))
        Dim before = Timeline().Count
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0)
        Dim f = CType(Run.クライアントForm, fケア記録)

        Dim seen As New HashSet(Of Form)
        AddHandler closer.Tick, Sub()
                                    For Each m In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal AndAlso Not seen.Contains(x)).ToList
                                        seen.Add(m)
                                        If TypeOf m Is dケア記録_経過記録 Then
                                            Dim d = CType(m, dケア記録_経過記録)
                                            d.BeginInvoke(Sub()
                                                              d.txt分類.Text = "食事" : d.txt内容.Text = "完食されました"
                                                              d.btnMcs共有登録.PerformClick()
                                                          End Sub)
                                        ElseIf m.Name = "AddTimeline" Then
                                            m.BeginInvoke(Sub() CType(m.Controls("btnPost"), Button).PerformClick())
                                        Else
                                            mBoxes.Add(If(CStr(m.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(m)), m.Text))
                                            m.Controls.OfType(Of Button).First.PerformClick()
                                        End If
                                    Next
                                End Sub
        mFirstCare_共通情報.Selected利用者Key = "KY1"
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
        ' the screen's button as the user clicks it, also while the frame another test class left is hidden (PerformClick needs it shown)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.btn経過記録, {EventArgs.Empty})

        Dim posts = Timeline()
        Assert.Equal(before + 1, posts.Count)
        Dim posted = posts.Last
        Assert.Equal("【分類】" & vbCrLf & "食事" & vbCrLf & vbCrLf & "完食されました", CStr(posted("commentField")))
        Assert.Equal("山田 花子", CStr(posted("writeUserNameField")))
        Dim row = f.pnl表示部_内.Controls.OfType(Of ケア記録行表示Ctl).First
        Assert.Contains("完食されました", row.rtxt内容.Text)
    End Sub
End Class
