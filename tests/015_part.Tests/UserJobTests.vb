' Drives the real program's resident-information sheets from start to finish. Each test starts the
' program afresh over a newly seeded database, opens a sheet through the page dispatcher, fills
' controls and clicks new, save or delete. It then reads the result back from a reopened screen,
' the cache or the database. A shared timer answers each modal form with its default button and
' records the text of message boxes in Boxes, so a test can assert that no box other than the
' expected confirmation appeared. Start must come first in every test, and Dispose closes down
' what Start set up.
Imports Xunit

''' <summary>The 利用者情報 tab's jobs from the program's start: a resident on the basic screen, its public-fund entries and insurance cards.</summary>
Public Class UserJobTests
    Implements IDisposable
    ''' <summary>
    ''' Shared because the Shared Start and the timer's lambda both use them; Boxes holds only texts
    ''' seen since the last Start.
    ''' </summary>
    Private Shared Boxes As New List(Of String), Closer As Timer
    ''' <summary>
    ''' One valid resident keyed KY000001 with no insurance card, for tests that enter their own
    ''' cards.
    ''' </summary>
    Private Const ResidentOnly As String = "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ],[レコード更新情報]) Values ('KY000001',N'山田',N'花子',N'ﾔﾏﾀﾞ','1','2024/01/01')"
    ''' <summary>
    ''' Adds two back-to-back insurance cards with different care levels, so a lookup by day can
    ''' land in either period and public-fund and burden rows can copy the insurer numbers.
    ''' </summary>
    Private Const Resident As String = ResidentOnly & vbLf &
        "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values " &
        "('KY000001','131003','0000000001',N'要介護１','2024-04-01','2024-09-30','2024-04-01','2024-09-30'), ('KY000001','131003','0000000001',N'要介護３','2024-10-01','2025-03-31','2024-10-01','2025-03-31')"
    ''' <summary>
    ''' The seed is SQL run into the new database before the program starts.
    ''' </summary>
    Private Shared Sub Start(Optional seed As String = "")
        ' An earlier test's main frame goes first, so the start form below builds a new one.
        Run.メインフレームForm?.Dispose()
        StartTests.NewDb("FirstCareV7_特養", seed)
        ' Both flags are set before the start form is shown, so it sees them while it starts.
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        Call New _fプログラム開始().Show()
        ' Dispose writes this option back to empty, so it does not stay in the ini after the test.
        fc.IniFc.PutString("オプション", "Is保存確認メッセージなし", "1")
        ' Reloads the cache after seeding, so cached resident data such as names and cards matches
        ' the new database.
        mCashManager.ReloadCashData(True)
        Boxes.Clear()
        ' Message boxes are answered with their default button, as a user presses Enter.
        Closer = New Timer With {.Interval = 300, .Enabled = True}
        AddHandler Closer.Tick, Sub()
                               ' ToList takes a snapshot first, because clicking or closing a form
                               ' changes OpenForms during the loop.
                               For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                   ' Only forms with a private msgbox_text field add text to
                                   ' Boxes; other modal forms are still dismissed.
                                   Dim text = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)
                                   If text IsNot Nothing Then Boxes.Add(CStr(text))
                                   If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.Close()
                               Next
                           End Sub
    End Sub

    ''' <summary>The main frame of an earlier start goes, so that a start makes its frame afresh.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer goes first so that it stops clicking while the frame is being disposed.
        Closer.Dispose()
        fc.IniFc.PutString("オプション", "Is保存確認メッセージなし", "")
        Run.メインフレームForm.Dispose()
    End Sub

    ''' <summary>The main frame's timer ticks while the user looks at the screen.</summary>
    Private Shared Sub Tick()
        ' DoEvents runs pending messages, including the closer's ticks, before the clock handler
        ' is called directly as Timer1 would call it.
        Application.DoEvents()
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Run.メインフレームForm.Timer1, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub NewResident_SavesAndShowsInTheListAndOnReload()
        ' No seed, so the saved resident gets the first key, KY000001, as asserted below.
        Start()
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        Dim f = DirectCast(Run.クライアントForm, f利用者_基本画面)
        f.txt姓.Text = "山田" : f.txt名.Text = "太郎" : f.txt姓_かな.Text = "ﾔﾏﾀﾞ" : f.txt名_かな.Text = "ﾀﾛｳ"
        f.date生年月日._My日付 = #5/3/1940#
        f.RadioButton1.Checked = True
        f.txt住所１_本人.Text = "中央1-2-3"
        ' Button2 is the sheet's save button; Tick lets any deferred work and boxes finish before
        ' the checks.
        f.Button2.PerformClick()
        Tick()
        Dim rows = Run.利用者リストForm.MyNameList1.MySelectList1.List.Cast(Of cComboData).Select(Function(r) r.内部キー).ToList
        ' Joining the texts with line feeds puts any unexpected box text into the failure message;
        ' the save confirmation alone is allowed.
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "保存しますか？")))
        Assert.Contains("KY000001", rows)
        ' The cached name is the family and given names joined by a space.
        Assert.Equal("山田 太郎", mCashManager.Get利用者情報("KY000001").simei)
        m利用者リスト.s_利用者リスト_行を選択("KY000001")
        ' Dispatching again gives a sheet read back from storage, so f is fetched anew rather than
        ' reused.
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        f = DirectCast(Run.クライアントForm, f利用者_基本画面)
        Assert.Equal({"山田", "太郎", "ﾔﾏﾀﾞ", "中央1-2-3"}, {f.txt姓.Text, f.txt名.Text, f.txt姓_かな.Text, f.txt住所１_本人.Text})
        Assert.Equal(#5/3/1940#, f.date生年月日._My日付)
        Assert.True(f.RadioButton1.Checked)
        ' Exactly one row shows the save inserted once.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_利用者_個人", ""))
    End Sub

    <Fact>
    Public Sub Basic_ServiceTypeAndBankTransfer_SavedAndShownAgain()
        Start(ResidentOnly)
        ' The text check guards the checkbox's identity before the test relies on it.
        Dim f = Open(Of f利用者_基本画面)(en.タブシート_番号.利用者情報_基本)
        Assert.Equal("老人福祉施設", f.chk種類_老人福祉施設.Text)
        ' Each tab page is selected before its controls are set, as a user would do.
        f.TabControl1.SelectedTab = f.TabPage5 ' サービスの種類
        f.chk種類_老人福祉施設.Checked = True
        f.TabControl1.SelectedTab = f.TabPage4 ' 支払い関係
        f.radioお支払い方法_口座自動引落.Checked = True
        f.cmb預金科目.SelectedIndex = 0 : f.TextBox21.Text = "00123" : f.MyDate5._My日付 = #4/1/2024#
        f.Button2.PerformClick()
        Tick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "保存しますか？")))
        f = Open(Of f利用者_基本画面)(en.タブシート_番号.利用者情報_基本)
        Assert.True(f.chk種類_老人福祉施設.Checked)
        Assert.True(f.radioお支払い方法_口座自動引落.Checked)
        ' Index 0 of the account-type list shows as its numbered text, and that text is what gets
        ' stored.
        Assert.Equal({"1.普通預金", "00123"}, {f.cmb預金科目.Text, f.TextBox21.Text})
        Assert.Equal(#4/1/2024#, f.MyDate5._My日付)
        ' GetRs loads the result and the Get calls read its current row; there is only one
        ' resident here.
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [M_利用者_個人]")
        Assert.True(a.GetBoolean("種類51_老人福祉施設"))
        Assert.Equal({"口座自動引落", "1.普通預金", "00123"}, {a.GetString("支払方法"), a.GetString("預金科目"), a.GetString("顧客番号")})
    End Sub

    <Fact>
    Public Sub Basic_StayEnteredSavedShownAgainChangedAndRemoved()
        Start(ResidentOnly)
        Dim f = Open(Of f利用者_基本画面)(en.タブシート_番号.利用者情報_基本)
        Assert.Equal({"", ""}, {f.lbl入所日付.Text, f.lbl入所前の状況.Text}) ' no stay: not the designer's sample
        f.TabControl1.SelectedTab = f.TabPage6 ' 入退所履歴
        f.date入退所情報_入所日._My日付 = #4/1/2024#
        f.cmb入退所情報_入所前の状況.SelectedItem = "2.医療機関入院"
        ' The new stay goes into the list only; nothing is stored until Button2 saves.
        f.btn入退所情報_新規.PerformClick()
        Assert.Equal({"令和06年04月01日", "", "2.医療機関入院", ""}, f.lst入退所情報.List.Single.表示テキスト情報.Select(Function(t) t.表示テキスト))
        f.Button2.PerformClick()
        Tick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "保存しますか？")))
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY000001") ' the resident picked again in the side list: read back
        Assert.Equal({"令和06年04月01日", "2.医療機関入院"}, {f.lbl入所日付.Text, f.lbl入所前の状況.Text}) ' the stay of today
        ' Selecting the row loads it back into the edit fields, which the next assert checks.
        f.lst入退所情報.ListIndex = 0
        Assert.Equal(#4/1/2024#, f.date入退所情報_入所日._My日付)
        f.cmb入退所情報_退所後の状況.SelectedItem = "3.医療機関入院"
        f.btn入退所情報_更新.PerformClick()
        f.Button2.PerformClick()
        ' Deleted rows keep a value in レコード削除情報, so only rows where it is null count as live here
        ' and below.
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [T_利用者情報_入退所管理] Where [レコード削除情報] Is Null")
        ' 氏名 is stored from the resident's seeded names, joined by a space.
        Assert.Equal({"KY000001", "山田 花子", "2.医療機関入院", "3.医療機関入院"}, {a.GetString("FK_利用者"), a.GetString("氏名"), a.GetString("入所前の状況"), a.GetString("退所後の状況")})
        Assert.Equal(#4/1/2024#, a.GetDate("入所日"))
        f.lst入退所情報.ListIndex = 0
        f.btn入退所情報_削除.PerformClick()
        f.Button2.PerformClick()
        ' Reading the resident again proves the deletion was saved, not only removed from the
        ' list.
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY000001")
        Assert.Empty(f.lst入退所情報.List)
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("T_利用者情報_入退所管理", "[レコード削除情報] Is Null"))
    End Sub

    <Fact>
    Public Sub PublicFund_NewEntrySavesIntoTheListAndLoadsBack()
        Start(Resident)
        ' The resident is picked before dispatching, so the sheet opens for that resident.
        m利用者リスト.s_利用者リスト_行を選択("KY000001")
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_公費, 0)
        Dim f = DirectCast(Run.クライアントForm, f利用者_公費画面)
        f.btn新規.PerformClick()
        ' PerformClick, not Checked, so the radio button's click handling runs.
        f.RadioButton17.PerformClick()
        f.cmb負担者番号.Text = "12134567" : f.cmb受給者番号.Text = "1234567" : f.cmb支払い額.Text = "15000"
        f.date有効期間_開始._My日付 = #4/1/2024# : f.date有効期間_終了._My日付 = #3/31/2025#
        f.btn保存.PerformClick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "保存しますか？")))
        Assert.Equal(1, f.lst公費.List.Count)
        ' A new entry clears the fields, so the values checked after reselecting come from the
        ' saved row.
        f.btn新規.PerformClick()
        Assert.Equal("", f.cmb受給者番号.Text)
        f.lst公費.ListIndex = 0
        Assert.Equal({"12134567", "1234567", "15000"}, {f.cmb負担者番号.Text, f.cmb受給者番号.Text, f.cmb支払い額.Text})
        Assert.True(f.RadioButton17.Checked)
        Assert.Equal(#3/31/2025#, f.date有効期間_終了._My日付)
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [M_利用者情報_公費]")
        ' The insurer and insured numbers are copied from the resident's seeded card; the scheme
        ' value comes from the radio button picked above.
        Assert.Equal({"KY000001", "131003", "0000000001", "12:1"}, {a.GetString("FK_利用者"), a.GetString("保険者番号"), a.GetString("被保険者番号"), a.GetString("制度")})
        f.btn削除.PerformClick()
        Assert.Equal(0, f.lst公費.List.Count)
    End Sub

    <Fact>
    Public Sub InsuranceCards_GiveTheCareLevelAndInsurerOfADay()
        Start(Resident)
        Dim r = mCashManager.Get利用者情報("KY000001")
        ' A mid-year day falls inside the first card's period and gives its care level; a later
        ' day falls in the second card's period and gives its level, numbers and display end.
        Assert.Equal("要介護１", r.GetHokensyoInf(#6/15/2024#, True).Yokaigodo)
        Dim c = r.GetHokensyoInf(#11/1/2024#, True)
        Assert.Equal({"要介護３", "131003", "0000000001"}, {c.Yokaigodo, c.HokensyaNo, c.HihoNo})
        Assert.Equal(#3/31/2025#, c.hyojiSyuryoBi)
    End Sub

    ''' <summary>Opens a sheet of the resident picked in the side list.</summary>
    Private Shared Function Open(Of T As Form)(minor As en.タブシート_番号) As T
        ' Picks the resident, dispatches the sheet, then casts; DirectCast throws if the client
        ' form is another type.
        m利用者リスト.s_利用者リスト_行を選択("KY000001")
        Run.DispatchPage(en.タブボタン_番号.利用者情報, minor, 0)
        Return DirectCast(Run.クライアントForm, T)
    End Function

    <Fact>
    Public Sub InsuranceCards_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start(ResidentOnly)
        Dim f = Open(Of f利用者_被保画面)(en.タブシート_番号.利用者情報_被保)
        ' Each array holds a care level, a start and an end; the display and certification periods
        ' get the same dates.
        For Each c In {({"要介護１", "2024/04/01", "2024/09/30"}), ({"要介護２", "2024/10/01", "2025/03/31"})}
            f.btn新規.PerformClick()
            f.txt保険者番号.Text = "131003" : f.txt被保険者番号.Text = "0000000001" : f.cmb要介護状態区分等.Text = c(0)
            f.date表示_有効期間_開始._My日付 = CDate(c(1)) : f.date表示_有効期間_終了._My日付 = CDate(c(2))
            f.date認定の有効期間_開始._My日付 = CDate(c(1)) : f.date認定の有効期間_終了._My日付 = CDate(c(2))
            f.btn保存.PerformClick()
        Next
        ' The list shows the newest period first, so index 0 is the second card entered. It is
        ' edited to 要介護３, and the earlier card at index 1 is deleted, which leaves the single row
        ' asserted below.
        f.lst行.SelectedIndex = 0
        f.cmb要介護状態区分等.Text = "要介護３"
        f.btn保存.PerformClick()
        f.lst行.SelectedIndex = 1
        f.btn削除.PerformClick()
        Tick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "削除しますか？")))
        f = Open(Of f利用者_被保画面)(en.タブシート_番号.利用者情報_被保)
        Assert.Equal({"2024/10/01～2025/03/31 要介護３ 131003 0000000001"}, f.lst行.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst行.SelectedIndex = 0
        Assert.Equal({"要介護３", "131003"}, {f.cmb要介護状態区分等.Text, f.txt保険者番号.Text})
        ' The cache reflects the save without a restart: a day in the remaining card's period
        ' gives the edited level.
        Assert.Equal("要介護３", mCashManager.Get利用者情報("KY000001").GetHokensyoInf(#11/1/2024#, True).Yokaigodo)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_利用者情報_被保険者証", ""))
    End Sub

    <Fact>
    Public Sub Burden_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start(Resident)
        Dim f = Open(Of f利用者_負担画面)(en.タブシート_番号.利用者情報_負担額)
        For Each c In {({"4.特定入所者介護サービス費等", "2024/04/01", "2025/07/31"}), ({"2.社会福祉法人等による利用者負担の減免措置", "2024/04/01", "2025/06/30"})}
            f.btn新規.PerformClick()
            f.cmb制度.Text = c(0) : f.date有効期間_開始._My日付 = CDate(c(1)) : f.date有効期間_終了._My日付 = CDate(c(2)) : f.chk種類51_老人福祉施設.Checked = True
            f.btn保存.PerformClick()
        Next
        ' Index 0 holds the first-entered entry, which also ends later. It gets the food limit,
        ' and the other entry is deleted, which matches the single row read back.
        f.lst行.SelectedIndex = 0
        f.txt特定負担限度額_食費.Text = "390"
        f.btn保存.PerformClick()
        f.lst行.SelectedIndex = 1
        f.btn削除.PerformClick()
        Tick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "削除しますか？")))
        f = Open(Of f利用者_負担画面)(en.タブシート_番号.利用者情報_負担額)
        Assert.Equal({"2024/04/01～2025/07/31 4.特定入所者介護サービス費等"}, f.lst行.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst行.SelectedIndex = 0
        Assert.Equal("390", f.txt特定負担限度額_食費.Text)
        Assert.True(f.chk種類51_老人福祉施設.Checked)
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [T_利用者情報_負担額] Where [レコード削除情報] Is Null")
        ' The burden row takes its insurer number from the resident's seeded card.
        Assert.Equal({"KY000001", "131003", "390"}, {a.GetString("FK_利用者"), a.GetString("保険者番号"), a.GetString("特定負担限度額_食費")})
    End Sub

    <Fact>
    Public Sub Precautions_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start(ResidentOnly)
        Dim f = Open(Of f利用者_注意事項)(en.タブシート_番号.利用者情報_注意事項)
        For Each c In {({"2024/05/01", "転倒に注意"}), ({"2024/06/01", "えびアレルギー"})}
            f.btn新規.PerformClick()
            f.date年月日._My日付 = CDate(c(0)) : f.txt内容.Text = c(1) : f.cmb分類.Text = "生活"
            f.btn保存.PerformClick()
        Next
        ' Newest date first again: index 1 is the earlier precaution, which is edited, while the
        ' later one at index 0 is deleted.
        f.lst行.SelectedIndex = 1
        f.txt内容.Text = "夜間の転倒に注意"
        f.btn保存.PerformClick()
        f.lst行.SelectedIndex = 0
        f.btn削除.PerformClick()
        Tick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "削除しますか？")))
        f = Open(Of f利用者_注意事項)(en.タブシート_番号.利用者情報_注意事項)
        Assert.Equal({"2024/05/01 生活 夜間の転倒に注意"}, f.lst行.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [T_利用者情報_注意事項] Where [レコード削除情報] Is Null")
        ' The remaining row keeps sequence number 1 and carries the resident's joined name.
        Assert.Equal({"KY000001", "1", "山田 花子"}, {a.GetString("FK_利用者"), a.GetString("Seq番号"), a.GetString("姓名")})
    End Sub

    <Fact>
    Public Sub CareLevelSurveys_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start(ResidentOnly)
        Dim f = Open(Of f認定調査)(en.タブシート_番号.利用者情報_認定調査)
        For Each c In {({"2024/05/01", "自宅"}), ({"2024/11/01", "施設"})}
            f.btn新規.PerformClick()
            ' 項目 finds a control by field name; the creation date needs the cast to set its date.
            CType(f.項目("作成年月日"), MyDate)._My日付 = CDate(c(0)) : f.項目("P11_実施場所").Text = c(1) : f.項目("D1_短期記憶").Text = "1.できる"
            f.btn保存.PerformClick()
        Next
        ' Index 1 is the earlier survey, so the edited place and the first date end up in the
        ' remaining row.
        f.lst行.SelectedIndex = 1
        f.項目("P11_実施場所").Text = "病院"
        f.btn保存.PerformClick()
        f.lst行.SelectedIndex = 0
        f.btn削除.PerformClick()
        Tick()
        Assert.Equal("", String.Join(vbLf, Boxes.Where(Function(b) b <> "削除しますか？")))
        f = Open(Of f認定調査)(en.タブシート_番号.利用者情報_認定調査)
        Assert.Equal({"2024/05/01 1 病院"}, f.lst行.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst行.SelectedIndex = 0
        Assert.Equal({"病院", "1.できる"}, {f.項目("P11_実施場所").Text, f.項目("D1_短期記憶").Text})
        ' Counting by resident shows the deletion removed the row, not just the list entry.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_利用者情報_認定調査票", "[FK_利用者] = 'KY000001'"))
    End Sub

    <Fact>
    Public Sub List_ShowsTheResidentsWithTheirCertificate_TheInvalidOnesWhenAsked_OneClickedIsPicked()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ],[生年月日],[レコード更新情報]) Values ('KY000001',N'山田',N'花子',N'ﾔﾏﾀﾞ','1','1940-05-03','2024/01/01'), ('KY000002',N'川上',N'次郎',N'ｶﾜｶﾐ','0','1938-01-01','2024/01/01')" & vbLf &
              "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了],[表示_有効期間_開始],[表示_有効期間_終了]) Values " &
              "('KY000001','131003','0000000001',N'要介護２','2020-04-01','2099-03-31','2020-04-01','2099-03-31')")
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧, 0)
        Dim f = DirectCast(Run.クライアントForm, f利用者_一覧)
        ' By default only the resident with 有効フラグ '1' is listed.
        Assert.Equal({"KY000001"}, f.My一覧SelectList1.List.Select(Function(x) x.内部キー))
        Dim texts = f.My一覧SelectList1.List(0).表示テキスト情報.Select(Function(t) t.表示テキスト).ToList
        Assert.Equal({"山田 花子", "0000000001", "要介護２", "2020/04/01～2099/03/31"}, {texts(0), texts(1), texts(3), texts(5)}) ' no age: the 年齢 title is hidden
        ' Checking 無効 adds the invalid resident; the keys are sorted because the drawn order is
        ' not what is tested.
        f.chk無効.Checked = True
        Dim drawn = f.My一覧SelectList1.MyGradSelectList1.List.Select(Function(x) x.内部キー).ToList ' the rows a user sees
        Assert.Equal({"KY000001", "KY000002"}, drawn.OrderBy(Function(k) k))
        Assert.Equal("表示件数：2 件", f.lbl表示件数.Text)
        ' Row buttons are named MyButton followed by the row's 1-based position among the drawn
        ' rows.
        Dim row = f.My一覧SelectList1.MyGradSelectList1.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton" & (drawn.IndexOf("KY000001") + 1))
        ' OnClick is protected, so reflection raises Click as a user's click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(row, {EventArgs.Empty})
        Assert.Equal("KY000001", mFirstCare_共通情報.Selected利用者Key)
    End Sub

    <Fact>
    Public Sub MedicineNotebook_ListsTheResidentsWithTheirRooms_AndThePaintedSheetStays()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[有効フラグ],[レコード更新情報]) Values ('KY000001',N'山田',N'花子',N'女','1','2024/01/01'), ('KY000002',N'川上',N'次郎',N'男','1','2024/01/01')" & vbLf &
              "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('101',N'本館',N'101号室',1,'A',N'従来型個室')")
        ' The confirmed booking saved through the program's data access, as the booking bubble saves it.
        Assert.True(New cデータ_予約情報 With {.FK_部屋コード = "101.1", .FK_利用者 = "KY000001", .開始日 = #2020-01-01#, .終了日 = #2099-12-31#, .利用形態 = "特養用", .予約確定フラグ = True}.SaveData(True))
        ' The notebook link (006) reads the database's name from FirstCare.ini beside the program: the program's own ini once it has started.
        Dim kept = fc.IniFc.GetString("MSEE", "db")
        ' The original value is restored in Finally even if the dispatch fails, so the ini is left
        ' as it was.
        fc.IniFc.PutString("MSEE", "db", PropRes.SQL_DbName)
        Dim f As f利用者_お薬手帳
        Try
            Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_お薬手帳, 0)
            f = DirectCast(Run.クライアントForm, f利用者_お薬手帳)
            ' Drawing to a bitmap makes the grid paint; the frame must still be alive afterwards.
            f.dgv利用者一覧.DrawToBitmap(New Bitmap(f.dgv利用者一覧.Width, f.dgv利用者一覧.Height), New Rectangle(Point.Empty, f.dgv利用者一覧.Size))
            Tick()
        Finally
            fc.IniFc.PutString("MSEE", "db", kept)
        End Try
        Assert.False(Run.メインフレームForm.IsDisposed)
        Dim rows = f.dgv利用者一覧.Rows.Cast(Of DataGridViewRow).ToList
        Assert.All(rows, Sub(r) Assert.Equal(12, r.Cells.Count))
        ' The confirmed booking gives the first resident the room's name, and the second resident,
        ' who has no booking, gets an empty room cell.
        Assert.Equal({"山田 花子|101号室", "川上 次郎|"}, rows.Select(Function(r) r.Cells("利用者名").Value & "|" & r.Cells("部屋番号").Value))
    End Sub

    <Fact>
    Public Sub PublicFund_OfAResidentShown_NextResidentWithoutOne_ShowsNoSchemeNumbers()
        Start(Resident & vbLf & "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ],[レコード更新情報]) Values ('KY000002',N'川上',N'次郎',N'ｶﾜｶﾐ','1','2024/01/01')" & vbLf &
              "Insert Into [M_利用者情報_公費] ([FK_利用者],[公費負担者番号],[公費受給者番号],[制度],[有効期間_開始],[有効期間_終了],[更新キー]) Values ('KY000001','12134567','1234567','12:1','2024-04-01','2025-03-31','K1')")
        m利用者リスト.s_利用者リスト_行を選択("KY000001")
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_公費, 0)
        Dim f = DirectCast(Run.クライアントForm, f利用者_公費画面)
        f.lst公費.ListIndex = 0
        ' Selecting the public-fund row fills the scheme labels, so their clearing below has
        ' something to clear.
        Assert.NotEqual("", f.lbl法別番号._My文字列)
        ' The next resident, who has no public fund, picked in the side list: no scheme's numbers stay on the screen.
        m利用者リスト.s_利用者リスト_行を選択("KY000002")
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY000002")
        Assert.Equal(0, f.lst公費.List.Count)
        Assert.Equal({"", "", ""}, {f.lbl法別番号._My文字列, f.lbl資格証明等._My文字列, f.lbl公費の給付率._My文字列})
    End Sub
End Class
