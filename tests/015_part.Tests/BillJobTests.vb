Imports System.IO
Imports Xunit

''' <summary>The billing jobs (TOP button 請求): a resident's month from the month's results, as the 国保連 claim file and as the resident's invoice.</summary>
Public Class BillJobTests
    Implements IDisposable

    ''' <summary>The caches keep this office when a later test's database has none: they are read again from an empty one.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        StartTests.NewDb("FirstCareV7_特養", "")
        mCashManager.ReloadCashData(True)
        mCashManager.Load自社情報() : mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
    End Sub

    Private Shared Sub Start(seed As String)
        StartTests.NewDb("FirstCareV7_特養",
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名]) Values ('S1',N'山田',N'花子')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分]) Values ('J1','1370000001',N'さくら苑',N'5.その他')" & vbLf &
            "Insert Into [M_登録情報_自社] ([自己_PK_事業所_51],[自己_事業所番号_51]) Values ('J1','1370000001')" & vbLf &
            "Update [K_管理情報] Set [自社情報_更新日] = GETDATE(), [サービス事業所情報_更新日] = GETDATE()" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[生年月日],[性別],[有効フラグ]) Values ('U1',N'佐藤',N'一郎',N'ｻﾄｳ',N'ｲﾁﾛｳ','1940-05-01',N'男','1')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('U1','131003','0000000001',N'要介護３','2024-01-01','2025-12-31')" & vbLf &
            "Insert Into [T_実績管理_月間個人実績_月単位] ([FK_利用者],[対象年月],[PK_メイン],[福祉施設_摘要理由]) Values ('U1',202404,'M1','1')" & vbLf &
            "Insert Into [T_予定管理_提供票_月間] ([FK_メイン],[FK_利用者],[対象年月],[FK_事業所],[サービス種類],[サービスコード],[スケジュール日付_リスト]) Values ('M1','U1',202404,'J1','51','1111','" & New String("5"c, 30) & "00')" & vbLf & seed)
        CType(国保連サービスコード.get介護保険マスタDictionary(), Dictionary(Of String, String()))("51") = {"1111000732 介護福祉施設サービス３"}
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
    End Sub

    <Fact>
    Public Sub MonthsClaim_ForTheKokuhoren_WritesTheClaimFile()
        Start("Insert Into [T_請求管理_請求手順_利用者別] ([作成番号],[FK_利用者],[請求区分_様式２_区分]) Values (1,'U1','1')")
        Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_国保連_データ出力, 0)
        cV4_データ_様式_共通.m交換識別番号("8|False|False|False") = "7181" : cV4_データ_様式_共通.m交換識別番号("200|False|False|False") = "7101"
        Dim 結果 As New List(Of cV4_請求_利用者情報), エラー As New List(Of cデータ_請求手順_利用者別), 国保連 As New List(Of cデータ_請求_国保連)
        c画面_国保連or包括.Calc請求計算_V4(c画面_国保連or包括.en請求計算方法.国保連, New cデータ_請求手順定義 With {.作成番号 = 1, .対象年月 = 202404}, 結果, エラー, 国保連, Nothing)
        Assert.Equal("佐藤 一郎", 結果.Single.氏名)
        Assert.Empty(エラー.SelectMany(Function(e) e.ErrMsg_リスト))
        Assert.True(c画面_国保連or包括.Write請求CSV(c画面_国保連or包括.en請求計算方法.国保連, 国保連))
        Dim lines = File.ReadAllLines(fc.aシステム関係.実行時のEXEパス() & "\請求temp\国保連\J1370000001\HR060401.csv", Text.Encoding.GetEncoding(932))
        ' The office's summary: one claim of 30 days x 732 units at 10.00 yen, 90% from the insurer.
        Assert.Equal("""7101"",""202404"",""1370000001"",""1"",""00"",""01"",""000001"",""00000021960"",""000000219600"",""000000197640"",""000000000000"",""000000021960""", String.Join(",", lines(0).Split(","c).Take(12)))
        Assert.Equal("""7181"",""02"",""202404"",""1370000001"",""00131003"",""0000000001"",""51"",""1111"",0732,30", String.Join(",", lines(2).Split(","c).Take(10)))
    End Sub

    <Fact>
    Public Sub ResidentsInvoice_ChargesTheResidentsShare()
        ' U2 has the same month under a 償還 (reimbursement) restriction: the invoice charges the whole cost.
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名]) Values ('U2',N'鈴木',N'二郎')" & vbLf &
              "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[給付制限_区分1],[給付制限_内容1開始日付]) Values ('U2','131003','0000000002',N'要介護３','2024-01-01','2025-12-31',N'2.償還','2024-01-01')" & vbLf &
              "Insert Into [T_実績管理_月間個人実績_月単位] ([FK_利用者],[対象年月],[PK_メイン]) Values ('U2',202404,'M2')" & vbLf &
              "Insert Into [T_予定管理_提供票_月間] ([FK_メイン],[FK_利用者],[対象年月],[FK_事業所],[サービス種類],[サービスコード],[スケジュール日付_リスト]) Values ('M2','U2',202404,'J1','51','1111','" & New String("5"c, 30) & "00')")
        Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
        Dim job = c画面_国保連or包括.Remake請求JOB_利用者請求データ(202404, {New cデータ_請求手順_利用者別 With {.FK_利用者 = "U1"}, New cデータ_請求手順_利用者別 With {.FK_利用者 = "U2"}})
        Dim calc As New c印刷_利用者請求書
        calc.Exec利用者請求書印刷_請求計算(202404, job, New Dictionary(Of String, Boolean) From {{"51", True}}, True, True)
        Dim 請求書 = c印刷_利用者請求書.請求書データ_リスト(0)
        Assert.Equal(219600, c印刷_利用者請求書.請求書データ_リスト(1).合計_請求額)
        Dim 行 = 請求書.行ごとの請求データ_リスト.Last
        Assert.Equal({"介護福祉施設サービス３", "732", "30", "197640", "21960"}, {行.サービス名称, CStr(行.単位), CStr(行.回数), CStr(行.保険請求額), CStr(行.利用者負担額)})
        Assert.Equal(30, 請求書.入所系_サービス利用日リスト.Count(Function(n) n > 0))
        Assert.Equal("佐藤 一郎", 請求書.氏名)
        Assert.Equal(21960, 請求書.合計_請求額)
        Assert.Equal(21960 + 219600, c印刷_利用者請求書.Getサービス種類別_利用者負担額合計("51"))
        ' The invoices printed: a box would tell of a detail not adding up to the amount charged.
        Dim boxes = 0
        Dim closer As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                        boxes += 1 : f.Close()
                                    Next
                                End Sub
        c印刷_利用者請求書.Is印刷_請求書 = True
        calc.Exec利用者請求書印刷_印刷処理()
        closer.Dispose()
        Assert.Equal(0, boxes)
        Assert.Contains("219,600 円 ", m印刷処理.PrintDataListOfList(1).Select(Function(c) c.Text1))
    End Sub
End Class
