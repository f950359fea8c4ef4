Imports System.IO
Imports Xunit

''' <summary>
''' The care-plan screens (施設サービス計画), the month plan's service-type buttons and the maintenance screen (維持管理) as a user works them:
''' opened by Run.DispatchPage after the program's start, filled in, saved, opened again.
''' </summary>
Public Class PlanJobTests
    Implements IDisposable
    ' Modal boxes answered as a user would: their first button (OK, Yes), unless OnDialog fills the box.
    Private Shared ReadOnly Answerer As New Timer With {.Interval = 150}
    Private Shared OnDialog As Func(Of Form, Boolean) = Function(d) False
    ' The resident's plan (sheet 1) number 1, FK_計画_基準 7.
    Private Const Plan7 As String = "Insert Into [T_サービス計画_施設サービス計画_計画書1] ([更新キー],[FK_利用者],[FK_計画_基準],[計画書番号],[S計画変更日]) Values ('k1','KY0001',7,1,'2024-04-01')"

    Shared Sub New()
        AddHandler Answerer.Tick, Sub()
                                      For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                          If OnDialog(f) Then Continue For
                                          Dim b = f.Controls.OfType(Of Button).FirstOrDefault()
                                          If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                      Next
                                  End Sub
    End Sub

    Private Shared Sub Start(seed As String)
        Dim db = SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ]) Values ('S1',N'山田',N'花子','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名]) Values ('KY0001',N'佐藤',N'一郎')" & vbLf & seed)
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        Assert.True(RunTOP画面.Isパスワード一致("admin", "admin"))
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Answerer.Enabled = True
    End Sub

    ' The program ends after each test as a user closes it, so the next test (of any class) starts it afresh.
    Public Sub Dispose() Implements IDisposable.Dispose
        Run.メインフレームForm.Close()
        Application.DoEvents()
        Answerer.Enabled = False
        OnDialog = Function(d) False
    End Sub

    ' A click as the button raises it (a screen left hidden by an earlier test's frame takes no PerformClick).
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Open(Of T As Form)(page As Integer, Optional major As en.タブボタン_番号 = en.タブボタン_番号.施設サービス計画, Optional minor As en.タブシート_番号 = en.タブシート_番号.施設サービス計画書_施設) As T
        Run.DispatchPage(major, minor, page)
        Application.DoEvents()
        Return CType(Run.クライアントForm, T)
    End Function

    <Fact>
    Public Sub Top_OpenedFromItsTab_KeepsTheLegendNamesOfItsTwoCharts()
        Start("")
        Dim f = Open(Of f施設サービス計画_TOP画面)(0, minor:=en.タブシート_番号.施設サービス計画書_TOP)
        Dim names = CareJobTests.All(f.zBase統計情報).OfType(Of Label).Select(Function(l) l.Text).Where(Function(t) t Like "[４-７]ヶ月*").OrderBy(Function(t) t, StringComparer.Ordinal)
        Assert.Equal({"４ヶ月未満", "４ヶ月未満", "５ヶ月未満", "５ヶ月未満", "６ヶ月未満", "６ヶ月未満", "７ヶ月以上", "７ヶ月以上", "７ヶ月未満", "７ヶ月未満"}, names)
    End Sub

    <Fact>
    Public Sub Plan1_NewPlanIsNumbered_SavedShownAgain_AndDeleted()
        Start("")
        Dim f = Open(Of f施設サービス計画書_計画書1)(0)
        Assert.Equal(0, f.cmb計画作成日.Items.Count)
        Click(f.btn新規)
        f.txt居宅S計画1_意向.Text = "自宅に帰りたい"
        Click(f.btn保存)
        f = Open(Of f施設サービス計画書_計画書1)(0)
        Assert.Equal(1, f.cmb計画作成日.Items.Count)
        Assert.Equal("自宅に帰りたい", f.txt居宅S計画1_意向.Text)
        Dim k1 = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(mAdo.TBL_KEIKAKUSYO_1, "").Single
        Assert.Equal({1, 1}, {k1.FK_計画_基準, k1.計画書番号})
        Assert.Equal(1, mCashManager.Get利用者情報("KY0001").K_サービス計画書_最新作成番号)
        Click(f.btn削除)
        Assert.Equal(0, f.cmb計画作成日.Items.Count)
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount(mAdo.TBL_KEIKAKUSYO_1, ""))
    End Sub

    <Fact>
    Public Sub Plan2_RowsOfThePlan_SavedInTheirOrder_AndShownAgain()
        Start(Plan7)
        Dim f = Open(Of f施設計画書_計画書2)(1)
        Dim rows = f.Pnl行.Controls.OfType(Of My施設計画書_計画書2_行).ToArray
        Assert.Equal(4, rows.Length)
        rows(0).ttb居宅_計画書2_課題.Text = "歩きたい"
        rows(1).ttb居宅_計画書2_課題.Text = "食べたい"
        rows(1)._MySelected = True
        Click(f.btn上移動)
        Click(f.btn保存)
        f = Open(Of f施設計画書_計画書2)(1)
        Assert.Equal({"食べたい", "歩きたい", "", ""}, f.Pnl行.Controls.OfType(Of My施設計画書_計画書2_行).Select(Function(r) r.ttb居宅_計画書2_課題.Text).ToArray)
        ' Each row is numbered in its order and keyed (PK_計画書2, which its monitorings point at) once, when new.
        Dim saved = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書2_行)(mAdo.TBL_KEIKAKUSYO_2, "[FK_計画_基準] = 7", "[計画書2番号]")
        Assert.Equal({1, 2, 3, 4}, saved.Select(Function(r) r.計画書2番号).ToArray)
        Assert.Equal(4, saved.Select(Function(r) r.PK_計画書2).Where(Function(k) k > 0).Distinct.Count)
    End Sub

    <Fact>
    Public Sub LoginUsers_StaffPasswordSaved_AndAPCTakenOffTheLoginCount()
        Start("Insert Into [M_ログインユーザー情報] ([ログイン名],[ログイン情報]) Values ('PC1','2024-04-01 09:00'), ('PC2','2024-04-01 10:00')")
        Dim f = Open(Of f維持管理_ログインユーザー設定画面)(0, en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_ユーザログイン)
        Run.クライアントClass.カテゴリ別共通リスト_Click("S1")
        f.txtパスワード.Text = "new"
        f.CheckBox22.Checked = True
        Click(f.btn保存)
        Assert.True(RunTOP画面.Isパスワード一致("S1", "new"))
        Assert.Equal("2 名", f.lblログイン数.Text)
        f.MyGradSelectList1.ListIndex = 0
        Click(f.btn選択行のPCを削除)
        Assert.Equal("1 名", f.lblログイン数.Text)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_ログインユーザー情報", ""))
    End Sub

    <Fact>
    Public Sub Meeting_NewMeetingOfThePlanIsNumbered_SavedAndShownAgain()
        Start(Plan7)
        Dim f = Open(Of f施設計画書_サービス担当者会議)(3)
        Click(f.btn新規)
        f.txt検討内容.Text = "食事形態の変更"
        f.cmb出席者2.ComboBox1.Text = "看護師 田中"
        Click(f.btn保存)
        f = Open(Of f施設計画書_サービス担当者会議)(3)
        Assert.Equal(1, f.cmb会議作成日.Items.Count)
        Assert.Equal("食事形態の変更", f.txt検討内容.Text)
        Assert.Equal("看護師 田中", f.cmb出席者2.ComboBox1.Text)
        Dim m = cデータ_基本.MakeList(Of cデータ_施設計画書_サービス担当者会議)(mAdo.TBL_KEIKAKUSYO_4, "").Single
        Assert.Equal({7, 1, 1}, {m.FK_計画_基準, m.計画書番号, m.回数})
        Assert.Contains("食事形態の変更", Printed(f.btn印刷)) ' its 印刷, tagged as the other plan sheets' (untagged, it has no caption and does nothing)
        ' 第5表 is laid out 2770 wide, A4 landscape's printable width: every box on its page (its frameless text strips start a unit inside theirs).
        Dim size = m印刷処理.PrintableSize
        Assert.All(m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Where(Function(c) Not c.NoFrame), Sub(c) Assert.True(c.left >= 0 AndAlso c.left + c.width <= size.Width AndAlso c.top + c.height <= size.Height, $"{c.Text1} {c.left},{c.top} {c.width}x{c.height} on {size}"))
    End Sub

    <Fact>
    Public Sub MonitoringEvaluation_OfAGoal_EnteredInItsDialog_ShownUnderTheGoal()
        Start(Plan7 & vbLf & "Insert Into [T_サービス計画_施設サービス計画_計画書2] ([FK_利用者],[FK_計画_基準],[PK_計画書2],[計画書2番号],[長期目標]) Values ('KY0001',7,5,1,N'歩く')")
        Dim f = Open(Of f施設計画書_モニタリング_評価)(8)
        Dim goal = f.Pnl行.Controls.OfType(Of My施設計画書_モニタリング_評価_目標).Single
        Assert.Equal(0, goal.get件数)
        OnDialog = Function(d)
                       Dim r = TryCast(d, d施設計画書_モニタリング_評価_登録)
                       If r Is Nothing Then Return False
                       r.MyCombo職員情報1._Selected職員Key = "S1"
                       r.txt所見.Text = "杖で歩けている"
                       r.btn保存.PerformClick()
                       Return True
                   End Function
        Click(goal.lbl長期目標)
        goal = f.Pnl行.Controls.OfType(Of My施設計画書_モニタリング_評価_目標).Single
        Assert.Equal(1, goal.get件数)
        Dim e = cデータ_基本.MakeList(Of cデータ_施設計画書_モニタリング評価)("T_サービス計画_施設サービス計画_モニタリング評価", "").Single
        Assert.Equal({"5", "S1", "杖で歩けている"}, {e.FK_計画書2, e.評価者, fc.s文字関係.DecodeChar(e.所見, True)})
        ' モニタリング(総括)'s 新規 and 保存: the summary's row points at the evaluation (the row needs that number, and 新規 must not end the program).
        Dim fm = Open(Of f施設計画書_モニタリング_総括)(9)
        Click(fm.btn新規)
        Click(fm.btn保存)
        Assert.Equal({1, 1}, {e.PK_モニタリング評価, cデータ_基本.MakeList(Of cデータ_施設計画書_モニタリング総括_02詳細)("T_サービス計画_施設サービス計画_モニタリング総括_02詳細", "").Single.FK_モニタリング評価})
    End Sub

    <Fact>
    Public Sub Plan1_NewPlanCopiedFromTheShownOne_TakesItsSheet2Rows()
        Start(Plan7 & vbLf & "Insert Into [T_サービス計画_施設サービス計画_計画書2] ([FK_利用者],[FK_計画_基準],[PK_計画書2],[計画書2番号],[長期目標]) Values ('KY0001',7,5,1,N'歩く')")
        Dim f = Open(Of f施設サービス計画書_計画書1)(0)
        OnDialog = Function(d)
                       Dim n = TryCast(d, d島村_新規作成_基本Dlg)
                       If n IsNot Nothing Then n.RadioButton2.Checked = True
                       Return False
                   End Function
        Click(f.btn新規)
        Click(f.btn保存)
        Assert.Equal({"7:歩く", "8:歩く"}, cデータ_基本.MakeList(Of cデータ_施設計画書_計画書2_行)(mAdo.TBL_KEIKAKUSYO_2, "", "[FK_計画_基準]").Select(Function(r) r.FK_計画_基準 & ":" & r.長期目標).ToArray)
    End Sub

    <Fact>
    Public Sub DailyRoutine_TimetableEntryAndAsNeededService_SavedAndShownAgain()
        Start(Plan7)
        Dim f = Open(Of fV4_計画書_施設_日課計画表)(7)
        Assert.Equal(1, f.cmb計画作成日.Items.Count)
        f.time開始時間.Text = "10:00" : f.time終了時間.Text = "10:30"
        f.hist内容._Myデータ取得または設定 = "体操" : f.hist担当者._Myデータ取得または設定 = "介護職員"
        Click(f.btnスケジュールの新規変更)
        f.radio共通サービス.Checked = True
        f.time開始時間.Text = "15:00" : f.time終了時間.Text = "15:30"
        f.hist内容._Myデータ取得または設定 = "おやつ"
        Click(f.btnスケジュールの新規変更)
        f.txt随時実施_個別_サービス.Text = "水分補給"
        f.txt居宅S計画3_週単位以外のサービス.Text = "月1回 理美容"
        Click(f.btn保存)
        f = Open(Of fV4_計画書_施設_日課計画表)(7)
        Assert.Equal({"おやつ", "体操"}, f.Myビュー_施設_日課計画表1.Items.Select(Function(s) s.サービス名称).ToArray)
        Assert.Equal({"水分補給", "月1回 理美容"}, {f.txt随時実施_個別_サービス.Text, f.txt居宅S計画3_週単位以外のサービス.Text})
        Dim rows = cデータ_基本.MakeList(Of c施設DB_時間割_データ)(mV4_Ado.TBL_施設_時間割, "", "[対象_サービス名称]")
        Assert.Equal({"0:おやつ", "7:体操"}, rows.Select(Function(r) r.FK_計画_基準 & ":" & r.対象_サービス名称).ToArray)
    End Sub

    <Fact>
    Public Sub MonthPlan_TypeButton99DroppedOnTheSheet_AddsTheServiceChosenInItsBubble()
        Start("Update [M_利用者_個人] Set [有効フラグ] = '1', [性別] = N'男', [生年月日] = '1940-01-01'" & vbLf &
              "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('KY0001','131003','0000000001',N'要介護３','2020-01-01','2099-12-31')" & vbLf &
              "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称]) Values ('J1','1370000001',N'本館')" & vbLf &
              "Insert Into [M_登録情報_自社] ([自己_PK_事業所_51]) Values ('J1')" & vbLf &
              "Insert Into [M_登録情報_保険外サービス] ([課金コード],[課金名称],[有効フラグ],[金額],[料金計算単位],[FK_サービス事業者]) Values ('H1',N'理美容','1',1000,'1','J1')")
        Dim f = Open(Of fV4_施設系_スケジュール画面)(0, en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_月間個人予定)
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY0001")
        ' The pointer on 99 brings its drag copy over it; pressed and let go there, the copy opens 99's bubble.
        DailyJobTests.Mouse(f.btn種類_99, 5, 5, "OnMouseEnter")
        DailyJobTests.Mouse(f.Controls.OfType(Of PictureBox).Single(Function(p) p.Cursor Is Cursors.Hand), 5, 5, "OnMouseDown", "OnMouseUp")
        Dim bubble = DirectCast(Run.クライアントForm, f吹き出し_99_保険外)
        Click(Run.保険外サービスリストForm.MyNameList1.MySelectList1.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton1"))
        Dim 月初 As New Date(Today.Year, Today.Month, 1)
        Click(bubble.dateカレンダー.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton" & (15 + 月初.DayOfWeek)))
        Click(bubble.btnOK)
        Dim row = f.Myビュー_施設系_提供票1.利用提供票_予定と実績マージ済み_リスト.Single(Function(r) r.サービスコード = "H1")
        Assert.Equal({"理美容", "1"}, {row.サービス名称, CStr(row.予定_請求回数)})
        Assert.Equal(1, row.予定_日付List(15))
        ' The row's header double-clicked brings its bubble again; its 削除 (answered Yes) takes the row off the sheet.
        DailyJobTests.Mouse(f.Myビュー_施設系_提供票1.pic見出し1, 5, 5, "OnMouseDown", "OnMouseDoubleClick")
        Click(DirectCast(Run.クライアントForm, f吹き出し_99_保険外).btn削除)
        Assert.Empty(f.Myビュー_施設系_提供票1.利用提供票_予定と実績マージ済み_リスト.Where(Function(r) r.サービスコード = "H1"))
    End Sub

    ' Whether a real click at the middle of c reaches it: the window under the point in the X server's stacking, as the
    ' mouse finds it, is c's or one of its parts'.
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (d As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (d As IntPtr) As IntPtr
    Private Declare Function XTranslateCoordinates Lib "libX11.so.6" (d As IntPtr, src As IntPtr, dst As IntPtr, x As Integer, y As Integer, ByRef dx As Integer, ByRef dy As Integer, ByRef child As IntPtr) As Boolean
    Private Shared Function Reached(c As Control) As Boolean
        Static d As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim p = c.PointToScreen(New Point(c.Width \ 2, c.Height \ 2))
        Dim root = XDefaultRootWindow(d), w = root, child As IntPtr, dx, dy As Integer
        Do
            XTranslateCoordinates(d, root, w, p.X, p.Y, dx, dy, child)
            If child = IntPtr.Zero Then Return c Is Control.FromChildHandle(w) OrElse c.Contains(Control.FromChildHandle(w))
            w = child
        Loop
    End Function

    ' 計画書(2) and モニタリング総括 stand over their background picture (PictureBox1, added last in their designers): a
    ' click on a button or an input reaches it. モニタリング総括's 印刷 goes through its dialog.
    <Fact>
    Public Sub Plan2AndMonitoringSummary_TheirButtonsAndInputs_TakeRealClicks()
        Start(Plan7)
        Dim f2 = Open(Of f施設計画書_計画書2)(1)
        For Each c As Control In {f2.btn保存, f2.btn印刷, f2.btn行追加, f2.cmb計画作成日}
            Assert.True(Reached(c), c.Name)
        Next
        Dispose()
        Start(Plan7)
        Dim fm = Open(Of f施設計画書_モニタリング_総括)(9)
        For Each c As Control In {fm.btn新規, fm.btn保存, fm.btn印刷, fm.Date作成日}
            Assert.True(Reached(c), c.Name)
        Next
        ' Its 印刷 opens its dialog with the resident's name; OK previews the record, キャンセル prints nothing.
        Click(fm.btn新規)
        Dim seen As New List(Of String)
        OnDialog = Function(d)
                       Dim p = TryCast(d, Dlg印刷_施設計画書_モニタリング総括)
                       If p IsNot Nothing Then
                           seen.Add(p.lbl利用者.Text)
                           If seen.Count = 1 Then p.btnOK.PerformClick() Else p.Close()
                       ElseIf TypeOf d Is FcReports.dプレビュー_ActiveReports Then
                           seen.AddRange(CType(d, FcReports.dプレビュー_ActiveReports).Document.Pages.SelectMany(Function(g) g.AllItems).Select(Function(i) i.Text))
                           d.Close()
                       Else
                           Return False
                       End If
                       Return True
                   End Function
        Click(fm.btn印刷)
        Dim printed = seen.Count
        Click(fm.btn印刷)
        Assert.Equal("佐藤 一郎", seen(0))
        Assert.Contains("佐藤 一郎 様", seen.Skip(1))
        Assert.Equal({"佐藤 一郎"}, seen.Skip(printed))
    End Sub

    ' 栄養計画's スクリーニング・アセスメント・モニタリング, for a resident with a Latin name: the inputs and buttons take real
    ' clicks; a record entered is saved and listed with its 実施日, also after another resident was shown; 印刷 opens its
    ' dialog with the name, OK previews the record, キャンセル prints nothing.
    <Fact>
    Public Sub NutritionSAM_RecordSaved_ListedAfterAnotherResident_AndPreviewedThroughItsDialog()
        Start("Update [M_利用者_個人] Set [姓] = 'Sato', [名] = 'Ichiro'" & vbLf & "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名]) Values ('KY0002',N'川上',N'次郎')")
        Dim f = Open(Of fサービス計画_栄養計画管理_S_A_M_GridViewInput)(0, minor:=en.タブシート_番号.施設サービス計画書_栄養計画)
        For Each c As Control In {f.btn新規, f.btn保存, f.btn印刷, f.date実施日, f.txt要介護度_病名_特記事項等}
            Assert.True(Reached(c), c.Name)
        Next
        Click(f.btn新規)
        f.txt要介護度_病名_特記事項等.Text = "糖尿病"
        Click(f.btn保存)
        Dim day = fc.d日付関係.和暦YMD(Date.Today, False)
        For Each k In {"KY0002", "KY0001"}
            mFirstCare_共通情報.Selected利用者Key = k
            Run.クライアントClass.カテゴリ別共通リスト_Click(k)
        Next
        Assert.Equal(day, f.dgView.Rows.Cast(Of DataGridViewRow).Single.Cells(0).FormattedValue)
        Dim seen As New List(Of String)
        OnDialog = Function(d)
                       Dim p = TryCast(d, Dlg印刷_サービス計画_栄養サービス計画_S_A_M)
                       If p IsNot Nothing Then
                           seen.Add(p.lbl利用者.Text & If(p.lbl利用者.Height < p.lbl利用者.PreferredHeight, " (cut)", ""))
                           If seen.Count = 1 Then p.btnOK.PerformClick() Else p.Close()
                       ElseIf TypeOf d Is FcReports.dプレビュー_ActiveReports Then
                           seen.AddRange(CType(d, FcReports.dプレビュー_ActiveReports).Document.Pages.SelectMany(Function(g) g.AllItems).Select(Function(i) i.Text))
                           d.Close()
                       Else
                           Return False
                       End If
                       Return True
                   End Function
        Click(f.btn印刷)
        Dim printed = seen.Count
        Click(f.btn印刷)
        Assert.Equal("Sato Ichiro", seen(0))
        Assert.Contains("Sato Ichiro", seen.Skip(1))
        Assert.Contains(fc.d日付関係.和暦YMD(Date.Today, True), seen)
        Assert.Equal({"Sato Ichiro"}, seen.Skip(printed))
    End Sub

    ' 栄養計画's 栄養ケア計画: a plan saved and printed opens its dialog with the resident's name; OK previews the plan with
    ' the name and the program keeps running.
    <Fact>
    Public Sub NutritionCarePlan_Printed_ThroughItsDialog_PreviewsThePlan()
        Start("")
        Dim f = Open(Of fサービス計画_栄養計画管理_計画書)(2, minor:=en.タブシート_番号.施設サービス計画書_栄養計画)
        Click(f.btn新規)
        Click(f.btn保存)
        Dim seen As New List(Of String)
        OnDialog = Function(d)
                       Dim p = TryCast(d, Dlg印刷_サービス計画_栄養サービス計画_計画書)
                       If p IsNot Nothing Then
                           seen.Add(p.lbl利用者.Text)
                           p.btnOK.PerformClick()
                       ElseIf TypeOf d Is FcReports.dプレビュー_ActiveReports Then
                           seen.AddRange(CType(d, FcReports.dプレビュー_ActiveReports).Document.Pages.SelectMany(Function(g) g.AllItems).Select(Function(i) i.Text))
                           d.Close()
                       Else
                           Return False
                       End If
                       Return True
                   End Function
        Click(f.btn印刷)
        Assert.Equal("佐藤 一郎", seen(0))
        Assert.Contains("佐藤 一郎", seen.Skip(1))
        Assert.False(Run.メインフレームForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Plan1_PrintedOnANewDatabase_ShowsItsPagesInThePreview()
        Start(Plan7)
        Dim f = Open(Of f施設サービス計画書_計画書1)(0)
        Dim seen As New List(Of String)
        OnDialog = Function(d)
                       If TypeOf d Is PrintPreviewDialog Then
                           seen.Add("preview")
                           d.Close()
                           Return True
                       End If
                       Dim p = TryCast(d, Dlg印刷_サービス計画_施設サービス計画_1_2_3)
                       If p Is Nothing OrElse seen.Contains("dialog") Then Return False
                       seen.Add("dialog")
                       p.rdo施設サービス計画書.Checked = True
                       p.btnOK.PerformClick()
                       Return True
                   End Function
        Click(f.btn印刷)
        Assert.Equal({"dialog", "preview"}, seen.ToArray)
        Assert.NotEmpty(m印刷処理.PrintDataListOfList)
    End Sub

    ' 週間計画表: その他 (99) dragged from its type button onto Tuesday 10:00 of the week view opens the plan bubble there;
    ' named 「入浴」 and taken, it is listed, saved as the plan's weekly row and shown again.
    <Fact>
    Public Sub WeeklyPlan_ServiceDraggedOntoTheWeek_NamedInTheBubble_SavedAndShownAgain()
        Start(Plan7)
        Dim f = Open(Of f計画書_居宅_週間)(2)
        Dim v = f.My週間ビュー1
        DailyJobTests.Mouse(f.btn種類_99, 5, 9, "OnMouseEnter")
        Dim box = f.Controls.OfType(Of PictureBox).Single(Function(p) p.Cursor Is Cursors.Hand) ' the type box, put on the button
        ' Where the mouse lets it go: the box's middle on Tuesday, its top on 10:00.
        Dim at As New Point(f.baseビュー.Left + v.Left + v._MyTimeWidth * 3 \ 2, f.baseビュー.Top + v.Top + (10 - v._MyTop時間) * 2 * v._MyTimeHeight + 9)
        DailyJobTests.Mouse(box, 5, 9, "OnMouseDown")
        DailyJobTests.Mouse(box, at.X - box.Left, at.Y - box.Top, "OnMouseMove")
        DailyJobTests.Mouse(box, at.X - box.Left, at.Y - box.Top, "OnMouseMove", "OnMouseUp")
        Dim bubble = DirectCast(Run.クライアントForm, f吹き出し_計画書_共通)
        Assert.Equal({"10:00", "11:00"}, {bubble.time開始時間.Text, bubble.time終了時間.Text})
        bubble.hist保険外サービス_名称._Myデータ取得または設定 = "入浴"
        Click(bubble.btnOK)
        Application.DoEvents()
        Dim Listed = Function() f.lst種類別_週間スケジュール.List.Select(Function(c) c.表示テキスト情報(0).表示テキスト).ToArray
        Assert.Equal({"火 10:00 入浴"}, Listed())
        Click(f.btn保存)
        f = Open(Of f計画書_居宅_週間)(2)
        Assert.Equal({"火 10:00 入浴"}, Listed())
        Assert.Equal({"入浴"}, f.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト.Select(Function(s) s.サービスコード名称).ToArray)
        Dim w = cデータ_計画書_計画書3.計画書_週間リスト.Single
        Assert.Equal({"7", "火", "10:00", "11:00", "99.入浴"}, {CStr(w.FK_計画_基準), w.対象_曜日, fc.d日付関係.時間HM(w.サービス開始日時, False), fc.d日付関係.時間HM(w.サービス終了日時, False), w.対象_サービス種類})
    End Sub
    ' A second resident, picked between, as a user looks at another one and back.
    Private Const Resident2 As String = "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名]) Values ('KY0002',N'鈴木',N'二郎')"

    Private Shared Sub Pick(key As String)
        mFirstCare_共通情報.Selected利用者Key = key
        Run.クライアントClass.カテゴリ別共通リスト_Click(key)
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the sheet's 印刷 (its print dialog taken with OK) and gives the texts of the pages the preview shows.</summary>
    Private Shared Function Printed(b As Control) As String()
        Dim seen As New List(Of String)
        OnDialog = Function(d)
                       If TypeOf d Is PrintPreviewDialog Then seen.Add("preview") : d.Close() : Return True
                       Dim p = TryCast(d, AbstractDlg印刷_サービス計画_施設サービス計画)
                       If p Is Nothing OrElse seen.Contains("dialog") Then Return False
                       seen.Add("dialog") : p.btnOK.PerformClick()
                       Return True
                   End Function
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Click(b)
        Assert.Contains("preview", seen)
        Return m印刷処理.PrintDataListOfList.SelectMany(Function(p) p).Select(Function(c) c.Text1).ToArray
    End Function

    ' リハビリ計画: 新規 (its dialog's OK), 本人の希望 typed, 保存: stored, shown again once another resident and this one are picked,
    ' printed with the resident's name. The sheet checks no input.
    <Fact>
    Public Sub RehabPlan_NewPlanSaved_ShownAgainAfterAnotherResident_AndPrinted()
        Start(Resident2)
        Dim f = Open(Of fリハビリテーション実施計画書)(0, minor:=en.タブシート_番号.施設サービス計画書_リハビリ計画)
        f.Parent.Show() ' shown as to a user (the frame the tests start keeps its client area hidden)
        Click(f.btn新規)
        f.TabControl1.SelectedTab = f.TabPage1
        f.TransTextbox70.Text = "庭を歩きたい"
        Assert.True(f.btn保存.Enabled)
        Click(f.btn保存)
        Assert.Equal("庭を歩きたい", cデータ_基本.MakeList(Of cデータ_リハビリテーション実施計画書)(cリハビリテーション実施計画書.DB_TBL_NAME, "").Single.本人の希望)
        Pick("KY0002")
        Assert.Equal("", f.TransTextbox70.Text)
        Pick("KY0001")
        Assert.Equal("庭を歩きたい", f.TransTextbox70.Text)
        Dim texts = Printed(f.btn印刷)
        Assert.Contains("利用者名　佐藤 一郎　様", texts)
        Assert.Contains("庭を歩きたい", texts)
    End Sub

    ' 療養指導 (主治医意見書): 新規 on 基本情報, 主治医_氏名 typed, 保存: stored, shown again once another resident and this one are
    ' picked, printed with the resident's name. The sheet checks no input.
    <Fact>
    Public Sub DoctorOpinion_NewOpinionSaved_ShownAgainAfterAnotherResident_AndPrinted()
        Start(Resident2)
        Dim f = Open(Of f主治医意見書)(8, minor:=en.タブシート_番号.施設サービス計画書_療養指導)
        f.Parent.Show()
        Click(f.btn新規)
        f.txt医師名.Text = "山本 太郎"
        Assert.True(f.btn保存.Enabled)
        Click(f.btn保存)
        Assert.Equal("山本 太郎", cデータ_基本.MakeList(Of cデータ_主治医意見書)(c主治医意見書.DB_TBL_NAME, "").Single.主治医_氏名)
        Pick("KY0002")
        Assert.Equal("", f.txt医師名.Text)
        Pick("KY0001")
        Assert.Equal("山本 太郎", f.txt医師名.Text)
        Dim texts = Printed(f.btn印刷)
        Assert.Contains("利用者名　佐藤 一郎　様", texts)
        Assert.Contains("山本 太郎", texts)
    End Sub

    ' 照会内容: 新規 is refused while the resident has no plan (1); with one, 新規 (the plan taken in its dialog), an inquiry typed
    ' in a row added, 保存: stored, shown again once another resident and this one are picked, printed with the name.
    <Fact>
    Public Sub Inquiry_NewSheetOfThePlanSaved_ShownAgainAfterAnotherResident_AndPrinted()
        Start(Plan7 & vbLf & Resident2 & vbLf & "Update [T_サービス計画_施設サービス計画_計画書1] Set [利用者_氏名] = N'佐藤 一郎'") ' as the plan's sheet stores it
        Dim boxes As New List(Of String)
        OnDialog = Function(d)
                       boxes.Add(If(CStr(d.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(d)), d.Text))
                       Return False
                   End Function
        Dim f = Open(Of f施設計画書_照会内容)(4)
        f.Parent.Show()
        Pick("KY0002")
        Click(f.btn新規)
        Assert.Equal("計画書(1)が一件も作成されていません。", boxes.Last)
        Pick("KY0001")
        Click(f.btn新規)
        Click(f.My照会内容パネル1.Controls.OfType(Of Button).First(Function(b) b.Text = "行追加"))
        Dim row = f.My照会内容パネル1.画面_Pnl追加行.Controls(0).Controls.OfType(Of TextBox).First(Function(t) CStr(t.Tag) = "照会内容,varchar")
        row.Text = "食事の形態"
        Assert.True(f.btn保存.Enabled)
        Click(f.btn保存)
        Assert.Equal("食事の形態", cデータ_基本.MakeList(Of cデータ_照会内容_詳細)(mAdo.TBL_KEIKAKUSYO_5_SYOSAI, "").Single.照会内容)
        Pick("KY0002")
        Assert.Equal(0, f.cmb照会作成日.Items.Count)
        Pick("KY0001")
        Assert.Equal(1, f.cmb照会作成日.Items.Count)
        Assert.Equal("食事の形態", f.My照会内容パネル1.画面_Pnl追加行.Controls(0).Controls.OfType(Of TextBox).First(Function(t) CStr(t.Tag) = "照会内容,varchar").Text)
        Dim texts = Printed(f.btn印刷)
        Assert.Contains("利用者名　佐藤 一郎　様", texts)
        Assert.Contains("食事の形態", texts)
    End Sub
End Class
