' Runs the daily-work screens end to end against a database built for each test. Start seeds staff
' S1 and resident KY1 with a room booking, writes the ini, renews the connection, passes S1's
' password check, replaces the main frame and reloads the cache. OnModal returns a timer that,
' while a Using block holds it, hands dialogs of an expected type to a fill action and records and
' answers the other modal boxes. Tests dispatch pages, fill controls and save, often switching to
' another page and back so the screen is reloaded. They then assert the recorded boxes together
' with what is shown, printed or counted in the tables. Dispose removes the frame so the next
' Start builds a new one.
Imports System.IO
Imports Xunit

''' <summary>The daily-work jobs (施設日常業務) from the program's start: care records entered through their dialogs, saved and listed again.</summary>
Public Class DailyJobTests
    Implements IDisposable

    ''' <summary>The program knows one main frame: one shown before (or by) a test is closed, so the next new frame is the program's one.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ?. lets this run when no frame was ever made.
        Run.メインフレームForm?.Dispose()
        ' Assigning Nothing to the My.Forms default instance lets a new start form be built on its
        ' next use.
        Global.施設版.My.MyProject.Forms._fプログラム開始 = Nothing
    End Sub

    ''' <summary>Starts on a fresh database with staff S1 logged in and resident KY1 staying in room 101 this month.</summary>
    Private Sub Start(Optional seed As String = "")
        ' The first of this month: on the 15th, Today minus 14 days gives the 1st.
        Dim first = Date.Today.AddDays(1 - Date.Today.Day).ToString("yyyy-MM-dd")
        ' The booking runs from the first of the month to 20 days after today, so KY1 stays in
        ' 101.1 for every date the tests use. The test's seed comes last and can rely on S1 and
        ' KY1.
        Dim db = SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[職種_介護員],[有効フラグ]) Values ('S1',N'山田',N'花子','pw','1','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('KY1',N'佐藤',N'一郎','1',N'男','1940-01-01')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類]) Values ('101.1','KY1','" & first & "','" & Date.Today.AddDays(20).ToString("yyyy-MM-dd") & "','特養用','個室')" & vbLf & seed)
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        ' The only login step Start takes. Saved records are then expected to carry S1 as their
        ' staff code.
        Assert.True(RunTOP画面.Isパスワード一致("S1", "pw"))
        ' Closes any frame left by an earlier Start or test before the new start form is shown.
        Dispose()
        Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
    End Sub

    ''' <summary>While a WinForms timer runs, each modal form of type T is handed once to fill (its own boxes are closed too); other modal boxes are answered Yes (or closed) and their texts kept.</summary>
    Friend Shared Function OnModal(Of T As Form)(fill As Action(Of T), boxes As List(Of String)) As Timer
        ' Enabled at once, so boxes opened by the very next step are already handled. seen
        ' remembers every modal form already met by a tick.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}, seen As New HashSet(Of Form)
        AddHandler closer.Tick, Sub()
                                    ' Forms without a handle yet are skipped and picked up on a
                                    ' later tick.
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal AndAlso x.IsHandleCreated).ToList
                                        ' A form met on an earlier tick and still open is closed
                                        ' on this one. A dialog the fill left open, or a box its
                                        ' button did not close, goes within about 200 ms.
                                        If Not seen.Add(f) Then
                                            f.Close()
                                        ElseIf TypeOf f Is T AndAlso fill IsNot Nothing Then
                                            ' BeginInvoke runs fill after the tick handler
                                            ' returns. Boxes the fill raises, such as save
                                            ' questions, are then met by later ticks of the same
                                            ' timer.
                                            f.BeginInvoke(Sub()
                                                              Try
                                                                  fill(CType(f, T))
                                                              Catch ex As Exception
                                                                  ' An exception thrown by fill is recorded in boxes,
                                                                  ' so it shows in the test's box assertion instead of
                                                                  ' being lost inside the message loop.
                                                                  boxes.Add(ex.ToString)
                                                              End Try
                                                          End Sub)
                                        Else
                                            ' Without msgbox_text the type name is kept, which is
                                            ' how "PrintPreviewDialog" appears in the expected
                                            ' lists.
                                            boxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.GetType.Name))
                                            Dim yes = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Yes")
                                            ' Only a direct child button whose text is exactly
                                            ' "Yes" is clicked. Any other box is just closed.
                                            If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                                        End If
                                    Next
                                End Sub
        ' The caller owns the timer; disposing it at the end of the Using block stops all further
        ' handling.
        Return closer
    End Function

    ''' <summary>On the care-record screen with KY1 chosen (none yet: the screen says so), the entry button opens its dialog, filled and saved; the list's first row after.</summary>
    Private Function EnterCareRecord(Of T As Form)(button As Func(Of fケア記録, Button), fill As Action(Of T)) As ケア記録行表示Ctl
        Start()
        ' Dispatched before the resident is chosen, so the empty search note asserted below is the
        ' only box expected.
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0)
        Dim f = CType(Run.クライアントForm, fケア記録)
        Dim boxes As New List(Of String)
        Using closer = OnModal(fill, boxes)
            ' The shared selected key is set before the list click, so the screen and the dialog
            ' work on KY1.
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            ' Opens dialog T modally. OnModal's timer fills it and saves, and the call returns
            ' once the dialog closes.
            button(f).PerformClick()
        End Using
        ' Any other box raised while entering the record would be recorded here and fail this
        ' assertion.
        Assert.Equal({"検索結果は0件でした。"}, boxes.ToArray)
        ' The first row is the record just saved, since KY1 had none before.
        Return f.pnl表示部_内.Controls.OfType(Of ケア記録行表示Ctl).First
    End Function

    <Fact>
    Public Sub CareRecord_VitalsEnteredInTheDialog_AreSavedAndListed()
        Dim row = EnterCareRecord(Of dケア記録_バイタル)(Function(f) f.btnバイタル, Sub(d)
                                                                             d.time記録日時.Text = "09:30"
                                                                             d.cmb脈拍.Text = "72" : d.cmb血圧_高.Text = "128" : d.cmb血圧_低.Text = "76" : d.cmb体温.Text = "36.4"
                                                                             ' The weight comes from two boxes, whole part and
                                                                             ' first decimal.
                                                                             d.cmb体重.Text = "52" : d.cmb体重_小数点第一位.Text = "5"
                                                                             d.btn保存.PerformClick()
                                                                         End Sub)
        Assert.Equal("バイタル記録", row.lbl分類.Text)
        Assert.Contains("128", row.rtxt内容.Text)
        Dim v = CType(row.mデータ, cデータ_バイタル)
        ' "09:30" on today's date: Today plus 9.5 hours.
        Assert.Equal(Date.Today.AddHours(9.5), v.記録日時)
        ' "52" and "5" are stored as "052.5", the whole part padded to three digits.
        Assert.Equal("052.5", v.体重)
        Assert.Equal("S1", v.職員コード)
    End Sub

    <Fact>
    Public Sub Report_RowAddedAndSaved_IsShownWhenTheScreenOpensAgain()
        Start()
        Dim boxes As New List(Of String)
        ' With fill Nothing, every modal form takes the record-and-answer branch.
        Using closer = OnModal(Of Form)(Nothing, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            Dim f = CType(Run.クライアントForm, f日常業務_報告連絡)
            f.btn行追加.PerformClick()
            Dim row = CType(f.Panel追加行.Controls(0), My記録系_行_基本)
            ' The hidden test frame is shown so the time box can take focus and typed keys.
            f.Parent.Show()
            Dim time = CType(row, My日常業務_報告連絡_行).時刻
            PlanJobTests.ClickAndType(time.TextBox1, "0930") ' typed over the blank mask "  :  " a new row shows
            ' Focus leaves the time box before its text is read.
            row.画面_内容.Focus()
            Assert.Equal("09:30", time.Text)
            row.画面_分類.ComboBox1.Text = "申し送り"
            row.画面_内容.TextBox1.Text = "夜間は良眠"
            f.btn保存.PerformClick()
            ' Going to another page and back reloads the report page from the database, so the
            ' assertions below read saved data.
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
        End Using
        Assert.Equal({"保存しますか？"}, boxes.ToArray)
        Dim shown = CType(CType(Run.クライアントForm, f日常業務_報告連絡).Panel追加行.Controls(0), My記録系_行_基本)
        Assert.Equal("夜間は良眠", shown.画面_内容.TextBox1.Text)
        Assert.Equal("申し送り", shown.画面_分類.ComboBox1.Text)
        Assert.Equal("09:30", CType(shown, My日常業務_報告連絡_行).時刻.Text)
    End Sub

    ' 時刻昇順 / 時刻降順 order the day's rows by their time (the rows' class needs an order: without one the program ends on the click).
    <Fact>
    Public Sub Report_TimeOrderRadios_SortTheRowsByTime()
        Start()
        Using closer = OnModal(Of Form)(Nothing, New List(Of String))
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            Dim f = CType(Run.クライアントForm, f日常業務_報告連絡)
            ' Two rows are entered with times out of order (10:00 first), so each radio button
            ' visibly changes the order.
            f.btn行追加.PerformClick() : f.btn行追加.PerformClick()
            Dim rows = f.Panel追加行.Controls.OfType(Of My日常業務_報告連絡_行).ToArray
            rows(0).時刻.Text = "10:00" : rows(0).画面_内容.TextBox1.Text = "a"
            rows(1).時刻.Text = "09:30" : rows(1).画面_内容.TextBox1.Text = "b"
            f.btn保存.PerformClick()
            ' Only visible rows count, and the lambda rereads them after each radio click.
            Dim shown As Func(Of String()) = Function() f.Panel追加行.Controls.OfType(Of My日常業務_報告連絡_行).Where(Function(r) r.Visible).Select(Function(r) r.時刻.Text).ToArray
            f.rb昇順.PerformClick()
            Assert.Equal({"09:30", "10:00"}, shown())
            f.rb降順.PerformClick()
            Assert.Equal({"10:00", "09:30"}, shown())
        End Using
    End Sub

    <Fact>
    Public Sub Report_TwoRowsSaved_ArePrintedThroughItsDialog()
        Start()
        Dim boxes As New List(Of String)
        ' The print dialog is confirmed by fill. The preview that follows is recorded by type name
        ' and closed.
        Using closer = OnModal(Of Dlg印刷_日常業務_報告連絡管理)(Sub(d) d.btnOK.PerformClick(), boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            Dim f = CType(Run.クライアントForm, f日常業務_報告連絡)
            f.btn行追加.PerformClick() : f.btn行追加.PerformClick()
            Dim rows = f.Panel追加行.Controls.OfType(Of My記録系_行_基本).ToArray
            rows(0).画面_分類.ComboBox1.Text = "申し送り" : rows(0).画面_内容.TextBox1.Text = "夜間は良眠"
            ' The second row's text has two lines. The assertions below expect each line as a
            ' separate print cell.
            rows(1).画面_分類.ComboBox1.Text = "申し送り" : rows(1).画面_内容.TextBox1.Text = "夕方に発熱" & vbCrLf & "三十七度八分、様子を見る"
            f.btn保存.PerformClick()
            f.btn印刷.PerformClick()
        End Using
        Assert.Equal({"保存しますか？", "PrintPreviewDialog"}, boxes.ToArray)
        ' Single requires the two rows to print on one page.
        Dim texts = m印刷処理.PrintDataListOfList.Single.Select(Function(c) c.Text1).ToList
        Assert.Equal(2, texts.Where(Function(t) t = "申し送り").Count)
        Assert.Contains("夜間は良眠", texts)
        Assert.Contains("夕方に発熱", texts)
        Assert.Contains("三十七度八分、様子を見る", texts)
    End Sub

    <Fact>
    Public Sub CareRecord_ExcretionEnteredInTheDialog_IsSavedAndListed()
        Dim row = EnterCareRecord(Of dケア記録_排泄)(Function(f) f.btn排泄, Sub(d)
                                                                       d.time記録日時.Text = "06:10"
                                                                       d.chk失禁.Checked = True : d.txtコメント.Text = "夜間に失禁"
                                                                       d.btn保存.PerformClick()
                                                                   End Sub)
        Assert.Equal("排泄記録", row.lbl分類.Text)
        Assert.Contains("夜間に失禁", row.rtxt内容.Text)
        Assert.Equal(Date.Today.AddHours(6).AddMinutes(10), CType(row.mデータ, cデータ_排泄管理).記録日時)
    End Sub

    <Fact>
    Public Sub CareRecord_MealEnteredInTheDialog_IsSavedAndListed()
        Dim row = EnterCareRecord(Of dケア記録_食事水分)(Function(f) f.btn食事水分, Sub(d)
                                                                           d.rb昼食.Checked = True : d.time記録日時.Text = "12:00"
                                                                           For Each c In {"主食", "副食"}
                                                                               ' The two amount buttons are private fields, reached
                                                                               ' by reflection. "8 割" is stored as "8" and "7 割" as
                                                                               ' "7".
                                                                               CType(d.GetType.GetField("MyComboBtn" & c, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), MyComboButton).Text = If(c = "主食", "8 割", "7 割")
                                                                           Next
                                                                           d.btn保存.PerformClick()
                                                                       End Sub)
        Assert.Equal("食事/水分摂取記録", row.lbl分類.Text)
        Dim m = CType(row.mデータ, cデータ_食事摂取)
        Assert.Equal({"昼食", "8", "7"}, {m.食事摂取_区分, m.食事_主食, m.食事_副食})
    End Sub

    <Fact>
    Public Sub CareInfo_MealTypesChosenAndSaved_AreShownAgainForTheirDate()
        ' Three meal-type rows, one for each 区分 0, 1 and 2.
        Start("Insert Into [M_登録情報_食種] ([PK_食種],[区分],[名称],[無効]) Values (1,0,N'常食','1'), (2,1,N'米飯','1'), (3,2,N'刻み','1')")
        Dim boxes As New List(Of String)
        ' The d新規作成 dialog shown by btn新規 is accepted through its AcceptButton.
        Using closer = OnModal(Of d新規作成)(Sub(d) d.AcceptButton.PerformClick(), boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア情報, 0)
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            Dim f = CType(Run.クライアントForm, f日常常務_ケア情報)
            f.btn新規.PerformClick()
            ' Index 0 in every box. The reload below expects 米飯, the row with 区分 1, as lunch's
            ' staple form.
            For Each c In {f.cbx食事区分_朝食, f.cbx主食形態_朝食, f.cbx副食形態_朝食, f.cbx食事区分_昼食, f.cbx主食形態_昼食, f.cbx副食形態_昼食, f.cbx食事区分_夕食, f.cbx主食形態_夕食, f.cbx副食形態_夕食}
                c.SelectedIndex = 0
            Next
            f.txt備考.Text = "汁物にとろみ"
            f.btn保存.PerformClick()
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            ' Away and back again, so the saved information is read anew.
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア情報, 0)
        End Using
        Assert.Empty(boxes)
        Dim shown = CType(Run.クライアントForm, f日常常務_ケア情報)
        ' One creation date, so one saved entry.
        Assert.Equal(1, shown.cbx作成日.Items.Count)
        Assert.Equal("汁物にとろみ", shown.txt備考.Text)
        Assert.Equal("米飯", shown.cbx主食形態_昼食.Text)
    End Sub

    ''' <summary>A click as the button raises it (a form the test frame keeps hidden takes no PerformClick).</summary>
    Private Shared Sub Click(c As Control)
        ' Uses Control's OnClick, so it also works on controls that are not buttons.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Mail_WrittenOnTheSentPage_ShowsInTheReceiversBox_AndIsMarkedReadThere()
        Start("Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[職種_介護員],[有効フラグ]) Values ('S2',N'川上',N'次郎','pw2','1','1')")
        fc.IniFc.PutString("Debug", "IsDebug_その他情報タブ表示", "1") ' the TOP's mail pages are shown with this setting
        Dim boxes As New List(Of String)
        Using closer = OnModal(Of Form)(Nothing, boxes)
            ' The third argument selects the sent-mail page of the TOP sheet.
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_TOP, en.画面PageNo_日常業務_TOP画面.連絡メール_送信画面)
            Dim sent = CType(Run.クライアントForm, fV4_日常業務_TOP_送信メール画面)
            Click(sent.btn新規作成)
            Dim balloon = CType(Run.クライアントClass, cV4_日常業務吹き出し_メール_新規作成)
            ' Picks S2 as the receiver from the balloon's staff list.
            balloon.カテゴリ別共通リスト_Click("S2")
            balloon.クライアントForm.histタイトル._Myデータ取得または設定 = "夜勤の件"
            balloon.クライアントForm.txt内容.Text = "明日は交代です"
            ' The send question "送信しますか？" is answered Yes by the timer, and the mail is then
            ' listed on the sent page.
            Click(balloon.クライアントForm.btnOK)
            Assert.Equal(1, sent.lstメール.Items.Count)
            ' The password check for S2 makes the receive page show S2's box, in which the mail
            ' from 山田 花子 is expected.
            Assert.True(RunTOP画面.Isパスワード一致("S2", "pw2"))
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_TOP, en.画面PageNo_日常業務_TOP画面.連絡メール_受信画面)
            Dim received = CType(Run.クライアントForm, fV4_日常業務_TOP_受信メール画面)
            ' A new mail ends with "(未読)". After opening it, the entry ends with the title alone.
            Assert.EndsWith("山田 花子  夜勤の件  (未読)", received.lstメール.Items(0).ToString)
            received.lstメール.SelectedIndex = 0
            Click(received.btn開く)
            Dim box = CType(Run.クライアントClass, cV4_日常業務吹き出し_メール_受信ボックス)
            Assert.Equal("明日は交代です", box.クライアントForm.txt内容.Text)
            Click(box.クライアントForm.btnOK)
            Assert.EndsWith("夜勤の件", received.lstメール.Items(0).ToString)
        End Using
        fc.IniFc.PutString("Debug", "IsDebug_その他情報タブ表示", "")
        Assert.Equal({"送信しますか？"}, boxes.ToArray)
    End Sub

    <Fact>
    Public Sub CareRecord_BathEnteredInTheDialog_IsSavedWithItsReporterAndListed()
        Dim row = EnterCareRecord(Of dケア記録_入浴)(Function(f) f.btn入浴, Sub(d)
                                                                       d.time記録日時.Text = "14:00"
                                                                       d.rb入浴実施.Checked = True : d.hist入浴方法._Myデータ取得または設定 = "一般浴"
                                                                       d.btn保存.PerformClick()
                                                                   End Sub)
        Dim b = CType(row.mデータ, cデータ_入浴記録)
        Assert.Equal({"実施", "一般浴", "S1"}, {b.入浴実施, b.入浴方法, b.職員コード})
        Assert.Contains("一般浴", row.rtxt内容.Text)
    End Sub

    <Fact>
    Public Sub CareRecord_ProgressNoteEnteredInTheDialog_IsSavedWithItsReporterAndListed()
        Dim row = EnterCareRecord(Of dケア記録_経過記録)(Function(f) f.btn経過記録, Sub(d)
                                                                           d.time記録時刻.Text = "10:15"
                                                                           d.txt内容.Text = "家族と面会、表情良好"
                                                                           d.btn保存.PerformClick()
                                                                       End Sub)
        Dim n = CType(row.mデータ, cデータ_ケア記録用_経過記録)
        Assert.Equal("S1", n.報告者)
        Assert.Contains("家族と面会", row.rtxt内容.Text)
    End Sub

    ''' <summary>The list reads every record table with its posting period (期間_選択項目), the bath and meal tables too.</summary>
    <Fact>
    Public Sub ReportList_OpensOnANewDatabase_WithItsEmptyResultNote()
        Start()
        Dim boxes As New List(Of String)
        Using closer = OnModal(Of Form)(Nothing, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_レポート一覧, 0)
        End Using
        ' A new database has no records, so opening the list shows only the empty result note.
        Assert.Equal({"検索結果は0件でした。"}, boxes.ToArray)
        Assert.IsType(Of fレポート一覧)(Run.クライアントForm)
    End Sub

    <Fact>
    Public Sub VitalsAndExcretion_OfAResident_AreListedPerResidentForTheMonth()
        ' Both seeded records are dated today, inside the month the per-resident pages list.
        Dim t = Date.Today.ToString("yyyy-MM-dd")
        Start("Insert Into [T_日常業務_バイタル] ([FK_利用者],[記録日時],[脈拍],[血圧_高],[血圧_低],[体温],[職員コード]) Values ('KY1','" & t & " 09:30','72','128','76','36.4','S1')" & vbLf &
              "Insert Into [T_日常業務_排泄記録] ([FK_利用者],[記録日時],[排尿量],[コメント],[記録者]) Values ('KY1','" & t & " 06:10',N'多',N'夜間に失禁','S1')")
        Dim shown As New List(Of String)
        For Each page In {en.タブシート_番号.施設日常業務_バイタル, en.タブシート_番号.施設日常業務_排泄管理}
            ' Page 1 of each tab is the per-resident record list.
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, page, 1)
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            Dim f = CType(Run.クライアントForm, f日常業務_利用者別記録一覧)
            Assert.Equal("佐藤 一郎", f.lbl氏名.Text)
            Assert.Equal(1, f.dgv記録.Rows.Count)
            ' Column 2 holds the record's content text.
            shown.Add(CStr(f.dgv記録.Rows(0).Cells(2).Value))
        Next
        Assert.Contains("128", shown(0))
        Assert.Contains("夜間に失禁", shown(1))
    End Sub

    ''' <summary>A row of the vitals list double-clicked, as the mouse gives it.</summary>
    Private Shared Sub DoubleClickRow(f As fV4_日常業務_バイタル_一覧設定, row As Integer)
        ' Raises the grid's protected OnCellDoubleClick at column 0 of the given row, so the
        ' dialog opens as it would for a mouse double-click.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgv一覧, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    <Fact>
    Public Sub VitalsList_TwoResidentsSetAtOneTime_AreSavedShownAgainAndChanged()
        ' KY2 is booked from yesterday to five days on, so KY2 is listed as the second row after
        ' KY1.
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('KY2',N'鈴木',N'花子','1',N'女','1935-05-05')" & vbLf &
              "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類]) Values ('102.1','KY2','" & Date.Today.AddDays(-1).ToString("yyyy-MM-dd") & "','" & Date.Today.AddDays(5).ToString("yyyy-MM-dd") & "','特養用','個室')")
        ' The fill lambda reads pulse each time a dialog opens, so setting it to "80" later
        ' changes only the dialogs after that.
        Dim boxes As New List(Of String), pulse = "72", f As fV4_日常業務_バイタル_一覧設定 = Nothing
        Dim open = Sub()
                       Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_バイタル, 0)
                       f = CType(Run.クライアントForm, fV4_日常業務_バイタル_一覧設定)
                       ' The record time is set each time the page is opened.
                       f.time記録時刻.Text = "09:00"
                   End Sub
        Using closer = OnModal(Of dバイタル_一覧設定)(Sub(d)
                                                       d.cmb脈拍.Text = pulse : d.cmb血圧_高.Text = "128" : d.cmb血圧_低.Text = "76" : d.cmb体重.Text = "52"
                                                       ' The copy button runs before OK.
                                                       d.btnバイタル入力内容複写.PerformClick()
                                                       d.OK_Button.PerformClick()
                                                   End Sub, boxes)
            open()
            ' Each double-click opens the dialog once: both rows get pulse 72.
            DoubleClickRow(f, 0) : DoubleClickRow(f, 1)
            Click(f.btn保存)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            open()
            ' Columns 0, 1, 2, 4 and 8 of KY1's row: name, weight, pulse, blood pressure shown as
            ' "128/76", and the staff name of S1.
            Assert.Equal({"佐藤 一郎", "52", "72", "128/76", "山田 花子"}, {0, 1, 2, 4, 8}.Select(Function(c) CStr(f.dgv一覧.Rows(0).Cells(c).Value)).ToArray)
            Assert.Equal({"鈴木 花子", "72"}, {0, 2}.Select(Function(c) CStr(f.dgv一覧.Rows(1).Cells(c).Value)).ToArray)
            ' Only row 1 (KY2) is edited again, now with pulse 80.
            pulse = "80" : DoubleClickRow(f, 1)
            Click(f.btn保存)
            open()
        End Using
        Assert.Equal({"保存しますか？", "保存しますか？"}, boxes.ToArray)
        Assert.Equal({"72", "80"}, {0, 1}.Select(Function(r) CStr(f.dgv一覧.Rows(r).Cells(2).Value)).ToArray)
        ' Two vitals rows after both saves: the second save changed KY2's row rather than adding
        ' one.
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_バイタル", "[設定画面ID] = '1'"))
        ' Three care-record rows against two vitals rows.
        Assert.Equal(3, fc.AdoObj_Seq.GetRs_SelectCount(mAdo.TBL_KAIGOSHIENKEIKA, "[分類] = N'バイタル記録'"))
    End Sub

    <Fact>
    Public Sub MealIntake_AmountsOfAnEntryChangedOnTheResidentPage_AreSavedShownAgainAndDeleted()
        ' One lunch entry of today with amounts 8 and 7, the entry the page opens on.
        Start("Insert Into [T_日常業務_食事摂取記録] ([FK_利用者],[対象年月日],[食事摂取_区分],[食事_主食],[食事_副食],[職員コード]) Values ('KY1','" & Date.Today.ToString("yyyy-MM-dd") & "',N'昼食','8','7','S1')")
        Dim boxes As New List(Of String), f As fV4_日常生活_食事摂取_利用者 = Nothing
        Dim open = Sub()
                       Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_食事_入浴, 0)
                       ' The per-resident page is reached through the list page's button, and KY1
                       ' is then chosen in the side list.
                       Click(CType(Run.クライアントForm, fV4_日常業務_食事摂取_一覧設定).btn利用者別設定)
                       Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
                       f = CType(Run.クライアントForm, fV4_日常生活_食事摂取_利用者)
                   End Sub
        Using closer = OnModal(Of Form)(Nothing, boxes)
            open()
            Assert.Equal({"8 割", "7 割"}, {f.MyComboButton1.Text, f.MyComboButton2.Text})
            ' A click on the staple button steps 8 割 to 7 割, as the reload below shows.
            Mouse(f.MyComboButton1, 5, 5, "OnMouseClick")
            f.txtメモ.Text = "半分残す"
            Click(f.Button2)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            open()
            Assert.Single(f.lst食事一覧.List)
            ' Both amounts at 7 割 show 70 % in Label38.
            Assert.Equal({"7 割", "7 割", "半分残す", "70 %"}, {f.MyComboButton1.Text, f.MyComboButton2.Text, f.txtメモ.Text, f.Label38.Text})
            ' Button3 deletes. Its question "削除しますか？" is answered Yes, which leaves the list and
            ' the table empty.
            Click(f.Button3)
        End Using
        Assert.Equal({"保存しますか？", "削除しますか？"}, boxes.ToArray)
        Assert.Empty(f.lst食事一覧.List)
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_食事摂取記録", ""))
    End Sub

    <Fact>
    Public Sub MealIntake_FluidAddedOnTheResidentPage_IsSavedAndListed()
        Start()
        Dim boxes As New List(Of String), kind As String = Nothing
        Using closer = OnModal(Of dケア記録_食事水分)(Sub(d)
                                                       kind = If(d.rbその他水分摂取.Checked, d.rbその他水分摂取.Text, "") ' the dialog opens on the fluid kind
                                                       d.tim水分_時刻.Text = "15:00"
                                                       CType(d.GetType.GetField("MyComboBtn水分", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), MyComboButton).Text = "200 ml"
                                                       d.histその他水分摂取_内容._Myデータ取得または設定 = "お茶"
                                                       d.btn保存.PerformClick()
                                                   End Sub, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_食事_入浴, 0)
            Click(CType(Run.クライアントForm, fV4_日常業務_食事摂取_一覧設定).btn利用者別設定)
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            ' Opens the fluid dialog, which the fill above completes and saves.
            Click(CType(Run.クライアントForm, fV4_日常生活_食事摂取_利用者).btn水分摂取の追加)
        End Using
        Assert.Empty(boxes)
        Assert.Equal("その他水分摂取", kind)
        ' Listed on the page (its day, kind, time, amount and content) and shown.
        Dim f = CType(Run.クライアントForm, fV4_日常生活_食事摂取_利用者)
        ' Only the listed text starting with the time is compared: time, amount and content joined
        ' by spaces.
        Assert.Equal({"15:00 200 ml お茶"}, f.lst食事一覧.List.Single.表示テキスト情報.Select(Function(t) t.表示テキスト).Where(Function(t) t.StartsWith("15:00")))
        Assert.Equal({"15:00", "200 ml", "お茶"}, {f.MyTime2.Text, f.MyComboButton7.Text, f.histその他水分摂取_内容._Myデータ取得または設定})
        ' The amount "200 ml" is stored as '200' with the kind その他水分摂取.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_食事摂取記録", "[食事摂取_区分] = N'その他水分摂取' And [その他水分摂取_水分] = '200'"))
    End Sub

    <Fact>
    Public Sub FaxSheet_Saved_IsShownAgainWhenThePageOpensAnew()
        Start()
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_連絡票, 0)
        Dim f = CType(Run.クライアントForm, f日常業務_FAX連絡票)
        Click(f.btn新規)
        f.txt送信先.Text = "山田クリニック" : f.txt表題.Text = "受診のお願い" : f.txt内容.Text = "発熱のため受診を希望します" : f.txtFAX.Text = "03-0000-0000"
        Click(f.btn保存)
        ' Away and back, so the sheet list is read again from the database.
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_連絡票, 0)
        f = CType(Run.クライアントForm, f日常業務_FAX連絡票)
        Assert.Equal(1, f.lst連絡票.Items.Count)
        Assert.Equal({"山田クリニック", "受診のお願い", "発熱のため受診を希望します", "03-0000-0000"}, {f.txt送信先.Text, f.txt表題.Text, f.txt内容.Text, f.txtFAX.Text})
        ' 作成者 is the logged-in S1.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_FAX連絡票", "[作成者] = 'S1'"))
    End Sub

    <Fact>
    Public Sub Journal_DayWrittenAndSaved_IsShownAgainForItsStaffMember()
        Start()
        Dim boxes As New List(Of String)
        ' The new-journal dialog shown by btn新規 is accepted through its AcceptButton.
        Using closer = OnModal(Of d島村_新規作成_基本Dlg)(Sub(d) d.AcceptButton.PerformClick(), boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_業務日誌, 0)
            ' The journal is per staff member, so the staff key is chosen, not a resident.
            mFirstCare_共通情報.Selected職員Key = "S1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("S1")
            Dim f = CType(Run.クライアントForm, f日常業務_日誌)
            Click(f.btn新規)
            ' Rows already exist after btn新規; the first one is filled.
            Dim rows = f.My日常業務_日誌_パネル1.Panel追加行.Controls.OfType(Of My日常業務_日誌_行).ToArray
            rows(0).項目.ComboBox1.Text = "朝の申し送り" : rows(0).内容.TextBox1.Text = "全員異常なし"
            Click(f.btn保存)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_業務日誌, 0)
            Run.クライアントClass.カテゴリ別共通リスト_Click("S1")
        End Using
        Dim shown = CType(Run.クライアントForm, f日常業務_日誌)
        Assert.Equal(1, shown.cmb作成日.Items.Count)
        Dim first = shown.My日常業務_日誌_パネル1.Panel追加行.Controls.OfType(Of My日常業務_日誌_行).First
        Assert.Equal({"朝の申し送り", "全員異常なし"}, {first.項目.ComboBox1.Text, first.内容.TextBox1.Text})
        Assert.Equal({"保存しますか？"}, boxes.ToArray)
    End Sub

    ''' <summary>The mouse events named (OnMouseMove, OnMouseDown, …) on a control at x, y, as the mouse gives them.</summary>
    Friend Shared Sub Mouse(c As Control, x As Integer, y As Integer, ParamArray events As String())
        For Each ev In events
            ' Left button with click count 2 for OnMouseDoubleClick and 1 for the others, at x, y
            ' with no wheel delta. The events are raised in the order given.
            GetType(Control).GetMethod(ev, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, If(ev = "OnMouseDoubleClick", 2, 1), x, y, 0)})
        Next
    End Sub

    <Fact>
    Public Sub Outing_EnteredOnAStayInTheView_IsSavedListedAndDrawn()
        ' Room 101 of the master, the room KY1's booking 101.1 is in.
        Start("Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('101',N'本館',N'101号室',1,'A',N'従来型個室')")
        Dim boxes As New List(Of String)
        Dim f As fV4_日常業務_外出外泊 = Nothing
        Using closer = OnModal(Of d日常業務_外出外泊)(Sub(d)
                                                       d.time開始.Text = "10:00" : d.time終了.Text = "15:00" : d.txt外出外泊先.Text = "長男宅"
                                                       d.btnOK.PerformClick()
                                                   End Sub, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_外出外泊管理, 0)
            f = CType(Run.クライアントForm, fV4_日常業務_外出外泊)
            Dim grid = f.Myビュー_日常業務_外出外泊.picスケジュール1
            ' x is 21 per day of the month plus 18, so on the 10th it is 9 × 21 + 18 = 207. The
            ' moves, press and double-click there open the outing dialog for today.
            Mouse(grid, (Date.Today.Day - 1) * 21 + 18, 2, "OnMouseMove", "OnMouseDown", "OnMouseDoubleClick")
        End Using
        Assert.Empty(boxes)
        Assert.Equal("1 件", f.lbl件数_外出外泊.Text)
        Dim o = f.Myビュー_日常業務_外出外泊.Items_外出外泊.Single
        Assert.Equal({"KY1", "長男宅"}, {o.FK_利用者, o.外出外泊先})
        ' The dialog's 10:00 start on today's date.
        Assert.Equal(Date.Today.AddHours(10), o.開始日時)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_外出外泊", ""))
        Mouse(f.Myビュー_日常業務_外出外泊.picスケジュール1, (Date.Today.Day - 1) * 21 + 10, 8, "OnMouseMove") ' the outing's tooltip
    End Sub

    <Fact>
    Public Sub MealForm_OfAResident_SavedAndShownAgain()
        ' 利用者情報 → 注意事項: an older and the newest 食事 note, and a newer note of another kind.
        Start("Insert Into [T_利用者情報_注意事項] ([FK_利用者],[Seq番号],[年月日],[分類],[内容]) Values ('KY1',1,'2024-04-01',N'食事',N'常食'), ('KY1',2,'2024-05-01',N'食事',N'刻み食'), ('KY1',3,'2024-06-01',N'入浴',N'シャワー浴')")
        Dim boxes As New List(Of String)
        Using closer = OnModal(Of d新規作成)(Sub(d) d.AcceptButton.PerformClick(), boxes)
            Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_食事_入浴, 0)
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            Dim f = CType(Run.クライアントForm, fV4_予定管理_食事管理情報)
            ' The list is empty before the new entry.
            Assert.Empty(f.lst食事情報一覧.List)
            Click(f.btn新規)
            f.RadioButton10.Checked = True
            f.RadioButton17.Checked = True
            f.TextBox1.Text = "刻み食で提供"
            ' Takes the newest 食事 note, 刻み食 of 2024-05-01, into TextBox2. The later 入浴 note is of
            ' another kind and is not taken.
            Click(f.btn利用者情報から最新の注意事項を取得)
            Click(f.btn保存)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            Run.DispatchPage(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_食事_入浴, 0)
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
        End Using
        Assert.Equal({"保存しますか？"}, boxes.ToArray)
        Dim shown = CType(Run.クライアントForm, fV4_予定管理_食事管理情報)
        Assert.Single(shown.lst食事情報一覧.List)
        Assert.True(shown.RadioButton17.Checked)
        Assert.Equal({"刻み食で提供", "刻み食"}, {shown.TextBox1.Text, shown.TextBox2.Text})
        ' Single: exactly one saved entry for KY1.
        Dim saved = cデータ_食事管理情報.Make食事管理情報リスト("KY1", 0, 0).Single
        Assert.Equal({"1", "開始", "全粥"}, {saved.食事管理ID, saved.区分, saved.主食区分})
    End Sub


    ' A new mail to a group: the group picked in グループ選択 is added to the addressees with its member.
    <Fact>
    Public Sub Mail_GroupPicked_IsAddedWithItsMember()
        ' The group 夜勤 has one member, S2.
        Start("Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[職種_介護員],[有効フラグ]) Values ('S2',N'川上',N'次郎','pw2','1','1')" & vbLf &
              "Insert Into [T_日常業務_簡易メールグループ] ([有効フラグ],[グループ名],[職員コード],[職員名]) Values ('1',N'夜勤',N'S2',N'川上 次郎')")
        fc.IniFc.PutString("Debug", "IsDebug_その他情報タブ表示", "1")
        Dim boxes As New List(Of String)
        Using closer = OnModal(Of Form)(Nothing, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_TOP, en.画面PageNo_日常業務_TOP画面.連絡メール_送信画面)
            Click(CType(Run.クライアントForm, fV4_日常業務_TOP_送信メール画面).btn新規作成)
            Dim balloon = CType(Run.クライアントClass, cV4_日常業務吹き出し_メール_新規作成)
            balloon.クライアントForm.cmbグループ選択.SelectedIndex = 0
            ' Each addressee is written as its key, a colon and its members' keys, giving "夜勤:S2".
            Assert.Equal({"夜勤:S2"}, balloon.クライアントForm.lst送信先.Items.Select(Function(d) d.内部キー & ":" & String.Join(",", d.子リスト.Select(Function(c) c.内部キー))))
        End Using
        fc.IniFc.PutString("Debug", "IsDebug_その他情報タブ表示", "")
        Assert.Empty(boxes)
    End Sub

    ''' <summary>改善管理: with accidents unchecked the other report is listed alone; chosen and printed, it is the one on the page.</summary>
    <Fact>
    Public Sub ImprovementReport_TheListedOneChosen_IsThePrintedOne()
        ' Report 1 has the accident flag '1'; report 2 has none set.
        Start("Insert Into [T_日常業務_改善報告] ([PK_改善報告Key],[件名],[区分1_事故],[事故者被害者名],[発見者報告者名],[発見日],[統計Key1],[統計Key2],[統計Key3],[統計Key4],[統計Key5],[統計Key6],[レコード更新情報]) Values (1,N'転倒の報告','1','KY1','S1','2024-04-02',0,0,0,0,0,0,'2024/04/02 10:00:00')" & vbLf &
              "Insert Into [T_日常業務_改善報告] ([PK_改善報告Key],[件名],[事故者被害者名],[発見者報告者名],[発見日],[統計Key1],[統計Key2],[統計Key3],[統計Key4],[統計Key5],[統計Key6],[レコード更新情報]) Values (2,N'設備の報告','KY1','S1','2024-04-01',0,0,0,0,0,0,'2024/04/01 10:00:00')")
        Dim boxes As New List(Of String)
        Using closer = OnModal(Of Form)(Nothing, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_改善管理, 0)
            Dim f = CType(Run.クライアントForm, fV4_改善報告)
            Click(f.chk事故) ' accidents hidden: the other report is listed alone
            Assert.Equal(1, f.警告List.List.Count)
            ' MyButton1 in the list picks the one listed report.
            Click(f.警告List.Controls.OfType(Of MyButton).Single(Function(b) b.Name = "MyButton1"))
            Click(f.btn印刷)
        End Using
        ' All pages are flattened, so a report on any page counts.
        Dim texts = m印刷処理.PrintDataListOfList.SelectMany(Function(page) page).Select(Function(c) c.Text1).ToList
        Assert.Contains("設備の報告", texts)
        Assert.DoesNotContain("転倒の報告", texts)
    End Sub

    <Fact>
    Public Sub CareRecord_MealCopiedToTheCautionNotes_CarriesItsTime()
        EnterCareRecord(Of dケア記録_食事水分)(Function(f) f.btn食事水分, Sub(d)
                                                                d.rb昼食.Checked = True : d.time記録日時.Text = "12:00"
                                                                ' The checkbox copies the note into the resident's
                                                                ' caution notes as well.
                                                                d.chk注意事項にも反映.Checked = True : d.txt内容.Text = "むせ込みあり"
                                                                d.btn保存.PerformClick()
                                                            End Sub)
        Dim ado = fc.AdoObj_Seq
        ado.GetRs_SelectAll("T_利用者情報_注意事項", "[FK_利用者] = 'KY1'", "")
        ' Stored text is decoded before comparing. The lunch time 12:00 becomes the "12時00分"
        ' heading line.
        Assert.Equal("12時00分 食事/水分摂取記録" & vbCrLf & "むせ込みあり", fc.s文字関係.DecodeChar(ado.GetString("内容"), True))
    End Sub

    ''' <summary>A linked system's record of KY1 (its row in T_記録_共通), listed with all linked systems and printed: the heading names the resident, as for the other records.</summary>
    <Fact>
    Public Sub CareRecord_LinkedSystemRecordPrinted_HeadingNamesTheResident()
        ' A linked system with 表示フラグ '0' and one record of KY1 dated yesterday.
        Start("Insert Into [M_連携] ([連携先ID],[連携ファイルID],[連携機器名称],[ソート順],[表示フラグ]) Values ('asd','mamoruno-keika',N'まもる～の（経過記録）',2,'0')" & vbLf &
              "Insert Into [T_記録_共通] ([連携先ID],[連携ファイルID],[記録日時],[PK_利用者],[職員コード],[独自項目_03]) Values ('asd','mamoruno-keika','" & Date.Today.AddDays(-1).ToString("yyyy-MM-dd") & " 09:00','KY1','S1',N'夜間は良眠')")
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0)
        Dim f = CType(Run.クライアントForm, fケア記録)
        Dim boxes As New List(Of String)
        ' Every modal form is a Form, so OnModal hands all of them to this fill. Message boxes
        ' land here too and are recorded by type name and closed, not answered Yes.
        Using closer = OnModal(Of Form)(Sub(d)
                                            If TypeOf d Is fケア記録_検索条件指定 Then
                                                Dim c = CType(d, fケア記録_検索条件指定)
                                                Dim linked = c.pnl連携記録.Controls.OfType(Of ケア記録_検索_連携記録Ctl).Single
                                                ' Linked records are shown, with all linked systems
                                                ' ticked.
                                                linked.rb表示.Checked = True : linked.chk全て.Checked = True
                                                c.btn検索.PerformClick()
                                            ElseIf TypeOf d Is fケア記録_印刷設定 Then
                                                CType(d, fケア記録_印刷設定).btnOK.PerformClick()
                                            Else
                                                boxes.Add(d.GetType.Name) : d.Close()
                                            End If
                                        End Sub, boxes)
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            f.btn検索条件設定.PerformClick()
            f.btn印刷.PerformClick()
        End Using
        ' The preview is the last modal form met.
        Assert.Equal("PrintPreviewDialog", boxes.Last)
        Dim texts = m印刷処理.PrintDataListOfList.Single.Select(Function(c) c.Text1).ToList
        ' If(t, "") lets cells with no text be skipped. Some cell must start with the resident's
        ' name and 様.
        Assert.Contains(texts, Function(t) If(t, "").StartsWith("佐藤 一郎 様"))
    End Sub
End Class
