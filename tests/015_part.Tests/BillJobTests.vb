Imports System.IO
Imports Xunit

''' <summary>
''' The results and billing jobs from the program's start, on the shipped service master: two residents' month results
''' expanded from their room bookings and saved (施設実績管理), the 国保連 claim file, the resident's invoice, a payment,
''' the claim history and the residence-use pages (請求, 施設実績管理).
''' </summary>
Public Class BillJobTests
    Implements IDisposable
    Private Shared 月初 As Date = New Date(Today.Year, Today.Month, 1)

    ''' <summary>The caches keep this office when a later test's database has none: they are read again from an empty one.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        fc.Is体験版ボタン押下による体験版モード = False
        StartTests.NewDb("FirstCareV7_特養", "")
        mCashManager.ReloadCashData(True)
        mCashManager.Load自社情報() : mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing)
        c印刷_利用者請求書.請求日 = Nothing : c印刷_利用者請求書.領収日 = Nothing ' the invoice dates chosen: kept by the print for the session
    End Sub

    ' Opens the program on a 特養 database: one office, residents U1 (要介護３) and U2 (要介護４) with confirmed bookings of multi-bed rooms 101 and 102 (as the booking dialog makes them) from this month's 1st (or 予約開始).
    Friend Shared Sub Start(Optional more As String = "", Optional 予約開始 As Date = Nothing, Optional 予約の居住サービス As String = "")
        StartTests.NewDb("FirstCareV7_特養", more & vbLf & String.Format(
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名]) Values ('S1',N'山田',N'花子')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分]) Values ('J1','1370000001',N'さくら苑',N'5.その他')" & vbLf &
            "Insert Into [M_登録情報_自社] ([自己_PK_事業所_51],[自己_事業所番号_51]) Values ('J1','1370000001')" & vbLf &
            "Update [K_管理情報] Set [自社情報_更新日] = GETDATE(), [サービス事業所情報_更新日] = GETDATE()" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[有効フラグ],[性別],[生年月日]) Values ('U1',N'佐藤',N'一郎',N'ｻﾄｳ',N'ｲﾁﾛｳ','1',N'男','1940-01-01')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[名_ﾌﾘｶﾞﾅ],[有効フラグ],[性別],[生年月日]) Values ('U2',N'鈴木',N'二郎',N'ｽｽﾞｷ',N'ｼﾞﾛｳ','1',N'男','1938-01-01')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('U1','131003','0000000001',N'要介護３','2020-01-01','2099-12-31')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('U2','131003','0000000002',N'要介護４','2020-01-01','2099-12-31')" & vbLf &
            "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('101',N'本館',N'101号室',2,'A',N'多床室')" & vbLf &
            "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('102',N'本館',N'102号室',2,'A',N'多床室')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類],[予約確定フラグ],[初期値項目01],[多床室摘要理由],[初期値項目02]) Values ('101.1','U1','{0:yyyy-MM-dd}','2099-12-31',N'特養用',N'多床室','1','dummy','1',N'{1}')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類],[予約確定フラグ],[初期値項目01],[多床室摘要理由],[初期値項目02]) Values ('102.1','U2','{0:yyyy-MM-dd}','2099-12-31',N'特養用',N'多床室','1','dummy','1',N'{1}')", If(予約開始 = Nothing, 月初, 予約開始), 予約の居住サービス))
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        RunTOP画面.Isパスワード一致("admin", "admin")
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show() Else Run.Start()
        Run.メインフレームForm.Show() ' shown as to a user, also when another test class left it hidden (the month combo acts only while visible)
        mCashManager.ReloadCashData(True)
    End Sub

    ' Answers every message box and dialog with its Yes (or OK, or 実行 of OK_Button) button (No to a text holding noTo), as a user who goes ahead, and notes their texts;
    ' a save dialog is given the file saveAs (typed into its file-name box) and saves.
    Friend Shared Function AnswerYes(texts As List(Of String), Optional noTo As String = Nothing, Optional saveAs As String = Nothing) As Timer
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        ' Only the newest modal form is answered: a dialog below a message box keeps its buttons enabled on Mono, and
        ' pressing one again would open a second message box inside this tick, which no tick could then answer (Mono fires
        ' no tick of a timer whose tick is running). The bulk expansion's progress dialog closes itself when its work ends and
        ' is left alone: closed by this tick mid-work, it left 実績の一括月展開 newest, and its 実行 was pressed a second time.
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).Reverse.Take(1).Where(Function(x) TypeOf x IsNot d実績の一括月展開中).ToList
                                   Dim msg = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   texts.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
                                   Dim buttons = f.Controls.OfType(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.OfType(Of Control))).OfType(Of Button)
                                   Dim b = buttons.Where(Function(x) x.DialogResult = DialogResult.Yes OrElse x.DialogResult = DialogResult.OK OrElse x.Name = "OK_Button" OrElse x.Text = "Yes").OrderBy(Function(x) x.DialogResult <> DialogResult.Yes).FirstOrDefault
                                   If noTo IsNot Nothing AndAlso texts.Last.Contains(noTo) Then b = buttons.FirstOrDefault(Function(x) x.DialogResult = DialogResult.No OrElse x.Text.Replace("&", "") = "No" OrElse x.Text.Contains("いいえ"))
                                   Dim fileName = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                   If saveAs IsNot Nothing AndAlso fileName IsNot Nothing Then fileName.Text = saveAs : b = DirectCast(f.AcceptButton, Button)
                                   If b IsNot Nothing Then b.PerformClick() Else f.Close()
                               Next
                           End Sub
        Return t
    End Function

    ' A button's click as the user's, also while the frame another test class left is hidden (PerformClick needs it shown).
    Friend Shared Sub Click(b As Control)
        b.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ' 施設実績管理 → 月間個人予定 on this month (the one it opens on): for each resident 外泊情報を反映, then 保存.
    Private Shared Sub ExpandAndSaveThisMonth(boxes As List(Of String))
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_月間個人予定, 0)
            Application.DoEvents()
            Dim sheet = DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面)
            For Each 利用者 In {"U1", "U2"}
                mFirstCare_共通情報.Selected利用者Key = 利用者
                Run.クライアントClass.カテゴリ別共通リスト_Click(利用者)
                Click(sheet.btn外泊情報を反映)
                Application.DoEvents()
                Click(sheet.btn保存)
                Application.DoEvents()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MonthResults_OfTwoResidentsAndTwoMonths_ExpandedAndSaved()
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        Dim boxes As New List(Of String), faults As New List(Of Exception)
        Dim onFault As Threading.ThreadExceptionEventHandler = Sub(s, e) faults.Add(e.Exception)
        AddHandler Application.ThreadException, onFault
        Try
            ExpandAndSaveThisMonth(boxes)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_TOP, 0) ' the month screen left
            For i = 1 To 10 : Application.DoEvents() : Threading.Thread.Sleep(30) : Next
        Finally
            RemoveHandler Application.ThreadException, onFault
        End Try
        Assert.Equal("", String.Join(vbLf, faults.Select(Function(x) x.ToString))) ' the screen painted without a fault
        ' Each run asked only which way to expand and whether to save: no error box.
        Assert.Equal(Enumerable.Repeat({"実績スケジュール・付帯サービス・居住サービスの再作成", "保存確認"}, 2).SelectMany(Function(x) x), boxes)
        ' Reopened, the month not stored before shows its saved results (rows under the month's header, as 調定 reads them).
        Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_月間個人予定, 0)
        Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
        Dim row = DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面).Myビュー_施設系_提供票1.利用提供票_予定と実績マージ済み_リスト.Single(Function(r) r.サービスコード = "3013")
        Assert.Equal(Date.DaysInMonth(月初.Year, 月初.Month), row.実績_請求回数)
        ' Last month by the bulk expansion (実績の一括月展開, everyone checked).
        boxes.Clear()
        Assert.StartsWith("選択済:2件", BulkExpand(先月, boxes))
        Assert.Equal(4, fc.AdoObj_Seq.GetRs_SelectCount("T_実績管理_月間個人実績_月単位", ""))
        ' Each month of each resident holds the base service of the shipped master for the room and care level:
        ' 福祉施設Ⅱ３ (3013) for U1, 福祉施設Ⅱ４ (3014) for U2.
        For Each m In {先月, 月初}
            For Each r In {({"U1", "3013"}), ({"U2", "3014"})}
                Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_予定管理_提供票_月間", String.Format("[FK_利用者] = '{0}' And [対象年月] = {1:yyyyMM} And [サービス種類] = '51' And [サービスコード] = '{2}'", r(0), m, r(1))))
            Next
        Next
    End Sub

    ' 施設実績管理 → 一覧表示 of the month (chosen in its own month list): 実績の一括月展開 with everyone checked; notes the dialog's count.
    Friend Shared Function BulkExpand(月 As Date, boxes As List(Of String)) As String
        Dim 件数 As String = Nothing
        Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_一覧表示, 0)
        Application.DoEvents()
        With DirectCast(Run.クライアントForm, fケア実績_利用者別_一覧).cmb受付年月
            .SelectedItem = .Items.Cast(Of cComboData).Single(Function(c) c.内部キー IsNot Nothing AndAlso DateJp.CDate(c.内部キー) = 月)
        End With
        Dim t As New Timer With {.Interval = 200, .Enabled = True}, answers As Timer = Nothing
        ' The boxes are answered from the press of 実行 on: before it, 実行 is this tick's alone (pressed by both timers, it
        ' opened a message box inside each tick, and neither could answer them).
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of d実績の一括月展開).FirstOrDefault
                               If d IsNot Nothing AndAlso 件数 Is Nothing Then
                                   If d.btn全員のチェック.Text.Contains("入れる") Then Click(d.btn全員のチェック)
                                   件数 = d.lbl件数.Text
                                   answers = AnswerYes(boxes)
                                   Click(d.OK_Button)
                               End If
                           End Sub
        Using expansion = t
            Click(DirectCast(Run.クライアントForm, fケア実績_利用者別_一覧).btn実績一括月展開)
            Application.DoEvents()
        End Using
        answers?.Dispose()
        Return 件数
    End Function

    <Fact>
    Public Sub KokuhorenClaim_OfLastMonth_WrittenFromItsScreen()
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        Dim boxes As New List(Of String)
        BulkExpand(先月, boxes)
        boxes.Clear()
        ' 請求 → 国保連 データ出力: 調定を開始する for the forms 二・三・六・八, then the CD-R folder as the destination.
        Using AnswerYes(boxes, "開きますか")
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_国保連_データ出力, 0)
            Application.DoEvents()
            Dim f = DirectCast(Run.クライアントForm, f請求_国保連or包括)
            f.chk様式2_3_6_8.Checked = True
            Click(f.btn請求計算対象の登録と計算)
            Application.DoEvents()
            Assert.Equal(1, f.lst国保連ファイル.List.Count)
            Click(f.btn請求データ保存先の指定と出力)
            f.radioCD_R用データ作成.Checked = True
            Click(f.radioCD_R用データ作成)
            Click(f.btn選択先へ出力)
            Application.DoEvents()
        End Using
        Assert.StartsWith("調定が終了しました。 (請求ファイル：1 件、エラー人数：0 名)", boxes(0)) ' the bookings' 多床室摘要理由 in the claim
        ' The office's file: its summary (two claims of 30 days: 650 and 700 units at 10 yen, 90% from the insurer), then
        ' each resident's basic record, the detail line of the base service of the shipped master and the total.
        Dim file = IO.Path.Combine(PropIni.請求オプション_CD_R出力フォルダ, "特養版", fc.d日付関係.和暦YM(先月, False) & "分", "J1370000001", "H" & fc.d日付関係.__和暦YYYYMM_内部用(先月) & "01.csv")
        Dim lines = IO.File.ReadAllLines(file, Text.Encoding.GetEncoding(932)).Select(Function(l) l.Split(","c)).ToList
        Dim 年月 = """" & 先月.ToString("yyyyMM") & """"
        Assert.Equal({"""9200""", 年月, """1370000001""", """1""", """00""", """01""", """000002""", """00000040500""", """000000405000""", """000000364500"""}, lines(0).Take(10))
        Assert.Equal(7, lines.Count)
        Assert.Equal({"""0000000001""", """51""", """3013""", "0650", "30"}, lines(2).Skip(5).Take(5))
        Assert.Equal({"""0000000002""", """51""", """3014""", "0700", "30"}, lines(5).Skip(5).Take(5))
        ' The claim history holds the office's form, marked as written to CD-R.
        Dim 履歴 = cデータ_基本.MakeList(Of cデータ_請求履歴)("T_請求管理_請求履歴一覧", "").Single
        Assert.Equal({"1370000001", "2", "様式第八", "True"}, {履歴.事業所番号, CStr(履歴.該当者数), 履歴.内容, CStr(履歴.CD_R出力済み)})
        ' 請求 → 履歴一覧 lists it.
        Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_履歴一覧, 0)
        Application.DoEvents()
        Dim h = DirectCast(Run.クライアントForm, f請求_履歴一覧)
        Assert.Equal("表示件数：1件", h.lbl表示件数.Text)
        Assert.Equal({"国保連", "1370000001", "2名", "様式第八", "    .CD.    "}, h.My一覧SelectList1.Items.Single.表示テキスト情報.Skip(2).Take(5).Select(Function(t) t.表示テキスト))
    End Sub
    <Fact>
    Public Sub ServiceCertificate_FromTheList_OpensTheViewer()
        Start()
        Dim boxes As New List(Of String)
        BulkExpand(月初, boxes)
        ' The program's ini is the FirstCare.ini beside it (its start reads it), which 請求viewer reads too: it names the test's database.
        Dim ini = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("FirstCare.ini"), 元 = File.ReadAllText(ini)
        fc.IniFc = New cIniFile(ini)
        fc.IniFc.PutString("MSEE", "db", PropRes.SQL_DbName)
        Dim shown = False ' the program waits for the viewer: it is closed once its window (named after its data is read) shows
        Dim watcher As New Threading.Thread(Sub()
                                                shown = RestartJobTests.WindowShown("viewer -")
                                                RestartJobTests.EndChildren("請求viewer.exe")
                                            End Sub)
        Try
            watcher.Start()
            Using AnswerYes(boxes)
                Click(DirectCast(Run.クライアントForm, fケア実績_利用者別_一覧).btnサービス計画証明書印刷)
            End Using
            watcher.Join()
        Finally
            File.WriteAllText(ini, 元)
        End Try
        Assert.StartsWith("請求計算が終了しました。 (延べ人数：2 名", boxes.Last)
        Assert.True(shown)
    End Sub
    ' 請求 → 利用者請求 on last month's results of both residents: 請求計算, then the sheet's button given; the boxes' texts (a save dialog given saveAs).
    Private Shared Function CalculateLastMonthAndPress(button As Func(Of f画面_利用者請求, Button), Optional saveAs As String = Nothing) As List(Of String)
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        Dim boxes As New List(Of String)
        BulkExpand(先月, boxes)
        boxes.Clear()
        Using AnswerYes(boxes, saveAs:=saveAs)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
            Application.DoEvents()
            Dim f = DirectCast(Run.クライアントForm, f画面_利用者請求)
            Click(f.btn請求計算)
            Application.DoEvents()
            Click(button(f))
            Application.DoEvents()
        End Using
        Return boxes
    End Function

    <Fact>
    Public Sub ResidentsInvoice_OfLastMonth_CalculatedAndPrinted()
        ' The month's two residents calculated, their invoices shown in the print preview: 10% of 30 days x 650 and x 700 units.
        Assert.Equal({"請求計算が終了しました。 (2 名)", "利用者請求書"}, CalculateLastMonthAndPress(Function(f) f.btn印刷))
        Assert.Equal({"佐藤 一郎 19500", "鈴木 二郎 21000"}, c印刷_利用者請求書.請求書データ_リスト.Select(Function(x) x.氏名 & " " & x.合計_請求額).OrderBy(Function(x) x))
        Dim 印字 = m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Select(Function(c) c.Text1).ToList
        Assert.Contains("19,500 円 ", 印字)
        Assert.Contains("21,000 円 ", 印字)
    End Sub

    <Fact>
    Public Sub ResidentsInvoice_OfLastMonth_ListsOnlyTheMonthsServicesOnOnePage()
        ' The month's results hold the shipped add-ons of 51 with no day: the invoice lists the base service and its type's total only.
        CalculateLastMonthAndPress(Function(f) f.btn印刷)
        Dim 行 = c印刷_利用者請求書.請求書データ_リスト.Single(Function(x) x.氏名 = "佐藤 一郎").施設専用フォーマット明細行リスト
        Assert.Equal({"", "福祉施設Ⅱ３ 30", "介護老人福祉施設合計 0"}, 行.Select(Function(l) Trim(l.サービス名称 & " " & If(l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス, "", CStr(l.回数)))))
        ' One page a resident, as the lines fit.
        Assert.Equal(2, m印刷処理.PrintDataListOfList.Count)
    End Sub

    ' Last month's results, U1's holding besides 福祉施設 a 医療系 row (短期老健's 送迎加算 on the days of U1's base service, from
    ' another provider, as the month sheet stores a row); 請求計算, then 印刷 of invoices and receipts with the two 医療費控除
    ' boxes ticked or not. Each page's texts.
    Private Shared Function ReceiptsWithAMedicalService(ticked As Boolean) As List(Of List(Of String))
        Dim 先月 = 月初.AddMonths(-1)
        Start("Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[地域区分]) Values ('J2','1350000002',N'みどり苑',N'5.その他')", 先月)
        Dim boxes As New List(Of String)
        BulkExpand(先月, boxes)
        fc.AdoObj_Seq.ExecCmd(String.Format("Insert Into [T_予定管理_提供票_月間] ([FK_メイン],[FK_利用者],[対象年月],[FK_事業所],[サービス種類],[サービスコード],[サービスコード名称],[スケジュール日付_リスト]) " &
                                            "Select [FK_メイン],[FK_利用者],[対象年月],'J2','22','5022',N'送迎加算',[スケジュール日付_リスト] From [T_予定管理_提供票_月間] Where [FK_利用者] = 'U1' And [対象年月] = {0:yyyyMM} And [サービス種類] = '51' And [サービスコード] = '3013'", 先月))
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
            Application.DoEvents()
            Dim f = DirectCast(Run.クライアントForm, f画面_利用者請求)
            f.chk領収書.Checked = True
            f.chk医療費控除の金額を印刷する.Checked = ticked
            f.chk医療系の介護保険サービスを併せて利用する場合のみ医療費控除の対象となります_文言.Checked = ticked
            Click(f.btn請求計算)
            Application.DoEvents()
            Click(f.btn印刷)
            Application.DoEvents()
        End Using
        Return m印刷処理.PrintDataListOfList.Select(Function(p) p.Select(Function(c) c.Text1 & c.Text2).ToList).ToList
    End Function

    <Fact>
    Public Sub ResidentsReceipt_MonthWithAMedicalService_ShowsTheDeductibleAmount()
        Dim pages = ReceiptsWithAMedicalService(True)
        ' U1's 医療系 row lets 福祉施設's share (10% of 30 x 650 units) count; the 送迎加算 is another provider's, on no invoice here.
        Assert.Equal({"佐藤 一郎 19500", "鈴木 二郎 0"}, c印刷_利用者請求書.請求書データ_リスト.Select(Function(x) x.氏名 & " " & x.医療費控除額).OrderBy(Function(x) x))
        Dim 領収書 = Function(氏名 As String) pages.Single(Function(p) p.Contains("介護保険サービス利用料等　領収書") AndAlso p.Any(Function(t) t.Contains(氏名)))
        Assert.Equal({"うち医療費控除の対象となる金額", "", "19,500 円 "}, 領収書("佐藤 一郎").SkipWhile(Function(t) Not t.StartsWith("うち医療費控除")).Take(3))
        Assert.Contains("※医療系の介護保険サービスを併せて利用する　場合のみ医療費控除の対象となります。", 領収書("佐藤 一郎"))
        Assert.DoesNotContain(領収書("鈴木 二郎"), Function(t) t.Contains("医療費控除"))
    End Sub

    <Fact>
    Public Sub ResidentsReceipt_MedicalDeductionBoxesUnticked_LeavesTheAmountOff()
        Dim pages = ReceiptsWithAMedicalService(False)
        Dim 領収書 = pages.Single(Function(p) p.Contains("介護保険サービス利用料等　領収書") AndAlso p.Any(Function(t) t.Contains("佐藤 一郎")))
        Assert.DoesNotContain("19,500 円 ", 領収書.SkipWhile(Function(t) Not t.StartsWith("うち医療費控除")))
        Assert.DoesNotContain(領収書, Function(t) t.StartsWith("※医療系"))
    End Sub

    <Fact>
    Public Sub ResidentsInvoiceList_OfLastMonth_ListsBothResidentsInThePreview()
        Assert.Equal({"請求計算が終了しました。 (2 名)", "利用者請求一覧表"}, CalculateLastMonthAndPress(Function(f) f.btn請求一覧印刷))
        ' One page: each resident's name, numbers, insured share (10% of 30 days x 650 and x 700 units), other charges and
        ' amount billed, then the total.
        Dim 印字 = m印刷処理.PrintDataListOfList.Single.Select(Function(c) c.Text1).ToList
        For Each row In {({"佐藤 一郎", "131003・0000000001", "19,500円", "0円", "0円", "19,500円"}), ({"鈴木 二郎", "131003・0000000002", "21,000円", "0円", "0円", "21,000円"}), ({"総合計", "40,500円", "0円", "0円", "40,500円"})}
            Assert.Equal(row, 印字.Skip(印字.IndexOf(row(0))).Take(row.Length))
        Next
        ' The title, a cell 0 high, stands on its top: above the grey band that begins there, not struck through by it.
        Dim page = m印刷処理.PrintDataListOfList.Single, title = page.First(Function(c) c.Text1 = "利用者請求一覧表")
        Dim band = page.First(Function(c) c.BackColor.ToArgb <> Color.White.ToArgb AndAlso c.top = title.top)
        Assert.Equal(0, title.height)
        Assert.InRange(Ink(New Rectangle(title.left, title.top - 100, title.width, 200), title).Max(Function(i) i.Y), title.top - 60, band.top - 1)
    End Sub

    <Fact>
    Public Sub ResidentsInvoiceCsv_OfLastMonth_HoldsBothResidents()
        Dim csv = Path.Combine(Path.GetTempPath(), "利用者請求.CSV")
        File.Delete(csv)
        Assert.Equal({"請求計算が終了しました。 (2 名)", "実績CSVデータを保存するフォルダとファイル名を指定してください。", "2 件を書き出しますが、よろしいですか？", "利用者請求CSVデータのCSV出力が完了しました。"},
                     CalculateLastMonthAndPress(Function(f) f.btnCSV, csv))
        ' The header (today, the month, 8 data rows, 2 residents), then each resident's name row, base-service row (its
        ' units, days and share), total row and summary (billed today), and the trailer.
        Dim lines = File.ReadAllLines(csv, Text.Encoding.GetEncoding(932)).Select(Function(l) l.Replace("""", "").Split(","c)).ToList
        Assert.Equal({"01", Today.ToString("yyyyMMdd"), 月初.AddMonths(-1).ToString("yyyyMM"), "8", "2"}, lines(0))
        Assert.Equal(10, lines.Count)
        For Each r In {({"0000000001", "佐藤 一郎", "3013", "650", "19500"}), ({"0000000002", "鈴木 二郎", "3014", "700", "21000"})}
            Dim i = lines.FindIndex(Function(l) l(2) = r(0))
            Assert.Equal({"0", "0", r(1)}, lines(i).Skip(3).Take(3))
            Assert.Equal({"1", "1", "51", r(2)}, lines(i + 1).Skip(3).Take(4))
            Assert.Equal({r(3), "30", r(4)}, lines(i + 1).Skip(9).Take(3))
            Assert.Equal({"9", "0", r(4), CStr(Today), r(4)}, lines(i + 3).Skip(3).Take(2).Concat(lines(i + 3).Skip(7).Take(3)))
        Next
    End Sub

    <Fact>
    Public Sub ResidentsInvoice_UnderReimbursement_ChargesTheWholeCost()
        ' U2's card restricts the benefit to 償還 (reimbursement): the invoice charges U2 the whole cost.
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        fc.AdoObj_Seq.ExecCmd("Update [M_利用者情報_被保険者証] Set [給付制限_区分1] = N'2.償還', [給付制限_内容1開始日付] = '2020-01-01' Where [FK_利用者] = 'U2'")
        mCashManager.ReloadCashData(True)
        Dim boxes As New List(Of String)
        BulkExpand(先月, boxes)
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
            Application.DoEvents()
            Click(DirectCast(Run.クライアントForm, f画面_利用者請求).btn請求計算)
            Application.DoEvents()
        End Using
        Assert.Equal({"佐藤 一郎 19500", "鈴木 二郎 210000"}, c印刷_利用者請求書.請求書データ_リスト.Select(Function(x) x.氏名 & " " & x.合計_請求額).OrderBy(Function(x) x))
    End Sub

    ' 請求 → 売掛入金管理 on last month's results of both residents, who pay in cash (現金集金, or the method given): 請求額の取込み; the sheet.
    Private Shared Function ReceivablesOfLastMonth(Optional 支払方法 As String = "現金集金") As fV4_請求_売掛入金管理
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        fc.AdoObj_Seq.ExecCmd("Update [M_利用者_個人] Set [支払方法] = N'" & 支払方法 & "'")
        mCashManager.ReloadCashData(True)
        Dim boxes As New List(Of String)
        BulkExpand(先月, boxes)
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_売掛入金管理, 0)
            Application.DoEvents()
            Dim f = DirectCast(Run.クライアントForm, fV4_請求_売掛入金管理)
            Click(f.btn請求額の取込み)
            Application.DoEvents()
            Return f
        End Using
    End Function

    <Fact>
    Public Sub Receivables_FromTheInvoices_APaymentEntered()
        Dim f = ReceivablesOfLastMonth()
        Dim boxes As New List(Of String)
        Using AnswerYes(boxes)
            Assert.Equal("表示件数：2件", f.lbl表示件数.Text)
            SatoPaysTheMonth(f)
        End Using
        Dim 売掛 = cV4_データ_売掛入金.Load全データ読込みと再計算による更新あり().OrderBy(Function(x) x.FK_利用者).ToList
        ' The receivables of the month: charged, collected, outstanding (a cash receivable with no collection entered
        ' and not marked uncollected counts nothing outstanding yet).
        Assert.Equal({"U1 19500 19500 0", "U2 21000 0 0"}, 売掛.Select(Function(x) x.FK_利用者 & " " & x.合計_当月請求金額 & " " & x.合計_回収済み金額 & " " & x.当月時点_未収分累計))
    End Sub

    ' 佐藤 一郎, picked in the sheet's list as a user sees its rows, pays the month's 19,500 yen (入金).
    Private Shared Sub SatoPaysTheMonth(f As fV4_請求_売掛入金管理)
        Dim drawn = f.My一覧SelectList1.MyGradSelectList1.List.Select(Function(x) x.表示テキスト情報(0).表示テキスト).ToList
        Click(f.My一覧SelectList1.MyGradSelectList1.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton" & (drawn.IndexOf("佐藤 一郎") + 1)))
        f.txt入金額.Text = "19,500"
        f.dt入金日._My日付 = 月初.AddDays(4)
        Click(f.btn入金)
        Application.DoEvents()
    End Sub

    ' The sheet's print button given, then its dialog (prepared by the test) through プレビュー: the preview's title and the printed cells' texts.
    Private Shared Function PrintFromReceivables(button As Func(Of fV4_請求_売掛入金管理, Button), prepare As Action(Of Form), Optional 支払方法 As String = "現金集金") As (Boxes As List(Of String), Texts As List(Of String))
        Dim f = ReceivablesOfLastMonth(支払方法)
        Dim boxes As New List(Of String)
        Using AnswerYes(boxes)
            Click(button(f))
            Application.DoEvents()
            Dim d = Run.クライアントForm
            prepare(d)
            Click(d.Controls.OfType(Of Button).Single(Function(b) b.Text = "プレビュー"))
            Application.DoEvents()
        End Using
        Return (boxes, m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Select(Function(c) c.Text1 & "").ToList)
    End Function

    <Fact>
    Public Sub ReceivablesList_OfLastMonth_PrintsBothResidentsAmounts()
        ' The dialog opens on the sheet's month, all residents and payment methods.
        Dim p = PrintFromReceivables(Function(f) f.btn一覧印刷, Sub(d) Assert.Equal(月初.AddMonths(-1), CDate(CType(DirectCast(d, dlg売掛入金管理_一覧印刷設定).cmb対象年月_終了.SelectedItem, cComboData).内部キー)))
        Assert.Equal({"売掛入金管理一覧表"}, p.Boxes)
        ' The month's cash payers: each resident's outstanding, carried over, insured part, other charges,
        ' adjustment and total billed, then their subtotal and the grand total.
        For Each row In {({"佐藤 一郎", "\19,500"}), ({"鈴木 二郎", "\21,000"}), ({"小計 現金集金", "\40,500"}), ({"総合計", "\40,500"})}
            Assert.Equal({row(0), "\0", "\0", row(1), "\0", "\0", row(1)}, p.Texts.Skip(p.Texts.IndexOf(row(0))).Take(7).Select(Function(t) t.Trim))
        Next
    End Sub

    <Fact>
    Public Sub ReceivablesYearlyReport_OfOneResident_ShowsTheMonthsAmount()
        Dim 先月 = 月初.AddMonths(-1)
        fc.Is体験版ボタン押下による体験版モード = True ' the trial's button: the start months offered run past the licence's
        Dim p = PrintFromReceivables(Function(f) f.btn年額レポート,
                                     Sub(d)
                                         Dim cmb = DirectCast(d, dlg売掛入金管理_年額レポート).cmb対象年度
                                         cmb.SelectedItem = cmb.Items.Cast(Of cComboData).Single(Function(c) CDate(c.内部キー) = 先月)
                                         Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
                                     End Sub)
        Assert.Equal({"売掛入金管理年額レポート"}, p.Boxes)
        ' 佐藤 一郎's page alone: the twelve months from last month, whose row holds nothing carried over and the 19,500 billed.
        Assert.Equal({"佐藤 一郎 様"}, p.Texts.Where(Function(t) t.EndsWith(" 様")))
        Assert.Equal({先月.Month & "月", "0", "19,500"}, p.Texts.Skip(p.Texts.IndexOf(先月.Month & "月")).Take(3).Select(Function(t) t.Trim))
        ' The title and note unframed (印刷_枠指定_なし), the table framed (印刷_枠指定_あり).
        Dim page = m印刷処理.PrintDataListOfList.Single
        Assert.Equal({True, True, False}, {"売掛入金管理年額レポート", "※ （）内は前月繰越分も含む", "売り上げ"}.Select(Function(t) page.First(Function(c) c.Text1 = t).NoFrame))
        ' The first month's 【合計】 amount keeps its trailing spaces: it ends clear of its frame (the line to 回収区分).
        Dim amount = page.First(Function(c) c.NoFrame AndAlso c.TextAlignH = en.印刷セル_テキスト印刷位置.右 AndAlso Trim(c.Text1) = "19,500")
        Dim frame = page.First(Function(c) Not c.NoFrame AndAlso Not c.AttrLine AndAlso c.top <= amount.top AndAlso amount.top < c.top + c.height AndAlso amount.left < c.left + c.width AndAlso c.left + c.width < amount.left + amount.width)
        Assert.InRange(Ink(New Rectangle(amount.left, amount.top, amount.width + 20, amount.height), amount).Max(Function(i) i.X), amount.left, frame.left + frame.width - 3)
        ' 合計's slash (a line of negative height) stays in its own box, rising from bottom-left to top-right.
        Dim slash = page.First(Function(c) c.AttrLine AndAlso c.height < 0)
        Using bmp As New Bitmap(slash.width + 20, 20 - slash.height), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            g.TranslateTransform(10 - slash.left, 10 - slash.top)
            c印刷プレビュー.DrawCell(g, slash, False)
            Dim ink = (From x In Enumerable.Range(0, bmp.Width) From y In Enumerable.Range(0, bmp.Height) Where bmp.GetPixel(x, y).GetBrightness < 0.5 Select New Point(x, y)).ToList
            Assert.InRange(ink.Min(Function(i) i.Y), 7, 13)
            Assert.InRange(ink.OrderBy(Function(i) i.X).First.Y, 7 - slash.height, 13 - slash.height)
        End Using
    End Sub

    <Fact>
    Public Sub ReceivablesYearlyReport_PaidWithNoMethod_TotalsTheUnspecifiedColumn()
        Dim 先月 = 月初.AddMonths(-1)
        fc.Is体験版ボタン押下による体験版モード = True ' the trial's button: the start months offered run past the licence's
        ' Residents with no payment method; 佐藤 一郎 pays the month's 19,500 yen, then the yearly report of his.
        Dim p = PrintFromReceivables(Function(f)
                                         SatoPaysTheMonth(f)
                                         Return f.btn年額レポート
                                     End Function,
                                     Sub(d)
                                         Dim cmb = DirectCast(d, dlg売掛入金管理_年額レポート).cmb対象年度
                                         cmb.SelectedItem = cmb.Items.Cast(Of cComboData).Single(Function(c) CDate(c.内部キー) = 先月)
                                         Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
                                     End Sub, "")
        ' The month's 無指定 row: planned and collected 19,500; the 合計 row's (the last: its planned cell blank and struck
        ' through) collected the year's 19,500 too.
        Assert.Equal({"無指定", "19,500", "19,500"}, p.Texts.Skip(p.Texts.IndexOf("無指定")).Take(3).Select(Function(t) t.Trim))
        Assert.Equal({"無指定", "", "", "19,500"}, p.Texts.Skip(p.Texts.LastIndexOf("無指定")).Take(4).Select(Function(t) t.Trim))
    End Sub

    ' The ink (in page coordinates, a pixel 0.1 mm) of a cell's text as the preview draws it, within an area of the page.
    Private Shared Function Ink(area As Rectangle, cell As c印刷_Cell) As List(Of Point)
        Using bmp As New Bitmap(area.Width, area.Height), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            g.TranslateTransform(-area.Left, -area.Top)
            c印刷プレビュー.DrawCell(g, cell, True)
            Return (From x In Enumerable.Range(0, bmp.Width) From y In Enumerable.Range(0, bmp.Height) Where bmp.GetPixel(x, y).GetBrightness < 0.5 Select New Point(area.Left + x, area.Top + y)).ToList
        End Using
    End Function

    <Fact>
    Public Sub ResidentsSummary_OfTheMonth_CountsEachResidentInItsColumn()
        ' Both men in since 2020: U1 from hospital, U2 from home; U1's certificate 認定済（新規）.
        Start()
        fc.AdoObj_Seq.ExecCmd("Update [M_利用者_個人] Set [施設入所_年月日] = '2020-04-01', [入所前の状況] = N'2.医療機関入院' Where [PK_利用者] = 'U1'" & vbLf &
                              "Update [M_利用者_個人] Set [施設入所_年月日] = '2020-04-01', [入所前の状況] = N'1.居宅' Where [PK_利用者] = 'U2'" & vbLf &
                              "Update [M_利用者情報_被保険者証] Set [認定申請_状態] = N'4.認定済（新規）' Where [FK_利用者] = 'U1'")
        mCashManager.ReloadCashData(True)
        Dim boxes As New List(Of String)
        BulkExpand(月初, boxes)
        boxes.Clear()
        ' 施設実績管理 → 一覧表示: 月次報告集計資料作成, its dialog's print choice, the preview.
        Using AnswerYes(boxes)
            Click(DirectCast(Run.クライアントForm, fケア実績_利用者別_一覧).btn在所者集計)
            Application.DoEvents()
        End Using
        Dim texts = m印刷処理.PrintDataListOfList.First.Select(Function(c) c.Text1 & "").ToList
        ' The men's row under each table's last heading: 入所前の状況 (居宅 … 介護医療院, 未設定, 合計), 要介護度, 申請区分.
        Dim men = Function(heading As String, n As Integer) String.Join(" ", texts.Skip(texts.IndexOf(heading)).SkipWhile(Function(t) t <> "男性").Skip(1).Take(n))
        Assert.Equal("1 1 0 0 0 0 0 0 0 0 2", men("未設定", 11))
        Assert.Equal("0 0 1 1 0 0 0 2", men("要支援２", 8))
        Assert.Equal("0 0 0 1 0 0 2", men("認定済（継続）", 7))
    End Sub

    <Fact>
    Public Sub ResidenceUse_ByResident_ShowsTheMonth()
        ' A residence service (daily, at the fixed price of its master entry: 1,000 yen) that both bookings carry, as the booking dialog records it.
        Start("Insert Into [M_登録情報_居住サービス] ([課金コード],[課金名称],[有効フラグ],[課金単位],[料金計算単位],[金額],[表示順SEQ番号],[レコード更新情報]) Values ('K1',N'居住費','1','2','1',1000,1,'" & Now.ToString("yyyy\/MM\/dd HH\:mm\:ss") & "')", 予約の居住サービス:="居住^K1^1^1000")
        Dim boxes As New List(Of String)
        BulkExpand(月初, boxes)
        Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_居住利用, en.画面PageNo_利用管理_居住利用.日単位_随時_月毎一覧)
        Application.DoEvents()
        Dim f = DirectCast(Run.クライアントForm, f利用管理_居住利用_月別利用者毎_一覧)
        Dim t = DirectCast(f.MyGridDet.DataSource, DataTable)
        ' Each resident's row: the residence service on every day of the month, its amount and count, and the month's total.
        Dim 日数 = Date.DaysInMonth(月初.Year, 月初.Month)
        Dim 金額 = "\" & Format(日数 * 1000, "##,##0")
        Assert.Equal({"佐藤 一郎", "鈴木 二郎"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("居住者名"))))
        Assert.All(t.Rows.Cast(Of DataRow), Sub(r) Assert.Equal({金額 & Environment.NewLine & 日数 & "個", 金額}, {CStr(r("K1")), CStr(r("当月請求合計"))}))
    End Sub
    <Fact>
    Public Sub AutoDebit_RequestFileWritten_AndTheBanksResultCleared()
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        ' 佐藤 一郎 (key KY000001, as 基本 gives keys); 鈴木 二郎 pays in cash.
        fc.AdoObj_Seq.ExecCmd("Update [M_利用者_個人] Set [PK_利用者] = 'KY000001' Where [PK_利用者] = 'U1'" & vbLf &
                                 "Update [M_利用者_個人] Set [支払方法] = N'現金集金' Where [PK_利用者] = 'U2'" & vbLf &
                                 "Update [M_利用者情報_被保険者証] Set [FK_利用者] = 'KY000001' Where [FK_利用者] = 'U1'" & vbLf &
                                 "Update [T_施設利用管理_部屋予約] Set [FK_利用者] = 'KY000001' Where [FK_利用者] = 'U1'")
        mCashManager.ReloadCashData(True)
        Dim boxes As New List(Of String)
        ' 利用者情報 → 基本's 支払い関係: he pays by 口座自動引落 from a half-width kana account (its bank number first mistyped), saved.
        Dim 基本 = Function() As f利用者_基本画面
                     m利用者リスト.s_利用者リスト_行を選択("KY000001")
                     Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
                     Return DirectCast(Run.クライアントForm, f利用者_基本画面)
                 End Function
        Dim 口座 = Sub(銀行番号 As String)
                     Dim k = 基本()
                     k.radioお支払い方法_口座自動引落.Checked = True : k.cmb預金科目.SelectedIndex = 0 : k.MyDate5._My日付 = #1/1/2020#
                     k.MyHistoryCombo1._Myデータ取得または設定 = 銀行番号 : k.MyHistoryCombo6._Myデータ取得または設定 = "ﾐｽﾞﾎｷﾞﾝｺｳ"
                     k.MyHistoryCombo3._Myデータ取得または設定 = "001" : k.MyHistoryCombo9._Myデータ取得または設定 = "ﾎﾝﾃﾝ"
                     k.TextBox15.Text = "1234567" : k.TextBox20.Text = "ｻﾄｳ ｲﾁﾛｳ"
                     Using AnswerYes(boxes)
                         Click(k.Button2)
                         Application.DoEvents()
                     End Using
                 End Sub
        口座("001")
        BulkExpand(先月, boxes)
        Dim 依頼 = Path.Combine(Path.GetTempPath(), "SAKURA.txt"), 結果 = Path.Combine(Path.GetTempPath(), "KEKKA.txt")
        File.Delete(依頼)
        Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_売掛入金管理, 0)
        Application.DoEvents()
        Dim f = DirectCast(Run.クライアントForm, fV4_請求_売掛入金管理)
        boxes.Clear()
        Using AnswerYes(boxes)
            Click(f.btn請求額の取込み)
            Click(f.btn口座振替依頼) ' the 自社 does no auto-debit yet
            Application.DoEvents()
        End Using
        Assert.Equal({"自社で、自動引落しを行っていません"}, boxes)
        Assert.False(File.Exists(依頼))
        ' 各種登録情報 → 自社's 口座振替情報: the 汎用 collection agent, debiting on the 27th.
        fc.AdoObj_Seq.ExecCmd("Update [M_登録情報_自社] Set [自動引落しを行う] = '1', [集金代行会社] = N'汎用の集金代行会社', [集金代行会社_汎用_コード区分] = '0', [集金代行会社_汎用_新規コード] = '0', [委託者コード] = '1234567890', [委託者名上] = N'ｻｸﾗｴﾝ', [取引銀行番号] = '0001', [取引銀行名] = N'ﾐｽﾞﾎ', [取引支店番号] = '001', [取引支店名] = N'ﾎﾝﾃﾝ', [預金科目] = N'1.普通預金', [口座番号] = '7654321', [振替日] = 27, [引落しファイル名] = 'SAKURA.txt'")
        mCashManager.Load自社情報()
        boxes.Clear()
        Using AnswerYes(boxes, saveAs:=依頼)
            Click(f.btn口座振替依頼)
            Application.DoEvents()
        End Using
        Assert.Equal({"佐藤 一郎 さんの自動引落し情報に誤りがあります。" & vbCr & "金融機関コードが不正です<4桁の数字でない>"}, boxes)
        Assert.False(File.Exists(依頼))
        ' The bank number corrected on 基本: shown again there, with the rest of the account, when he is opened again.
        口座("0001")
        With 基本()
            Assert.Equal({"0001", "ﾐｽﾞﾎｷﾞﾝｺｳ", "001", "ﾎﾝﾃﾝ", "1234567", "ｻﾄｳ ｲﾁﾛｳ", "1.普通預金"}, {.MyHistoryCombo1._Myデータ取得または設定, .MyHistoryCombo6._Myデータ取得または設定, .MyHistoryCombo3._Myデータ取得または設定, .MyHistoryCombo9._Myデータ取得または設定, .TextBox15.Text, .TextBox20.Text, .cmb預金科目.Text})
        End With
        Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_売掛入金管理, 0)
        Application.DoEvents()
        f = DirectCast(Run.クライアントForm, fV4_請求_売掛入金管理)
        boxes.Clear()
        Using AnswerYes(boxes, saveAs:=依頼)
            Click(f.btn口座振替依頼)
            Application.DoEvents()
        End Using
        Assert.Equal("1 名分の振替依頼テキストデータを出力しました", boxes.Last)
        ' Header (the 自社, debited on the 27th of this month), 佐藤 一郎's record (19,500 yen, the key in the customer number), trailer, end: 120 bytes each.
        Dim sjis = Text.Encoding.GetEncoding("shift_jis"), lines = File.ReadAllLines(依頼, sjis)
        Assert.Equal({120, 120, 120, 120}, lines.Select(Function(l) sjis.GetByteCount(l)))
        Assert.StartsWith("19101234567890ｻｸﾗｴﾝ", lines(0))
        Assert.Equal(月初.ToString("MM") & "27", lines(0).Substring(54, 4))
        Dim r = lines(1)
        Assert.Equal({"2", "0001", "ﾐｽﾞﾎｷﾞﾝｺｳ", "001", "ﾎﾝﾃﾝ", "1234567", "ｻﾄｳ ｲﾁﾛｳ", "0000019500", "00000000000000000001", "0"}, {r(0), r.Substring(1, 4), r.Substring(5, 15).TrimEnd, r.Substring(20, 3), r.Substring(23, 15).TrimEnd, r.Substring(43, 7), r.Substring(50, 30).TrimEnd, r.Substring(80, 10), r.Substring(91, 20), r.Substring(111, 1)})
        Assert.StartsWith("8000001000000019500", lines(2))
        Assert.Equal("振替中", f.My一覧SelectList1.Items.Single(Function(c) c.表示テキスト情報(0).表示テキスト = "佐藤 一郎").表示テキスト情報(4).表示テキスト)
        ' The bank's result (CR LF lines): the record debited (code 0), the trailer's debited count and amount filled in.
        File.WriteAllText(結果, String.Join(vbCrLf, {lines(0), lines(1), "8000001000000019500000001000000019500" & lines(2).Substring(37), lines(3), ""}), sjis)
        boxes.Clear()
        Using AnswerYes(boxes, saveAs:=結果)
            Click(f.btn振替結果の消込み)
            Application.DoEvents()
        End Using
        Assert.Equal("1 名分の振替結果を消し込みました", boxes.Last)
        Dim 売掛 = cV4_データ_売掛入金.Load全データ読込みと再計算による更新あり().OrderBy(Function(x) x.FK_利用者).ToList
        Assert.Equal({"KY000001 振替依頼情報消し込み済み 振替済み 19500", "U2 利用者請求書から作成済み 不明 0"}, 売掛.Select(Function(x) x.FK_利用者 & " " & x._p状態.ToString & " " & x._p自動引落し_振替結果.ToString & " " & x.合計_回収済み金額))
        Assert.Equal("消込済", f.My一覧SelectList1.Items.Single(Function(c) c.表示テキスト情報(0).表示テキスト = "佐藤 一郎").表示テキスト情報(4).表示テキスト)
    End Sub

    ''' <summary>A bank's result file may end with the end-of-file mark (Ctrl-Z) after its end record: the file check passes it.</summary>
    <Fact>
    Public Sub BankResult_EndingWithTheEndOfFileMark_PassesTheFileCheck()
        Start()
        fc.AdoObj_Seq.ExecCmd("Update [M_登録情報_自社] Set [自動引落しを行う] = '1', [集金代行会社] = N'汎用の集金代行会社', [集金代行会社_汎用_コード区分] = '0', [集金代行会社_汎用_新規コード] = '0', [委託者コード] = '1234567890', [委託者名上] = N'ｻｸﾗｴﾝ', [取引銀行番号] = '0001', [取引銀行名] = N'ﾐｽﾞﾎ', [取引支店番号] = '001', [取引支店名] = N'ﾎﾝﾃﾝ', [預金科目] = N'1.普通預金', [口座番号] = '7654321', [振替日] = 27")
        mCashManager.Load自社情報()
        Dim 業者 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, CInt(月初.ToString("yyyyMM")), Nothing, True)
        ' Header, one record debited (19,500 yen, customer number of KY000001, result 0), trailer with the debited totals, end: 120 bytes each.
        Dim lines = {"1910" & "1234567890" & "ｻｸﾗｴﾝ".PadRight(40) & 月初.ToString("MM") & "27" & "0001" & "ﾐｽﾞﾎ".PadRight(15) & "001" & "ﾎﾝﾃﾝ".PadRight(15) & "1" & "7654321" & Space(17),
                     "2" & "0001" & "ﾐｽﾞﾎｷﾞﾝｺｳ".PadRight(15) & "001" & "ﾎﾝﾃﾝ".PadRight(15) & Space(4) & "1" & "1234567" & "ｻﾄｳ ｲﾁﾛｳ".PadRight(30) & "0000019500" & "0" & "00000000000000000001" & "0" & Space(8),
                     "8" & "000001000000019500" & "000001000000019500" & "000000000000000000" & Space(65),
                     "9" & Space(119),
                     Chr(26)}
        Dim rtn = cV4_データ_売掛入金.f_Verify自動引落し_振替結果消込用Textファイル(業者, lines, False)
        Assert.True(rtn.isチェックOK, rtn.ToString)
    End Sub

    <Fact>
    Public Sub ResidentsInvoiceList_NumbersWiderThanTheirColumn_KeepTheirSize()
        CalculateLastMonthAndPress(Function(f) f.btn請求一覧印刷)
        ' The insurer and insured numbers are wider than their column (10 mm) at 9 pt, and the cell sets no MinFontSize: the
        ' preview draws them at their size on one line, reaching left past the cell's edge (right-aligned), not shrunk to a speck.
        Dim c = m印刷処理.PrintDataListOfList.Single.First(Function(x) x.Text1 = "131003・0000000001")
        Using page As New Bitmap(c.width * 5, c.height + 20), g As Graphics = Graphics.FromImage(page)
            g.Clear(Color.White)
            g.TranslateTransform(page.Width - 10 - c.width - c.left, 10 - c.top)
            c印刷プレビュー.DrawCell(g, c, True)
            Dim ink = (From x In Enumerable.Range(0, page.Width) From y In Enumerable.Range(0, page.Height) Where page.GetPixel(x, y).GetBrightness < 0.5 Select New Point(x, y)).ToList
            Dim xs = ink.Select(Function(p) p.X), ys = ink.Select(Function(p) p.Y)
            Assert.InRange(xs.Max, page.Width - 10 - c.width \ 2, page.Width - 10)
            Assert.InRange(xs.Max - xs.Min, c.width * 2, c.width * 4)
            Assert.InRange(ys.Max - ys.Min, 15, c.height)
        End Using
    End Sub

    <Fact>
    Public Sub ResidentsInvoice_WithItsDatesDebitWordingAndIssuer_PrintedAndShownAgain()
        Dim 先月 = 月初.AddMonths(-1)
        Start(予約開始:=先月)
        ' Both residents pay by automatic debit (口座自動引落).
        fc.AdoObj_Seq.ExecCmd("Update [M_利用者_個人] Set [支払方法] = N'口座自動引落'")
        mCashManager.ReloadCashData(True)
        Dim boxes As New List(Of String)
        BulkExpand(先月, boxes)
        Dim 請求日 = 月初.AddDays(2), 領収日 = 月初.AddDays(9), 引落日 = 月初.AddDays(26)
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
            Application.DoEvents()
            Dim f = DirectCast(Run.クライアントForm, f画面_利用者請求)
            f.date請求日.TextBox1.Text = 請求日.ToString("yyyyMMdd")
            f.date領収日.TextBox1.Text = 領収日.ToString("yyyyMMdd")
            f.chk引き落とし日印字.Checked = True
            f.txt引き落とし日文言１.Text = "ご指定の口座から"
            f.date引落日.TextBox1.Text = 引落日.ToString("yyyyMMdd")
            f.txt引き落とし日文言２.Text = "に引き落とします。"
            f.txt名称.Text = "さくら苑 事務局"
            f.hist都道府県._Myデータ取得または設定 = "東京都"
            f.hist市区町村._Myデータ取得または設定 = "千代田区"
            f.txt住所1.Text = "丸の内1-1"
            f.My電話番号._My電話番号 = "03-1234-5678"
            f.chk領収書.Checked = True
            Click(f.btn請求計算)
            Application.DoEvents()
            Click(f.btn印刷)
            Application.DoEvents()
        End Using
        ' Each resident's invoice, then receipt (a page each): the issuer block in every header; the last page of each
        ' invoice dated and carrying the debit date in its wording, of each receipt its date.
        Dim pages = m印刷処理.PrintDataListOfList.Select(Function(p) p.Select(Function(c) c.Text1 & "").ToList).ToList
        Dim 和暦 = Function(d As Date) fc.d日付関係.__和暦YMD_MyDate内部用(d, "")
        Dim 末尾 = Function(種類 As String, 合計 As String) pages.Where(Function(p) p.Contains("介護保険サービス利用料等　" & 種類) AndAlso p.Contains(合計)).ToList
        Assert.All(pages, Sub(p) Assert.Equal({"さくら苑 事務局", " ℡：03-1234-5678", " 東京都千代田区丸の内1-1"}, p.Skip(p.IndexOf("さくら苑 事務局")).Take(3)))
        Assert.Equal(2, 末尾("請求書", "請求額").Count)
        Assert.All(末尾("請求書", "請求額"), Sub(p) Assert.Equal({和暦(請求日), "ご指定の口座から", 和暦(引落日), "に引き落とします。"}, p.Skip(p.IndexOf(和暦(請求日))).Take(4)))
        Assert.Equal(2, 末尾("領収書", "領収額").Count)
        Assert.All(末尾("領収書", "領収額"), Sub(p) Assert.Contains(p, Function(t) t.StartsWith("領収日　") AndAlso t.EndsWith(String.Format(" 年 {0:MM} 月 {0:dd} 日", 領収日))))
        ' Reopened after the stored settings are read again (as at the next start): the sheet shows what was entered.
        mCashManager.Load自社情報()
        Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
        Application.DoEvents()
        With DirectCast(Run.クライアントForm, f画面_利用者請求)
            Assert.Equal({請求日, 領収日, 引落日}, {.date請求日._My日付, .date領収日._My日付, .date引落日._My日付})
            Assert.True(.chk引き落とし日印字.Checked)
            Assert.Equal({"ご指定の口座から", "に引き落とします。", "さくら苑 事務局", "千代田区", "丸の内1-1", "03-1234-5678"},
                         {.txt引き落とし日文言１.Text, .txt引き落とし日文言２.Text, .txt名称.Text, .hist市区町村._Myデータ取得または設定, .txt住所1.Text, .My電話番号._My電話番号})
        End With
    End Sub
End Class
