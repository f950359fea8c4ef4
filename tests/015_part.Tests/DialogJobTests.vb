Imports Xunit

''' <summary>What Mono shows of a dialog or a sheet's header, opened from the program's start and the screen's own buttons.</summary>
Public Class DialogJobTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Run.メインフレームForm?.Dispose()
        Global.施設版.My.MyProject.Forms._fプログラム開始 = Nothing
    End Sub

    ''' <summary>Starts on a fresh database with staff S1 logged in and resident KY1 staying in room 101 this month.</summary>
    Private Sub Start()
        StartTests.NewDb("FirstCareV7_特養",
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[職種_介護員],[有効フラグ]) Values ('S1',N'山田',N'花子','pw','1','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('KY1',N'佐藤',N'一郎','1',N'男','1940-01-01')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類]) Values ('101.1','KY1','" &
            Date.Today.AddDays(1 - Date.Today.Day).ToString("yyyy-MM-dd") & "','" & Date.Today.AddDays(20).ToString("yyyy-MM-dd") & "','特養用','個室')")
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        Assert.True(RunTOP画面.Isパスワード一致("S1", "pw"))
        Dispose()
        Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
    End Sub

    <Fact>
    Public Sub CareRecordDialog_OpenedFromCareRecords_HasItsSaveAndCloseInsideItsClientArea()
        Start()
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0)
        Dim f = CType(Run.クライアントForm, fケア記録)
        Dim client As Rectangle, buttons As Rectangle() = Nothing, boxes As New List(Of String)
        Using closer = DailyJobTests.OnModal(Of dケア記録_入浴)(Sub(d)
                                                                 client = d.ClientRectangle
                                                                 buttons = {d.btn保存.Bounds, d.btn閉じる.Bounds}
                                                                 d.btn閉じる.PerformClick()
                                                             End Sub, boxes)
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            f.btn入浴.PerformClick()
        End Using
        Assert.NotNull(buttons)
        ' Mono gives the window no room for its caption when the designer sets it after the border style: 19 px short.
        Assert.All(buttons, Sub(b) Assert.True(client.Contains(b), b.ToString & " outside " & client.ToString))
    End Sub

    <Fact>
    Public Sub Report_OnOpening_ShowsTheDaysDateInItsHeader()
        Start()
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
        Dim f = CType(Run.クライアントForm, f日常業務_報告連絡)
        Dim 和暦 As New Globalization.JapaneseCalendar
        Assert.Equal({"令和", 和暦.GetYear(Date.Today).ToString("00"), Date.Today.ToString("MM"), Date.Today.ToString("dd"), Date.Today.ToString("dddd", New Globalization.CultureInfo("ja-JP"))},
                     {f.lbl元号.Text, f.lbl年月_年.Text, f.lbl年月_月.Text, f.lbl年月_日.Text, f.lbl年月_曜日.Text})
        ' Mono draws no text in a label lower than its text's line, and the day must not stand over the 「日」 beside it.
        Assert.All({f.lbl年月_年, f.lbl年月_月, f.lbl年月_日}, Sub(l) Assert.True(l.Height >= l.PreferredHeight, l.Name & " " & l.Height & " < " & l.PreferredHeight))
        Dim 日 = f.Controls.OfType(Of Label).Single(Function(l) l.Text = "日")
        Assert.True(f.lbl年月_日.Right <= 日.Left, f.lbl年月_日.Bounds.ToString & " over " & 日.Bounds.ToString)
    End Sub
End Class
