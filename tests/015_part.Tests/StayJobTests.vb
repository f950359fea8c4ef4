Imports Xunit

''' <summary>
''' The jobs of 施設利用管理 and 施設予定管理 from the program's start: a resident's month plan (provision sheet) made from
''' the room booking, saved, read again, confirmed and counted on the schedule TOP; the beds of the day with the booking.
''' </summary>
Public Class StayJobTests
    Private Shared 月初 As Date = New Date(Today.Year, Today.Month, 1)

    ' Opens the program on a database holding one staff member, resident U1 (要介護３) and U1's booking of room 101 from the 1st.
    Private Shared Sub Start(Optional more As String = "", Optional db As String = "FirstCareV7_特養", Optional settings As String = "")
        StartTests.NewDb(db, more & vbLf & String.Format(
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名]) Values ('S1',N'山田',N'花子')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('U1',N'佐藤',N'一郎','1',N'男','1940-01-01')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('U1','131003','0000000001',N'要介護３','2020-01-01','2099-12-31')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称]) Values ('J1','1370000001',N'本館')" & vbLf &
            "Insert Into [M_登録情報_自社] ([自己_PK_事業所_51]) Values ('J1')" & vbLf &
            "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('101',N'本館',N'101号室',1,'A',N'従来型個室')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類],[予約確定フラグ]) Values ('101.1','U1','{0:yyyy-MM-dd}','2099-12-31',N'特養用',N'個室','1')", 月初), settings)
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        RunTOP画面.Isパスワード一致("admin", "admin")
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show() Else Run.Start() ' one frame a process: a second frame is no MDI container
        mCashManager.ReloadCashData(True)
    End Sub

    ' Answers every message box and dialog with its Yes (or OK, or accept) button, as a user who goes ahead, and notes their texts.
    Private Shared Function AnswerYes(texts As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                   Dim msg = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   texts.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
                                   Dim b = f.Controls.OfType(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.OfType(Of Control))).OfType(Of Button).
                                       Where(Function(x) x.DialogResult = DialogResult.Yes OrElse x.DialogResult = DialogResult.OK OrElse x Is f.AcceptButton).OrderBy(Function(x) x.DialogResult <> DialogResult.Yes).FirstOrDefault
                                   If b IsNot Nothing Then b.PerformClick() Else f.Close()
                               Next
                           End Sub
        Return t
    End Function

    ' A button's click as the user's, also while the frame another test class left is hidden (PerformClick needs it shown).
    Private Shared Sub Click(b As Control)
        b.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MonthPlan_FromTheRoomBooking_SavedAndReadAgain()
        Start()
        Dim boxes As New List(Of String)
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_月間個人予定, 0)
            Dim sheet = DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面)
            mFirstCare_共通情報.Selected利用者Key = "U1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
            Click(sheet.btn外泊情報を反映)
            Application.DoEvents()
            Click(sheet.btn保存)
            Application.DoEvents()
        End Using
        Assert.Equal("［部屋予約］情報を反映しますか？", boxes(0))
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_予定管理_月間個人予定_月単位", ""))

        ' Opened again, the month is 暫定 and its sheet has the stay on every day of the month.
        Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_月間個人予定, 0)
        Dim f = DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面)
        Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
        Assert.Contains("暫定", f.cmb対象年月.Text)
        Dim row = f.Myビュー_施設系_提供票1.利用提供票_予定と実績マージ済み_リスト.Single(Function(r) r.サービスコード = "3003") ' 福祉施設Ⅰ３ in the shipped master
        Assert.Equal(Date.DaysInMonth(月初.Year, 月初.Month), row.予定_請求回数)
        Assert.Equal("要介護３", row.要介護度fromサービス名称) ' the card's level, against which the row's days are painted

        ' Confirmed (確定), the month is saved again: the stored month and its rows are updated in place.
        Dim n As Integer = fc.AdoObj_Seq.GetRs_SelectCount("T_予定管理_提供票_月間", "")
        Using AnswerYes(boxes)
            Click(f.btn状態_確定)
            Application.DoEvents()
        End Using
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_予定管理_月間個人予定_月単位", "[状態] = N'確定'"))
        Assert.Equal(n, fc.AdoObj_Seq.GetRs_SelectCount("T_予定管理_提供票_月間", ""))

        ' The schedule TOP, turned to this month, counts it among the confirmed plans.
        Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_TOP, 0)
        Dim top = DirectCast(Run.クライアントClass, c予定管理_TOP画面)
        With DirectCast(Run.クライアントForm, f予定管理_TOP画面).cmb対象年月
            .SelectedItem = .Items.Cast(Of cComboData).Single(Function(c) DateJp.CDate(c.内部キー) = 月初)
        End With
        Assert.Equal({0, 1, 1}, {top.人数_暫定_要介護, top.人数_確定_要介護, top.全利用者数})
    End Sub

    <Fact>
    Public Sub MonthPlan_UnconfirmedBookingIsNotCarriedIn()
        Start()
        fc.AdoObj_Seq.ExecCmd("Update [T_施設利用管理_部屋予約] Set [予約確定フラグ] = '0'")
        Dim boxes As New List(Of String)
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_月間個人予定, 0)
            Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
            Click(DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面).btn外泊情報を反映)
            Application.DoEvents()
        End Using
        Assert.Equal({"部屋の予約が確定していないため、反映できません。"}, boxes.ToArray)
    End Sub

    ' The month plan's booking carried in, not saved; its プランのクリア answered No: the change is still there to save.
    <Fact>
    Public Sub MonthPlan_ClearAnsweredNo_KeepsTheChangeToSave()
        Start()
        Dim boxes As New List(Of String)
        Dim sheet As fV4_施設系_スケジュール画面
        Using AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_月間個人予定, 0)
            sheet = DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面)
            Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
            Click(sheet.btn外泊情報を反映)
            Application.DoEvents()
        End Using
        Assert.True(Run.クライアントClass.IsUpdate)
        Using BillJobTests.AnswerYes(boxes, noTo:="月間スケジュール情報をクリアします") ' the clear's question answered No
            Click(sheet.btnプランの一括削除)
            Application.DoEvents()
        End Using
        Assert.EndsWith("の月間スケジュール情報をクリアします。よろしいですか？", boxes.Last)
        Assert.True(Run.クライアントClass.IsUpdate)
    End Sub

    <Fact>
    Public Sub BedView_ShowsTheBookedResidentAwayOvernight()
        Start(String.Format("Insert Into [T_日常業務_外出外泊] ([FK_利用者],[開始日時],[終了日時]) Values ('U1','{0:yyyy-MM-dd} 10:00','{1:yyyy-MM-dd} 10:00')", Today.AddDays(-1), Today.AddDays(1)))
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_床部屋状況表示, 0)
        Dim v = DirectCast(Run.クライアントForm, f施設利用管理_床部屋状況表示).Myビュー_予約管理_ベッド単位1
        Dim bed = v.Items.Single(Function(r) r.コード = "101.1")
        Assert.True(bed.FK_利用者 = "U1" AndAlso bed.Is外泊中)
        Assert.Equal(1, v.表示中_ベッド数)
    End Sub
    ' A double-click on bed code's day of the 空床管理 view, as the user's mouse gives it (21 dots a day, 17 a row).
    Private Shared Sub DoubleClickBed(code As String, day As Integer)
        Dim v = DirectCast(Run.クライアントForm, f施設利用管理_空床管理).Myビュー_日常業務デイ1
        Dim pic = v.Controls.Find("picスケジュール1", True)(0)
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, (day - 1) * 21 + 10, v.表示用_Items.FindIndex(Function(b) b.コード = code) * 17 + 8, 0)
        For Each m In {"OnMouseMove", "OnMouseDown", "OnMouseDoubleClick"}
            pic.GetType.GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pic, {e})
        Next
    End Sub

    ' The bookings of the bed's month in the view, as stored (day, time, end, 予約確定, sex).
    Private Shared Function Bookings(code As String) As String()
        Return DirectCast(Run.クライアントForm, f施設利用管理_空床管理).Myビュー_日常業務デイ1.Items.Single(Function(b) b.コード = code).予約情報リスト.
            Select(Function(r) $"{r.開始日:dd} {r.開始時刻}-{r.終了日:yyyy-MM-dd} {r.予約確定フラグ} {r.性別}").ToArray
    End Function

    ' 空床管理 (入所期間管理): 鈴木, entered on 利用者情報 → 基本 in this session, is listed in its side list; clicked there,
    ' booked from the 1st in room 102, confirmed and with 栄養マネジメント加算, shown in the view and in 床部屋状況; on 空床管理 again, still the
    ' highlighted one, the booking changed (start time) and, with no other click, moved to room 103 on the 2nd.
    <Fact>
    Public Sub RoomBookings_MadeConfirmedChangedAndMovedInTheBubble()
        Start("Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('102',N'本館',N'102号室',1,'A',N'1.従来型個室')" & vbLf &
              "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('103',N'本館',N'103号室',1,'A',N'1.従来型個室')" & vbLf &
              KY1.Substring(KY1.IndexOf(vbLf) + 1).Replace("KY1", "KY000001")) ' 鈴木's certificate (its sheet has its own test), under the key 基本 gives her
        Dim boxes As New List(Of String)
        Dim Bubble = Function() DirectCast(Run.クライアントClass, cV4_吹き出し_New予約_部屋).クライアントForm
        Dim 栄養 = Function() DirectCast(Bubble().Controls.Find("chk栄養マネジメント加算51", True)(0), CheckBox) ' of the 特養 add-on parts
        Dim key As String
        Using AnswerFirst(boxes)
            Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
            Dim f = DirectCast(Run.クライアントForm, f利用者_基本画面)
            Click(f.btn新規作成)
            f.txt姓.Text = "鈴木" : f.txt名.Text = "和子" : f.txt姓_かな.Text = "ｽｽﾞｷ" : f.RadioButton2.Checked = True : f.date生年月日._My日付 = #5/5/1935#
            Click(f.Button2)
            RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Run.メインフレームForm.Timer1, EventArgs.Empty) ' the frame's timer: the caches read again
            Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_空床管理, 0)
            Dim list = Run.申込み者リストForm.MyNameList1.MySelectList1
            Dim i = list.List.FindIndex(Function(c) c.表示テキスト情報(0).表示テキスト.EndsWith("鈴木 和子"))
            key = list.List(i).内部キー
            Click(list.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton" & (i - list._My行頭Index + 1)))
            DoubleClickBed("102.1", 1)
            Bubble().chk予約確定.Checked = True
            栄養().Checked = True
            Click(Bubble().btnOK)
            Application.DoEvents()
        End Using
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_部屋予約", "")) ' U1's and 鈴木's
        Assert.Equal({"01 -2099-12-31 True 女性"}, Bookings("102.1"))
        Assert.True(DirectCast(Run.クライアントForm, f施設利用管理_空床管理).Myビュー_日常業務デイ1.Items.Single(Function(b) b.コード = "102.1").予約情報リスト(0).f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, "栄養マネジメント加算"))

        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_床部屋状況表示, 0)
        Assert.Equal(key, DirectCast(Run.クライアントForm, f施設利用管理_床部屋状況表示).Myビュー_予約管理_ベッド単位1.Items.Single(Function(r) r.コード = "102.1").FK_利用者)

        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_空床管理, 0)
        Using AnswerYes(boxes)
            DoubleClickBed("102.1", 1)
            Assert.True(栄養().Checked)
            Bubble().time開始時刻.Text = "10:00"
            Click(Bubble().btnOK)
            Application.DoEvents()
            DoubleClickBed("103.1", 2)
            Click(Bubble().btnOK)
            Application.DoEvents()
        End Using
        Dim 二日 As String = 月初.AddDays(1).ToString("yyyy-MM-dd")
        Assert.Equal({"01 10:00-" & 二日 & " True 女性"}, Bookings("102.1"))
        Assert.Equal({"02 -2099-12-31 True 女性"}, Bookings("103.1"))
    End Sub
    ' Answers each message box and dialog with its first button (Yes, OK), as RegJobTests does, and notes their texts.
    Private Shared Function AnswerFirst(texts As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                   texts.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.Text))
                                   f.Controls.OfType(Of Button).First.PerformClick()
                               Next
                           End Sub
        Return t
    End Function

    ' The sheet's button tagged so (新規, 保存, 削除) on the client form.
    Private Shared Function Button(tag As String) As Control
        Return mComSub.GetChildControlsList(Run.クライアントForm, True).OfType(Of Button).First(Function(b) tag.Equals(b.Tag))
    End Function

    ' Resident KY1 (keys the side lists take begin with KY), 要介護２.
    Private Const KY1 As String = "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('KY1',N'鈴木',N'和子','1',N'女','1935-05-05')" & vbLf &
        "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('KY1','131003','0000000002',N'要介護２','2020-01-01','2099-12-31')"

    ' Opens the sheet as its tab does and picks KY1 in the side list.
    Private Shared Function Open(Of T As Form)(minor As en.タブシート_番号, Optional page As Integer = 0) As T
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, minor, page)
        Application.DoEvents()
        mFirstCare_共通情報.Selected利用者Key = "KY1"
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
        Return CType(Run.クライアントForm, T)
    End Function

    ' 申込み管理: two applications of KY1 entered with 新規 and 保存, listed again, one deleted; on either screen of
    ' the sheet (the settings' IsDebug_新問合せ画面 picks the older one), whose forms name their controls alike.
    Private Shared Sub ApplicationsJob(Of T As Form)(is旧画面 As Boolean)
        Dim boxes As New List(Of String)
        Dim c = Function(f As Form, name As String) f.Controls.Find(name, True)(0)
        ' The setting is put again before each opening: the settings file of the tests lies in the shared temp folder.
        Dim Open = Function() As T
                       If is旧画面 Then PropIni.SetString("Debug", "IsDebug_新問合せ画面", "1")
                       Return StayJobTests.Open(Of T)(en.タブシート_番号.施設管理_申込み管理)
                   End Function
        Using AnswerFirst(boxes)
            For Each name In {"一郎", "二郎"}
                Dim f = Open()
                Click(Button("新規"))
                CType(c(f, "MyDate3"), MyDate)._My日付 = Today : c(f, "txtフリガナ").Text = "さとう" : c(f, "txt利用者氏名").Text = "佐藤" & name : c(f, "txt緊急氏名").Text = "佐藤花子"
                CType(c(f, "cmb受付担当"), ComboBox).SelectedIndex = 1 : CType(c(f, "RadioButton47"), RadioButton).Checked = True
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Assert.Equal({"保存しますか？"}, boxes.Distinct)
        Dim g = Open()
        Assert.Equal(2, CType(c(g, "cmb受付日時"), ComboBox).Items.Count)
        Assert.Equal("佐藤二郎", c(g, "txt利用者氏名").Text)
        Using AnswerFirst(boxes)
            Click(Button("削除"))
            Application.DoEvents()
        End Using
        Assert.Equal({"保存しますか？", "削除しますか？"}, boxes.Distinct)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_利用申込み", ""))
        Assert.Equal("佐藤一郎", c(Open(), "txt利用者氏名").Text)
    End Sub

    <Fact>
    Public Sub Applications_TwoSaved_ShownAgain_OneDeleted()
        Start(KY1)
        ApplicationsJob(Of f施設利用管理_renvomex_利用申込み管理)(False)
    End Sub

    <Fact>
    Public Sub Applications_OnTheOlderScreen_TwoSaved_ShownAgain_OneDeleted()
        Start(KY1)
        ApplicationsJob(Of f施設利用管理_利用申込み管理)(True)
    End Sub

    ' 預り金 金融機関: two accounts of KY1 entered with 新規 and 保存, listed again, one deleted.
    <Fact>
    Public Sub DepositBankAccounts_TwoSaved_ListedAgain_OneDeleted()
        Start(KY1)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For Each bank In {"みずほ", "りそな"}
                Dim f = Open(Of f預り金_金融機関画面)(en.タブシート_番号.施設管理_預り金管理, en.画面PageNo_施設利用管理_預り金管理.金融機関情報画面)
                Click(Button("新規"))
                f.hist銀行名._Myデータ取得または設定 = bank : f.hist支店名._Myデータ取得または設定 = "本店" : f.cmb預金種類.SelectedIndex = 1
                f.txt口座番号.Text = "1234567" : f.txt口座名義.Text = "スズキ カズコ"
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Dim g = Open(Of f預り金_金融機関画面)(en.タブシート_番号.施設管理_預り金管理, en.画面PageNo_施設利用管理_預り金管理.金融機関情報画面)
        Assert.Equal({"1 みずほ 普通", "2 りそな 普通"}, g.lst金融機関.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems(1).Text, i.SubItems(3).Text, i.SubItems(6).Text)))
        g.lst金融機関.Items(0).Selected = True
        Assert.Equal("みずほ", g.hist銀行名._Myデータ取得または設定)
        Using AnswerFirst(boxes)
            Click(Button("削除"))
            Application.DoEvents()
        End Using
        Assert.Equal({"新規作成", "保存しますか？", "削除しますか？"}, boxes.Distinct) ' blank or copy, then the questions
        Assert.Equal({"りそな"}, Open(Of f預り金_金融機関画面)(en.タブシート_番号.施設管理_預り金管理, en.画面PageNo_施設利用管理_預り金管理.金融機関情報画面).lst金融機関.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
    End Sub
    ' R4 専門職コメント: two comment sheets of KY1 made with 新規 and 保存, listed again, one deleted.
    <Fact>
    Public Sub R4StaffComments_TwoSaved_ListedAgain_OneDeleted()
        Start(KY1 & vbLf & "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ]) Values ('S2',N'川上',N'次郎','1')", "FirstCareV7_老健", StartTests.R4システム)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For Each day In {Today.AddDays(-1), Today}
                Dim f = Open(Of fR4_3_専門職コメント)(en.タブシート_番号.施設管理_R4, 2)
                Click(Button("新規"))
                f.MyDate1._My日付 = day : f.cmb担当者.SelectedIndex = f.cmb担当者.Items.Count - 1
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Dim g = Open(Of fR4_3_専門職コメント)(en.タブシート_番号.施設管理_R4, 2)
        Dim shown As New List(Of Date)
        For i = 0 To g.cmbアセスメント作成日.Items.Count - 1
            g.cmbアセスメント作成日.SelectedIndex = i
            Assert.Equal("S2", CType(g.cmb担当者.SelectedItem, FCLib.cComboData).内部キー)
            shown.Add(g.MyDate1._My日付)
        Next
        Assert.Equal({Today.AddDays(-1), Today}, shown.OrderBy(Function(d) d))
        Using AnswerFirst(boxes)
            Click(Button("削除"))
            Application.DoEvents()
        End Using
        Assert.Equal({"新規作成", "保存しますか？", "削除しますか？"}, boxes.Distinct)
        g = Open(Of fR4_3_専門職コメント)(en.タブシート_番号.施設管理_R4, 2)
        Assert.Equal(1, g.cmbアセスメント作成日.Items.Count)
        g.cmbアセスメント作成日.SelectedIndex = 0
        Assert.Equal(shown(0), g.MyDate1._My日付)
    End Sub
    ' R4 インテーク: with no resident picked, the sheet's 保存 stores no intake.
    <Fact>
    Public Sub R4Intake_SavedWithNoResident_StoresNothing()
        Start(KY1, "FirstCareV7_老健", StartTests.R4システム)
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_R4, 0)
        Application.DoEvents()
        mFirstCare_共通情報.Selected利用者Key = ""
        Run.クライアントClass.クライアントForm_Myプログラム開始()
        Dim f = DirectCast(Run.クライアントForm, fR4_1_インテーク)
        f.MyDate2._My日付 = Today
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            Click(Button("保存"))
            Application.DoEvents()
        End Using
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_1_インテーク", ""))
    End Sub
    ' 問合せ: two inquiries entered with 新規 and 保存, listed again, one deleted.
    <Fact>
    Public Sub Inquiries_TwoSaved_ListedAgain_OneDeleted()
        Start(KY1)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For Each kind In {"入所相談", "見学希望"}
                Dim f = Open(Of f施設利用管理_問い合わせ)(en.タブシート_番号.施設管理_問合せ管理)
                Click(Button("新規"))
                f.MyDate2._My日付 = Today : f.MyTime2.Text = "10:00" : f.cmb受付担当._Selected職員Key = "S1" : f.radio連絡区分_電話.Checked = True
                f.chk処理済み.Checked = True : f.hist問合せ_区分._Myデータ取得または設定 = kind : f.txt問合せ_内容.Text = kind & "の電話"
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Dim g = Open(Of f施設利用管理_問い合わせ)(en.タブシート_番号.施設管理_問合せ管理)
        Dim shown As New List(Of String)
        For i = 0 To g.lst問合せ.List.Count - 1
            g.lst問合せ.ListIndex = i
            shown.Add(g.hist問合せ_区分._Myデータ取得または設定 & " " & g.txt問合せ_内容.Text)
        Next
        Assert.Equal({"入所相談 入所相談の電話", "見学希望 見学希望の電話"}, shown.OrderBy(Function(x) x, StringComparer.Ordinal))
        Using AnswerFirst(boxes)
            Click(Button("削除"))
            Application.DoEvents()
        End Using
        Assert.Equal({"保存しますか？", "削除しますか？"}, boxes.Distinct)
        g = Open(Of f施設利用管理_問い合わせ)(en.タブシート_番号.施設管理_問合せ管理)
        Assert.Equal(1, g.lst問合せ.List.Count)
        g.lst問合せ.ListIndex = 0
        Assert.Equal(shown(0), g.hist問合せ_区分._Myデータ取得または設定 & " " & g.txt問合せ_内容.Text)
    End Sub
    ' Two applications of KY1 (numbers 1 and 2), as 申込み管理 stores them.
    Private Const KY1の申込み As String = "Insert Into [T_施設利用管理_利用申込み] ([FK_利用者],[利用者名],[申込み番号],[申込み日],[受付_日付],[受付_時刻],[申込み状態]) Values " &
        "('KY1',N'鈴木和子',1,'2026-01-05','2026-01-05','2026-01-05 10:00',N'面談待ち'), ('KY1',N'鈴木和子',2,'2026-02-05','2026-02-05','2026-02-05 10:00',N'面談待ち')"

    ' 面談報告: the reports of KY1's two applications saved with 保存 and shown again (the form has no 新規 or 削除:
    ' it reports on the applications that 申込み管理 makes and deletes).
    <Fact>
    Public Sub InterviewReports_OfTwoApplications_SavedAndShownAgain()
        Start(KY1 & vbLf & KY1の申込み)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For i = 0 To 1
                Dim f = Open(Of f施設利用管理_面談報告)(en.タブシート_番号.施設管理_面談報告)
                f.cmb面談日.SelectedIndex = i
                f.TextBox2.Text = "自宅で生活 " & i
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Assert.Equal({"保存しますか？"}, boxes.Distinct)
        Dim g = Open(Of f施設利用管理_面談報告)(en.タブシート_番号.施設管理_面談報告)
        Assert.Equal(2, g.cmb面談日.Items.Count)
        Dim shown As New List(Of String)
        For i = 0 To 1
            g.cmb面談日.SelectedIndex = i
            shown.Add(g.MyDate3._My日付.ToString("yyyy-MM-dd") & " " & g.TextBox2.Text)
        Next
        Assert.Equal({"2026-02-05 自宅で生活 0", "2026-01-05 自宅で生活 1"}, shown)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_利用申込み", "[FK_利用者] = 'KY1'"))
    End Sub
    ' The judgment meeting's members (初期値情報): S1, a nurse, and S2, a care worker.
    Private Const 判定会メンバー As String = "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ],[職種_看護師]) Values ('S3',N'森',N'三郎','1','1')" & vbLf &
        "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ],[職種_介護員]) Values ('S2',N'川上',N'次郎','1','1')" & vbLf &
        "Update [M_初期値情報] Set [判定会メンバー_職種別1] = 'S3', [判定会メンバー_職種別2] = 'S2'"

    ' The opinions by post shown on a judgment sheet.
    Private Shared Function Opinions(g As My判定会_意見_グループ) As My判定会_意見()
        Return g.Panel1.Controls.OfType(Of My判定会_意見).OrderBy(Function(c) c.Top).ToArray
    End Function

    ' 入所判定 事前: each post's opinion on KY1's two applications entered and saved with 保存, shown again (the form
    ' has no 新規 or 削除: it judges the applications that 申込み管理 makes and deletes).
    <Fact>
    Public Sub JudgmentOpinions_OnTwoApplications_SavedAndShownAgain()
        Start(KY1 & vbLf & KY1の申込み & vbLf & 判定会メンバー)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For i = 0 To 1
                Dim f = Open(Of f施設利用管理_入所判定_事前)(en.タブシート_番号.施設管理_入所判定管理, 0)
                f.cmb判定会予定日.SelectedIndex = i
                Dim o = Opinions(f.My記録用コントロール_グループ1)
                Assert.Equal(2, o.Length)
                o(0).cmb判定.SelectedIndex = 1 : o(0).TransTextbox1.Text = "服薬管理が必要 " & i
                o(1).TransTextbox1.Text = "問題なし " & i
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Assert.Equal({"保存しますか？"}, boxes.Distinct)
        Dim g = Open(Of f施設利用管理_入所判定_事前)(en.タブシート_番号.施設管理_入所判定管理, 0)
        Dim shown As New List(Of String)
        For i = 0 To 1
            g.cmb判定会予定日.SelectedIndex = i
            shown.AddRange(Opinions(g.My記録用コントロール_グループ1).Select(Function(c) c.lbl職務と氏名.Text & " " & c.Item.判定 & " " & c.TransTextbox1.Text))
        Next
        Dim 判定 = CType(Opinions(g.My記録用コントロール_グループ1)(0).cmb判定.Items(1), FCLib.cComboData).内部キー
        Assert.Equal({"【看護師】 森 三郎 " & 判定 & " 服薬管理が必要 0", "【介護員】 川上 次郎  問題なし 0",
                      "【看護師】 森 三郎 " & 判定 & " 服薬管理が必要 1", "【介護員】 川上 次郎  問題なし 1"}, shown)
    End Sub
    ' 入所判定 実施: the meeting's result on KY1's two applications saved with 保存 and shown again; each meeting gets
    ' its minutes row.
    <Fact>
    Public Sub JudgmentMeetings_OnTwoApplications_SavedAndShownAgain()
        Start(KY1 & vbLf & KY1の申込み)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For i = 0 To 1
                Dim f = Open(Of f施設管理_入所判定_実施)(en.タブシート_番号.施設管理_入所判定管理, 1)
                f.cmb判定会予定日.SelectedIndex = i
                f.MyDate3._My日付 = Today.AddDays(i) : f.MyTime1.Text = "13:00" : f.MyTime2.Text = "14:00"
                f.TextBox1.Text = "判定会 " & i
                If i = 0 Then f.RadioButton3.Checked = True Else f.RadioButton2.Checked = True
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Assert.Equal({"保存しますか？"}, boxes.Distinct)
        Dim g = Open(Of f施設管理_入所判定_実施)(en.タブシート_番号.施設管理_入所判定管理, 1)
        Dim shown As New List(Of String)
        For i = 0 To 1
            g.cmb判定会予定日.SelectedIndex = i
            shown.Add(g.MyDate3._My日付.ToString("yyyy-MM-dd") & " " & g.TextBox1.Text & " " & g.RadioButton3.Checked & " " & g.RadioButton2.Checked)
        Next
        Assert.Equal({Today.ToString("yyyy-MM-dd") & " 判定会 0 True False", Today.AddDays(1).ToString("yyyy-MM-dd") & " 判定会 1 False True"}, shown)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_判定会議事録", ""))
    End Sub
    ' 入所判定 会議録: two meetings' minutes entered with 新規 and 保存, listed again, one deleted.
    <Fact>
    Public Sub JudgmentMinutes_TwoSaved_ListedAgain_OneDeleted()
        Start(KY1)
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For i = 0 To 1
                Dim f = Open(Of f施設管理_入所判定_議事録)(en.タブシート_番号.施設管理_入所判定管理, 2)
                Click(Button("新規"))
                f.MyDate3._My日付 = Today.AddDays(i) : f.MyTime1.Text = "13:00" : f.MyTime2.Text = "14:00"
                f.MyHistoryCombo1._Myデータ取得または設定 = "会議室" : f.TextBox4.Text = "施設長、看護師" : f.TextBox1.Text = "議事 " & i
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Dim g = Open(Of f施設管理_入所判定_議事録)(en.タブシート_番号.施設管理_入所判定管理, 2)
        Dim shown As New List(Of String)
        For i = 0 To g.cmb判定会実施日時.Items.Count - 1
            g.cmb判定会実施日時.SelectedIndex = i
            shown.Add(g.MyDate3._My日付.ToString("yyyy-MM-dd") & " " & g.MyHistoryCombo1._Myデータ取得または設定 & " " & g.TextBox4.Text & " " & g.TextBox1.Text)
        Next
        Assert.Equal({Today.AddDays(1).ToString("yyyy-MM-dd") & " 会議室 施設長、看護師 議事 1", Today.ToString("yyyy-MM-dd") & " 会議室 施設長、看護師 議事 0"}, shown)
        Using AnswerFirst(boxes)
            Click(Button("削除"))
            Application.DoEvents()
        End Using
        Assert.Equal({"新規作成", "保存しますか？", "削除しますか？"}, boxes.Distinct)
        g = Open(Of f施設管理_入所判定_議事録)(en.タブシート_番号.施設管理_入所判定管理, 2)
        Assert.Equal(1, g.cmb判定会実施日時.Items.Count)
        Assert.Equal("議事 1", g.TextBox1.Text) ' the one shown last (議事 0) was deleted
    End Sub
    ' 預り金 台帳: two entries of KY1's account entered with 新規 and 保存, listed again with the running balance, one
    ' deleted.
    <Fact>
    Public Sub DepositLedger_TwoEntriesSaved_ListedWithTheBalance_OneDeleted()
        Start(KY1 & vbLf & "Insert Into [M_施設利用管理_預り金_金融機関情報] ([PK_金融機関],[FK_利用者],[銀行名],[支店名],[預金種類]) Values (1,'KY1',N'みずほ',N'本店',N'普通')")
        Dim boxes As New List(Of String)
        Using AnswerFirst(boxes)
            For Each e In {(1, 10000, 0, "入金"), (2, 0, 3000, "理美容代")}
                Dim f = Open(Of f預り金_台帳画面)(en.タブシート_番号.施設管理_預り金管理, 0)
                Click(Button("新規"))
                f.date年月日._My日付 = New Date(2026, 4, e.Item1) : f.txt収入.Text = CStr(e.Item2) : f.txt支出.Text = CStr(e.Item3) : f.txt摘要.Text = e.Item4
                Click(Button("保存"))
                Application.DoEvents()
            Next
        End Using
        Dim g = Open(Of f預り金_台帳画面)(en.タブシート_番号.施設管理_預り金管理, 0)
        Assert.Equal({"みずほ 7,000"}, g.lst金融機関.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(6).Text))
        Assert.Equal({"4/1 入金 10,000  10,000", "4/2 理美容代  3,000 7,000"}, g.lst台帳.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", {5, 6, 7, 8, 9}.Select(Function(c) i.SubItems(c).Text))))
        g.lst台帳.Items(0).Selected = True
        Assert.Equal({"10000", "入金"}, {g.txt収入.Text, g.txt摘要.Text})
        Using AnswerFirst(boxes)
            Click(Button("削除"))
            Application.DoEvents()
        End Using
        Assert.Equal({"新規作成", "保存しますか？", "削除しますか？"}, boxes.Distinct)
        g = Open(Of f預り金_台帳画面)(en.タブシート_番号.施設管理_預り金管理, 0)
        Assert.Equal({"4/2 理美容代  3,000 -3,000"}, g.lst台帳.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", {5, 6, 7, 8, 9}.Select(Function(c) i.SubItems(c).Text))))
    End Sub
    ' 実績管理's month of the booked resident made with 外泊情報を反映 (再作成) and 保存, and made again so (a second
    ' 反映 must not throw): the month and its row are stored, and shown again on reopening.
    <Fact>
    Public Sub MonthResults_FromTheRoomBooking_MadeTwice_SavedAndReadAgain()
        Start()
        Dim open = Function()
                       Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_月間個人予定, 0)
                       mFirstCare_共通情報.Selected利用者Key = "U1"
                       Run.クライアントClass.カテゴリ別共通リスト_Click("U1")
                       Return DirectCast(Run.クライアントForm, fV4_施設系_スケジュール画面)
                   End Function
        Dim boxes As New List(Of String)
        Using AnswerYes(boxes)
            Dim f = open()
            For Each b In {f.btn外泊情報を反映, f.btn保存, f.btn外泊情報を反映, f.btn保存}
                Click(b)
                Application.DoEvents()
            Next
        End Using
        Assert.Equal({"実績スケジュール・付帯サービス・居住サービスの再作成", "保存確認"}, boxes.Distinct)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_実績管理_月間個人実績_月単位", "[状態] = N'確定'"))
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_予定管理_提供票_月間", ""))
        Dim g = open()
        Assert.Contains("確定", g.cmb対象年月.Text)
        Assert.Equal(Date.DaysInMonth(月初.Year, 月初.Month), g.Myビュー_施設系_提供票1.利用提供票_予定と実績マージ済み_リスト.Single(Function(r) r.サービスコード = "3003").実績_請求回数)
    End Sub

    ' 入所判定: KY1's and KY2's applications due for this month's meeting; KY2's row clicked in the 入所判定 list, 事前
    ' shows KY2's application.
    <Fact>
    Public Sub JudgmentList_ApplicantClicked_ShownOnTheSheet()
        Start(KY1 & vbLf & KY1.Replace("KY1", "KY2") & vbLf & String.Format("Insert Into [T_施設利用管理_利用申込み] ([FK_利用者],[利用者名],[申込み番号],[申込み日],[申込み状態],[判定会予定日]) Values " &
              "('KY1',N'鈴木和子',1,'2026-01-05',N'判定待ち','{0:yyyy-MM-dd}'), ('KY2',N'鈴木和子',7,'2026-01-05',N'判定待ち','{0:yyyy-MM-dd}')", 月初))
        Dim f = Open(Of f施設利用管理_入所判定_事前)(en.タブシート_番号.施設管理_入所判定管理, 0)
        Dim list = Run.入所判定リストForm.MyNameList1.MySelectList1
        Dim i = list.List.FindIndex(Function(c) c.内部キー.EndsWith("_KY2"))
        Click(list.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton" & (i - list._My行頭Index + 1)))
        Application.DoEvents()
        Assert.Equal({"07 "}, f.cmb判定会予定日.Items.Cast(Of Object).Select(Function(c) c.ToString.Substring(0, 3)))
    End Sub

    ' 事業所日報 of today, KY1 booked in room 102 for today alone: the day's movements list 鈴木 once under 入所者 and once under 退所者.
    <Fact>
    Public Sub DailyReport_StayOfToday_ListedOnceAsAdmissionAndOnceAsDischarge()
        Start(KY1 & vbLf & "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('102',N'本館',N'102号室',1,'A',N'従来型個室')" & vbLf &
              String.Format("Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類],[予約確定フラグ]) Values ('102.1','KY1','{0:yyyy-MM-dd}','{0:yyyy-MM-dd}',N'特養用',N'個室','1')", Today))
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_事業所日報, 0)
        Application.DoEvents()
        Dim f = DirectCast(Run.クライアントForm, f施設利用管理_事業所日報)
        Dim Names = Function(p As My施設利用管理_事業所日報_入退所パネル) p.TblDetailパネル.Controls.OfType(Of Label).Where(Function(l) p.TblDetailパネル.GetColumn(l) = 0).Select(Function(l) l.Text).ToArray
        Assert.Equal({"鈴木 和子"}, Names(f.My入退所パネル_入所者))
        Assert.Equal({"鈴木 和子"}, Names(f.My入退所パネル_退所者))
    End Sub
End Class
