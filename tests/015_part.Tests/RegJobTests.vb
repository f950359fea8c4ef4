' Drives the 各種登録情報 sheets through the program's own UI against a fresh database, then checks the
' boxes shown, the lists and caches, and the stored rows. Start must run first: it writes an ini
' naming a new database built from the schema plus the test's seed, resets the program's shared
' state, starts the main frame if none is alive, and turns on a timer that records and answers
' each modal form. Open switches the client area to a sheet and Click raises a click. Opening
' another sheet and then the first again shows what was stored.
Imports System.IO
Imports Xunit

''' <summary>
''' 各種登録情報: a record entered on its sheet (opened as the TOP button does), saved with the sheet's own buttons,
''' listed in the side list and shown again when the sheet is opened anew; the boxes that come up are checked.
''' </summary>
Public Class RegJobTests
    Implements IDisposable
    ' The message boxes and dialogs shown, answered with their first button (Yes, OK).
    Private mBoxes As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer, so it ticks on the UI thread whenever messages are pumped, including
    ''' inside a modal dialog's own loop while a Click call is still blocked on it.
    ''' </summary>
    Private closer As New Timer With {.Interval = 200}

    Private Sub Start(Optional seed As String = "")
        ' Each test writes the same file, so only the latest Start's settings are in it.
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        ' The seed follows the schema after a GO separator, so an empty seed leaves the new
        ' database with the schema alone.
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf & seed) & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        fc_.s_DB名からエディションを再設定()
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        fc.IsUnitTesting = True
        ' The frame is created only when missing or disposed, so later tests in the same process
        ' reuse it, and Dispose leaves it on the TOP screen instead of closing it.
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
        Threading.Thread.Sleep(2000) ' the cache's stamps are whole seconds, a save's stamp one second back: a user takes a moment
        ' Enabling before the handler is added is harmless: no tick can run until messages are
        ' pumped on this thread.
        closer.Enabled = True
        AddHandler closer.Tick, Sub()
                                    ' Only modal forms count, so the sheets Open shows are never
                                    ' touched. ToList takes a snapshot because pressing a button
                                    ' closes the form and changes OpenForms during the loop.
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                        ' The private msgbox_text is read when the form's type has
                                        ' one. A missing field, or one holding Nothing, falls back
                                        ' to the caption.
                                        mBoxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.Text))
                                        ' Only buttons placed directly on the form are searched,
                                        ' and the first in Controls order is pressed. There is no
                                        ' record of forms already answered, so a form still open
                                        ' at the next tick is recorded and pressed again.
                                        f.Controls.OfType(Of Button).First.PerformClick()
                                    Next
                                End Sub
    End Sub

    ''' <summary>Leaves the program as its start does, on the TOP screen.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        ' These flags are shared program state, and tests in this class set the trial flag, so
        ' both are cleared here to keep them from reaching the next test.
        fc.IsUnitTesting = False
        fc.Is体験版ボタン押下による体験版モード = False
        RunTOP画面.Top画面_Show()
    End Sub

    ''' <summary>
    ''' Every sheet opened here lies under 各種登録情報. Calling with Form just switches away, so that the
    ''' next open reloads its sheet from stored data.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(minor As en.タブシート_番号, Optional page As Integer = 0) As T
        Run.DispatchPage(en.タブボタン_番号.各種登録情報, minor, page)
        ' Lets the messages queued by the page switch run before the client form is read.
        Application.DoEvents()
        ' Throws InvalidCastException when the client form is not of type T.
        Return CType(Run.クライアントForm, T)
    End Function

    ''' <summary>Clicks (the frame the tests start keeps its client forms hidden), then the main frame's timer ticks.</summary>
    Private Shared Sub Click(b As Control)
        ' OnClick is invoked by reflection because PerformClick does nothing on a control that
        ' cannot be selected, which includes any control on a hidden form. It also works on
        ' controls that are not buttons, such as MyButton.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        ' Runs the frame timer's handler now, so whatever it does after a click is done before the
        ' test goes on.
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>The staff sheet as laid out: each field, scrolled to, lies inside the sheet, on top at its middle and on no other field; one entry refused without its 名.</summary>
    <Fact>
    Public Sub Staff_EnteredOnTheSheetsFields_RefusedWithoutAName_ListedAndShownAgain()
        Start()
        Dim f = Open(Of f登録_職員画面)(en.タブシート_番号.各種登録情報_職員)
        ' Control.Visible is False while any parent is hidden, so without this the walk below
        ' would find no fields.
        f.Parent.Show() ' shown as to a user: the frame the tests start keeps its client area hidden
        Click(f.btn新規作成)
        ' Visible controls with a non-negative Left, gathered recursively. A UserControl counts as
        ' one field and its inner controls are not walked.
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Function(p) p.Controls.Cast(Of Control).Where(Function(c) c.Visible AndAlso c.Left >= 0).SelectMany(Function(c) {c}.Concat(If(TypeOf c Is UserControl, Enumerable.Empty(Of Control), all(c))))
        Dim fields = all(f).Where(Function(c) TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox OrElse TypeOf c Is ButtonBase OrElse TypeOf c Is UserControl).ToList
        ' Guards that the walk reached the two fields the test uses later.
        Assert.True(fields.Contains(f.txt名) AndAlso fields.Contains(f.chk施設長))
        For Each c In fields
            ' The control's client Y minus AutoScrollPosition.Y, which is zero or negative, gives
            ' its offset in the scrolled content. For example, shown at y 50 while scrolled to
            ' (0,-300) gives 350, and 330 is set, which leaves it 20 px below the top.
            f.AutoScrollPosition = New Point(0, f.PointToClient(c.Parent.PointToScreen(c.Location)).Y - f.AutoScrollPosition.Y - 20) ' the scroll bar moved to it
            Dim r = f.RectangleToClient(c.Parent.RectangleToScreen(c.Bounds)), hit As Control = f, n As Control = f
            Assert.True(f.ClientRectangle.Contains(r), c.Name & " " & r.ToString)
            ' Descends from the form through GetChildAtPoint at the field's centre until it
            ' reaches the field or there is no child there. hit keeps the deepest control found,
            ' so the assertion fails if something else lies on top.
            Do While hit IsNot c AndAlso n IsNot Nothing
                n = hit.GetChildAtPoint(hit.PointToClient(f.PointToScreen(r.Location + New Size(r.Width \ 2, r.Height \ 2))))
                hit = If(n, hit)
            Loop
            Assert.Same(c, hit)
            ' No other field's screen rectangle may intersect this one.
            Assert.DoesNotContain(fields, Function(o) o IsNot c AndAlso o.Parent.RectangleToScreen(o.Bounds).IntersectsWith(c.Parent.RectangleToScreen(c.Bounds)))
        Next
        f.txt職員コード.Text = "S7" : f.txt姓.Text = "佐藤" : f.txt姓_かな.Text = "さとう" : f.txt名_かな.Text = "いちろう"
        f.chk施設長.Checked = True
        ' The first save lacks 名: its question is answered, then the refusal, and the second save
        ' after 名 is filled asks again.
        Click(f.Button2)
        f.txt名.Text = "一郎"
        Click(f.Button2)
        Assert.Equal({"保存しますか？", "名が入力されていません。 ", "保存しますか？"}, mBoxes)
        ' SyokuinList can hold Nothing entries, hence the check before reading them.
        Assert.Contains(m職員リスト.SyokuinList, Function(x) x IsNot Nothing AndAlso x.SyokuinCode = "S7" AndAlso x.Sei = "佐藤")
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_職員画面)(en.タブシート_番号.各種登録情報_職員)
        ' The reopened sheet shows the saved staff member without a pick in the side list.
        Assert.Equal({"S7", "一郎", "いちろう"}, {f.txt職員コード.Text, f.txt名.Text, f.txt名_かな.Text})
        Assert.True(f.chk施設長.Checked)
    End Sub

    <Fact>
    Public Sub Staff_DeletedFromTheSheet_UnlessAResidentHasThemInCharge()
        ' Only S1 is set as a resident's person in charge; S2 is not.
        Start("Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ],[職種_施設長]) Values ('S1',N'山田',N'花子','1','1'), ('S2',N'川上',N'次郎','1','1')" & vbLf &
              "Insert Into [M_利用者_個人] ([姓],[担当者コード_利用者],[有効フラグ]) Values (N'入所',N'S1','1')")
        ' Set before opening so the sheet opens on S1.
        mFirstCare_共通情報.Selected職員Key = "S1"
        Dim f = Open(Of f登録_職員画面)(en.タブシート_番号.各種登録情報_職員)
        ' Confirmed, then refused for S1; S2 is then picked through the side list and deleted.
        Click(f.Button3)
        Run.クライアントClass.カテゴリ別共通リスト_Click("S2")
        Click(f.Button3)
        Assert.Equal({"削除しますか？", "この職員は、利用者の担当者として指定されているので削除できません。", "削除しますか？"}, mBoxes)
        ' Nothing and blank entries are dropped, so only real staff are compared.
        Assert.Equal({"S1"}, m職員リスト.SyokuinList.Where(Function(x) x IsNot Nothing AndAlso x.Sei <> "").Select(Function(x) x.SyokuinCode))
    End Sub

    <Fact>
    Public Sub OwnFacility_TakesTheRegisteredOfficeOfItsServiceType()
        Start("Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ],[種類51_老人福祉施設],[種類51_名称],[種類51_老人福祉施設_名称]) Values ('J1','1370000001',N'青空ホーム','1','1',N'青空ホーム',N'青空ホーム')")
        fc.Is体験版ボタン押下による体験版モード = True ' the trial's button: all service types open
        Dim f = Open(Of f登録_自社情報画面)(en.タブシート_番号.各種登録情報_自社)
        ' Find with searchAll True, since the combo sits inside a container. Index 1 is the office
        ' J1, as the cache check after the save shows.
        Dim cmb = CType(f.Controls.Find("cmb事業所51", True)(0), ComboBox)
        cmb.SelectedIndex = 1
        ' The button is found by Tag across all child controls. Equals on the literal gives False
        ' for a button with no Tag rather than throwing.
        Click(mComSub.GetChildControlsList(f, True).OfType(Of Button).First(Function(b) "保存".Equals(b.Tag)))
        Assert.Equal({"保存しますか？"}, mBoxes)
        ' The cache holds J1 under type 51 right after the save, before any reopen.
        Assert.Equal("J1", mCashManager.mJisyaJoho.自己_PK_事業者リスト(51))
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_自社情報画面)(en.タブシート_番号.各種登録情報_自社)
        Assert.Equal("1370000001 青空ホーム", CType(f.Controls.Find("cmb事業所51", True)(0), ComboBox).Text)
    End Sub

    <Fact>
    Public Sub OwnFacility_DebitFileName_KeepsItsFullLength()
        Start("Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ],[種類51_老人福祉施設],[種類51_名称],[種類51_老人福祉施設_名称]) Values ('J1','1370000001',N'青空ホーム','1','1',N'青空ホーム',N'青空ホーム')")
        fc.Is体験版ボタン押下による体験版モード = True ' as OwnFacility_TakesTheRegisteredOfficeOfItsServiceType
        Dim f = Open(Of f登録_自社情報画面)(en.タブシート_番号.各種登録情報_自社)
        ' 64 characters in all, so the reopened text must equal it exactly, with nothing cut.
        Dim name = New String("A"c, 60) & ".txt" ' half-width, within its column's 100
        f.TextBox8.Text = name
        Click(mComSub.GetChildControlsList(f, True).OfType(Of Button).First(Function(b) "保存".Equals(b.Tag)))
        Assert.Equal({"保存しますか？"}, mBoxes)
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_自社情報画面)(en.タブシート_番号.各種登録情報_自社)
        Assert.Equal(name, f.TextBox8.Text)
    End Sub

    <Fact>
    Public Sub Insurer_SavedFromTheSheet_ListedAndShownAgain()
        Start()
        Dim f = Open(Of f登録_保険者画面)(en.タブシート_番号.各種登録情報_保険者)
        Click(f.Controls.OfType(Of Button).First(Function(b) "新規".Equals(b.Tag)))
        f.txt保険者番号.Text = "131011" : f.txtふりがな.Text = "ちよだく" : f.txt保険者名.Text = "千代田区"
        Click(f.Controls.OfType(Of Button).First(Function(b) "保存".Equals(b.Tag)))
        Assert.Equal({"保存しますか？"}, mBoxes)
        ' The list has the insurer straight after the save; the reopen then checks the stored
        ' fields.
        Assert.Contains(m保険者リスト.HokensyaList, Function(x) x.保険者番号 = "131011")
        Open(Of Form)(en.タブシート_番号.各種登録情報_職員)
        f = Open(Of f登録_保険者画面)(en.タブシート_番号.各種登録情報_保険者)
        Assert.Equal({"131011", "千代田区"}, {f.txt保険者番号.Text, f.txt保険者名.Text})
    End Sub

    <Fact>
    Public Sub ServiceOutsideTheInsurance_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start()
        Dim f = Open(Of f登録_保険外サービス画面)(en.タブシート_番号.各種登録情報_保険外サービス)
        For Each k In {({"K01", "理美容", "りびよう", "1500"}), ({"K02", "日用品", "にちようひん", "300"})}
            Click(f.btn新規作成)
            f.txt課金コード.Text = k(0) : f.txt名称.Text = k(1) : f.txt名称_かな.Text = k(2) : f.txt金額.Text = k(3)
            Click(f.Button2)
        Next
        ' The side list is keyed by the record's 更新キー from the cache, not by its charge code.
        Run.クライアントClass.カテゴリ別共通リスト_Click(mCashManager.Get保険外サービス情報("K01").更新キー)
        f.txt金額.Text = "1800"
        Click(f.Button2)
        Run.クライアントClass.カテゴリ別共通リスト_Click(mCashManager.Get保険外サービス情報("K02").更新キー)
        Click(f.Button3)
        Assert.Equal({"新規作成", "保存しますか？", "新規作成", "保存しますか？", "保存しますか？", "削除しますか？"}, mBoxes) ' blank or copy, then the save's question
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_保険外サービス画面)(en.タブシート_番号.各種登録情報_保険外サービス)
        ' After the reopen only K01 remains, with the edited amount.
        Assert.Equal({"K01 1800"}, m保険外サービスリスト.HokengaiList.Select(Function(x) x.課金コード & " " & x.金額))
        Run.クライアントClass.カテゴリ別共通リスト_Click(mCashManager.Get保険外サービス情報("K01").更新キー)
        Assert.Equal({"K01", "理美容", "1800"}, {f.txt課金コード.Text, f.txt名称.Text, f.txt金額.Text})
        ' The count query with no condition gives one row, so the deleted record is no longer
        ' counted.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_保険外サービス", ""))
    End Sub

    <Fact>
    Public Sub Office_TwoRegisteredOneEditedOneDeleted_ShownAgainFromTheDatabase()
        Start()
        Dim f = Open(Of f登録_事業所画面)(en.タブシート_番号.各種登録情報_サービス事業所)
        For Each o In {({"1370000001", "青空ホーム", "あおぞら"}), ({"1370000002", "白雲荘", "はくうん"})}
            Click(f.btn新規作成)
            f.txt事業所番号.Text = o(0) : f.txt名称.Text = o(1) : f.txt名称ふりがな.Text = o(2)
            ' The type 51 box is found by its text beginning with "51 ".
            f.Panel14.Controls.OfType(Of CheckBox).First(Function(c) c.Text.StartsWith("51 ")).Checked = True
            Click(f.Button2)
        Next
        ' This side list's keys are the office number followed by "_0".
        Run.クライアントClass.カテゴリ別共通リスト_Click("1370000001_0")
        f.txt名称.Text = "青空ホーム本館"
        Click(f.Button2)
        Run.クライアントClass.カテゴリ別共通リスト_Click("1370000002_0")
        Click(f.Button3)
        Assert.Equal({"保存しますか？", "保存しますか？", "保存しますか？", "削除しますか？"}, mBoxes)
        ' The office numbered 9999999999 is listed besides the test's own, so it is left out of
        ' the comparison.
        Assert.Equal({"青空ホーム本館"}, m事業所リスト.JigyosyoList.Where(Function(j) j.事業所番号 <> "9999999999").Select(Function(j) j.名称))
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_事業所画面)(en.タブシート_番号.各種登録情報_サービス事業所)
        Run.クライアントClass.カテゴリ別共通リスト_Click("1370000001_0")
        Assert.Equal({"1370000001", "青空ホーム本館", "あおぞら"}, {f.txt事業所番号.Text, f.txt名称.Text, f.txt名称ふりがな.Text})
        Assert.True(f.Panel14.Controls.OfType(Of CheckBox).First(Function(c) c.Text.StartsWith("51 ")).Checked)
        ' Only one row has no deletion info, and it is the edited office with its type 51 flag
        ' kept.
        Dim a = fc.AdoObj_Seq : a.GetRs("Select [名称],[種類51_老人福祉施設] From [M_登録情報_サービス事業者] Where [レコード削除情報] Is Null And [事業所番号] <> '9999999999'")
        Assert.Equal({"青空ホーム本館", "True"}, {a.GetString("名称"), CStr(a.GetBoolean("種類51_老人福祉施設"))})
        a.MoveNext()
        Assert.True(a.EOF)
    End Sub

    <Fact>
    Public Sub InitialValues_SavedTwiceFromTheSheet_OneRowShownAgain()
        Start()
        Dim f = Open(Of f登録_初期値情報画面)(en.タブシート_番号.各種登録情報_初期値)
        f.MyNumeric1.TextBox1.Text = "90" : f.MyNumeric2.TextBox1.Text = "50" : f.CheckBox15.Checked = True
        Click(f.Button2)
        f.MyNumeric2.TextBox1.Text = "55"
        Click(f.Button2)
        Assert.Equal({"保存しますか？", "保存しますか？"}, mBoxes)
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_初期値情報画面)(en.タブシート_番号.各種登録情報_初期値)
        Assert.Equal({"90", "55"}, {f.MyNumeric1.TextBox1.Text, f.MyNumeric2.TextBox1.Text})
        Assert.True(f.CheckBox15.Checked)
        ' Two saves leave a single row, so the second save changes the first row instead of adding
        ' one.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_初期値情報", ""))
        ' The cache holds the new value after the saves, and MyNumeric1 is the pulse upper limit
        ' it reads.
        Assert.Equal("90", mCashManager.m初期値情報.バイタル_初期値_脈拍_適正上限値)
    End Sub

    ''' <summary>入浴方法 entered by admin through the editor of its 初期値 button: listed beside the button, offered in the bath record's 入浴方法 box.</summary>
    <Fact>
    Public Sub InitialValues_BathMethodsEnteredInTheirEditor_AreListedAndOfferedInTheBathRecord()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY1',N'佐藤',N'一郎','1')" & vbLf &
              "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類]) Values ('101.1','KY1','" & Date.Today.ToString("yyyy-MM-01") & "','" & Date.Today.AddDays(20).ToString("yyyy-MM-dd") & "','特養用','個室')")
        ' Turned off so that its first-button pressing cannot act on the editor or record dialogs
        ' before the OnModal actions do. It stays off for the rest of this test.
        closer.Enabled = False
        Assert.True(RunTOP画面.Isパスワード一致("admin", "admin"))
        Dim f = Open(Of f登録_初期値情報画面)(en.タブシート_番号.各種登録情報_初期値)
        Dim boxes As New List(Of String), offered As String() = Nothing
        Using editor = DailyJobTests.OnModal(Of dlg初期値情報_選択肢_設定)(Sub(d)
                                                                               For Each s In {"個浴", "機械浴"}
                                                                                   d.txtBunrui.Focus() ' entering the box clears its prompt
                                                                                   d.txtBunrui.Text = s
                                                                                   d.btn新規.PerformClick()
                                                                               Next
                                                                               d.btn保存.PerformClick()
                                                                           End Sub, boxes)
            Click(f.btn入浴記録_入浴方法)
        End Using
        ' The grid lists 機械浴 before 個浴, which is not the order they were entered.
        Assert.Equal({"機械浴", "個浴"}, f.dgv入浴記録_入浴方法.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        ' Called directly because Open only reaches 各種登録情報 pages.
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0)
        Using record = DailyJobTests.OnModal(Of dケア記録_入浴)(Sub(d)
                                                                   offered = d.hist入浴方法.Items.Cast(Of Object).Select(Function(x) x.ToString).ToArray
                                                                   d.Close()
                                                               End Sub, boxes)
            mFirstCare_共通情報.Selected利用者Key = "KY1"
            Run.クライアントClass.カテゴリ別共通リスト_Click("KY1")
            Click(CType(Run.クライアントForm, fケア記録).btn入浴)
        End Using
        ' The only box met on the way is the empty search result.
        Assert.Equal({"検索結果は0件でした。"}, boxes)
        Assert.Equal({"機械浴", "個浴"}, offered)
    End Sub

    <Fact>
    Public Sub Room_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start()
        Dim f = Open(Of f登録_NewType_部屋情報画面)(en.タブシート_番号.各種登録情報_部屋情報)
        For Each r In {({"J101", "101号室", "2"}), ({"J102", "102号室", "1"})}
            Click(f.btn新規)
            f.txtコード.Text = r(0) : f.txt部屋名称.Text = r(1) : f.txt人数.Text = r(2) : f.txt棟名.Text = "本館"
            Click(f.btn保存)
        Next
        ' Index 0 is J101, and the save that follows stores the rent on that room.
        f.lst部屋.SelectedIndex = 0
        f.txt家賃.Text = "30000"
        Click(f.btn保存)
        f.lst部屋.SelectedIndex = 1
        Click(f.btn削除)
        Assert.Equal({"保存しますか？", "保存しますか？", "保存しますか？", "削除しますか？"}, mBoxes)
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_NewType_部屋情報画面)(en.タブシート_番号.各種登録情報_部屋情報)
        ' The stored code is the entered one followed by 001, so J101 is listed as J101001.
        Assert.Equal({"J101001 101号室"}, f.lst部屋.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst部屋.SelectedIndex = 0
        Assert.Equal({"J101001", "101号室", "2", "30000", "本館"}, {f.txtコード.Text, f.txt部屋名称.Text, f.txt人数.Text, f.txt家賃.Text, f.txt棟名.Text})
        ' mRoom can hold Nothing entries; only the remaining room is left once they are skipped.
        Assert.Equal({"101号室"}, mCashManager.mRoom.Where(Function(x) x IsNot Nothing).Select(Function(x) x.部屋名称))
    End Sub

    <Fact>
    Public Sub MealCharge_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        ' 区分 0 rows are the meal kinds, 1 staples and 2 side dishes, as pick's keys use them. K01
        ' to K03 are the charge codes.
        Start("Insert Into [M_登録情報_食種] ([PK_食種],[区分],[名称]) Values (1,0,N'常食'), (2,0,N'糖尿食'), (3,1,N'米飯'), (4,2,N'普通')" & vbLf &
              "Insert Into [M_登録情報_保険外サービス] ([課金コード],[課金名称],[名称カナ],[有効フラグ],[金額]) Values ('K01',N'朝食',N'ちょうしょく','1',300), ('K02',N'昼食',N'ちゅうしょく','1',500), ('K03',N'夕食',N'ゆうしょく','1',600)")
        Dim f = Open(Of f登録_食事課金画面)(en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食事課金画面)
        ' Selects the item with that 内部キー; First throws if no item has it.
        Dim pick = Sub(c As ComboBox, key As String) c.SelectedItem = c.Items.Cast(Of cComboData).First(Function(x) x.内部キー = key)
        ' Two rows, kinds 1 and 2, both with 米飯 and 普通, charged K01, K02, K02.
        For Each 食事区分 In {"1", "2"}
            Click(f.btn新規)
            pick(f.cmb食事区分, 食事区分) : pick(f.cmb主食形態, "3") : pick(f.cmb副食形態, "4")
            pick(f.cmb朝食_課金コード, "K01") : pick(f.cmb昼食_課金コード, "K02") : pick(f.cmb夕食_課金コード, "K02")
            Click(f.btn保存)
        Next
        ' 一括設定 with 朝食 alone picked: K03 for breakfast on both rows (the others kept), saved with 保存.
        closer.Enabled = False
        ' Its own 100 ms timer answers the bulk dialog, since the closer would press the dialog's
        ' first button instead. Using disposes it once Click returns after the dialog closes.
        Using bulk As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler bulk.Tick, Sub()
                                      For Each d In Application.OpenForms.OfType(Of dlg登録_食事課金_一括設定).ToList
                                          d.cbxService_朝食.SelectedItem = d.cbxService_朝食.Items.Cast(Of KeyValuePair(Of String, String)).First(Function(x) x.Key = "K03")
                                          d.btnOK.PerformClick()
                                      Next
                                  End Sub
            Click(f.btn一括設定)
        End Using
        ' Back on for the question the save asks.
        closer.Enabled = True
        Click(f.btn保存)
        ' The list text reads kind・staple・side, then the breakfast, lunch and dinner codes joined
        ' by slashes.
        Assert.Equal({"常食・米飯・普通 K03/K02/K02", "糖尿食・米飯・普通 K03/K02/K02"}, f.lst食事課金.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst食事課金.SelectedIndex = 0
        pick(f.cmb夕食_課金コード, "K03")
        Click(f.btn保存)
        f.lst食事課金.SelectedIndex = 1
        Click(f.btn削除)
        ' Two saves, the save after the bulk setting, the edit and the delete.
        Assert.Equal({"保存しますか？", "保存しますか？", "保存しますか？", "保存しますか？", "削除しますか？"}, mBoxes)
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_食事課金画面)(en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食事課金画面)
        Assert.Equal({"常食・米飯・普通 K03/K02/K03"}, f.lst食事課金.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst食事課金.SelectedIndex = 0
        Assert.Equal({"常食", "K03 夕食"}, {f.cmb食事区分.Text, f.cmb夕食_課金コード.Text})
    End Sub

    ''' <summary>食事課金: a new row of a 食種 that is already a row, saved with 保存: the sheet's own check refuses it, nothing is stored.</summary>
    <Fact>
    Public Sub MealCharge_NewRowOfAMealTypeAlreadyARow_RefusedAndNotStored()
        Start("Insert Into [M_登録情報_食種] ([PK_食種],[区分],[名称]) Values (1,0,N'普通食'), (3,1,N'米飯'), (4,2,N'常菜')" & vbLf &
              "Insert Into [M_登録情報_食事課金] ([FK食種_食事区分],[FK食種_主食形態],[FK食種_副食形態],[朝食_課金コード],[昼食_課金コード],[夕食_課金コード]) Values (1,3,4,'','','')")
        Dim f = Open(Of f登録_食事課金画面)(en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食事課金画面)
        Click(f.btn新規)
        ' Index 0 of each box gives the kinds the seeded row already has.
        For Each c In {f.cmb食事区分, f.cmb主食形態, f.cmb副食形態}
            c.SelectedIndex = 0
        Next
        Click(f.btn保存)
        ' Trimmed because a box text can carry surrounding spaces.
        Assert.Equal({"保存しますか？", "食種は、すでに登録されています。"}, mBoxes.Select(Function(b) b.Trim))
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_食事課金", ""))
        ' Empty charge codes leave only the two slashes.
        Assert.Equal({"普通食・米飯・常菜 //"}, f.lst食事課金.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
    End Sub

    <Fact>
    Public Sub StayCharge_TwoRegisteredOneEditedOneDeleted_ShownAgain()
        Start()
        Dim f = Open(Of f登録_保険外サービス画面_居住)(en.タブシート_番号.各種登録情報_保険外サービス, en.画面PageNo_登録情報_保険外サービス.居住モード画面)
        For Each k In {({"R01", "電気代", "100"}), ({"R02", "水道代", "50"})}
            Click(f.btn新規)
            ' Index 1 is the unit shown later as 2.日単位.
            f.txt課金コード.Text = k(0) : f.txt課金名称.Text = k(1) : f.txt金額.Text = k(2) : f.cmb課金単位.SelectedIndex = 1
            Click(f.btn保存)
        Next
        f.lst居住サービス.SelectedIndex = 0
        f.txt金額.Text = "120"
        Click(f.btn保存)
        f.lst居住サービス.SelectedIndex = 1
        Click(f.btn削除)
        Assert.Equal({"保存しますか？", "保存しますか？", "保存しますか？", "削除しますか？"}, mBoxes)
        Open(Of Form)(en.タブシート_番号.各種登録情報_保険者)
        f = Open(Of f登録_保険外サービス画面_居住)(en.タブシート_番号.各種登録情報_保険外サービス, en.画面PageNo_登録情報_保険外サービス.居住モード画面)
        Assert.Equal({"R01 電気代"}, f.lst居住サービス.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        f.lst居住サービス.SelectedIndex = 0
        ' The edited amount and the unit picked at entry both come back after the reopen.
        Assert.Equal({"R01", "電気代", "120", "2.日単位"}, {f.txt課金コード.Text, f.txt課金名称.Text, f.txt金額.Text, f.cmb課金単位.Text})
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_居住サービス", ""))
    End Sub

    <Fact>
    Public Sub Holiday_OfThisYear_SavedAndListed()
        Start()
        ' The sheet opens on page 1 (職員グループ); its page strip leads to 祝祭日.
        Dim g = Open(Of f登録_職員グループ画面)(en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.職員グループ情報画面)
        ' Moves to the 祝祭日 page by its strip button, and the client form becomes that sheet.
        Click(g.My登録情報_その他情報PageButton1.Controls.OfType(Of MyButton).First(Function(b) b._My文字列 = "祝祭日"))
        Dim f = CType(Run.クライアントForm, f登録_祝祭日画面)
        ' The year box opens on the current year, its key being the western year as text.
        Assert.Equal(CStr(Year(Now)), CType(f.cmb和暦.SelectedItem, cComboData).内部キー)
        ' Day 3 in the May calendar, so the holiday saved is this year's 5/3.
        Click(f.date05月.Controls.OfType(Of MyButton).First(Function(b) b._My文字列 = "3"))
        f.TextBox1.Text = "創立記念日"
        Click(f.Controls.OfType(Of Button).First(Function(b) "保存".Equals(b.Tag)))
        Assert.Equal({"保存しますか？"}, mBoxes)
        ' Each list entry's second text is the name, and its key is the date.
        Assert.Equal({"創立記念日 " & DateJp.CDate(Year(Now) & "/5/3").ToShortDateString}, f.lst祝祭日一覧.List.Select(Function(x) x.表示テキスト情報(1).表示テキスト & " " & DateJp.CDate(x.内部キー).ToShortDateString))
        Assert.Equal(0, f.lst祝祭日一覧._My行頭Index) ' its first row shows it
    End Sub

    <Fact>
    Public Sub MealCharge_OpenedWithRows_ListTakesAClick_BulkSettingSavesTheRowsAlone()
        ' Both seeded rows charge K01 for breakfast, with empty lunch and dinner.
        Start("Insert Into [M_登録情報_食種] ([PK_食種],[区分],[名称]) Values (1,0,N'常食'), (2,0,N'糖尿食'), (3,1,N'米飯'), (4,2,N'普通')" & vbLf &
              "Insert Into [M_登録情報_保険外サービス] ([課金コード],[課金名称],[名称カナ],[有効フラグ],[金額]) Values ('K01',N'朝食',N'ちょうしょく','1',300), ('K03',N'夕食',N'ゆうしょく','1',600)" & vbLf &
              "Insert Into [M_登録情報_食事課金] ([FK食種_食事区分],[FK食種_主食形態],[FK食種_副食形態],[朝食_課金コード],[昼食_課金コード],[夕食_課金コード]) Values (1,3,4,'K01','',''), (2,3,4,'K01','','')")
        Dim f = Open(Of f登録_食事課金画面)(en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食事課金画面)
        f.Parent.Show() ' shown as to a user (the frame the tests start keeps its client area hidden), and started as Run starts it
        Run.クライアントClass.クライアントForm_Myプログラム開始()
        ' No row chosen yet: the list takes a click, 一括設定 opens, the page strip leads on; the row's inputs wait for one.
        Assert.True(f.lst食事課金.Enabled AndAlso f.btn一括設定.Enabled AndAlso f.My登録情報_その他情報PageButton1.Enabled)
        Assert.False(f.cmb食事区分.Enabled)
        closer.Enabled = False
        Using bulk As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler bulk.Tick, Sub()
                                      For Each d In Application.OpenForms.OfType(Of dlg登録_食事課金_一括設定).ToList
                                          d.cbxService_夕食.SelectedItem = d.cbxService_夕食.Items.Cast(Of KeyValuePair(Of String, String)).First(Function(x) x.Key = "K03")
                                          d.btnOK.PerformClick()
                                      Next
                                  End Sub
            Click(f.btn一括設定)
        End Using
        ' Back on for the question the save asks.
        closer.Enabled = True
        Click(f.btn保存) ' the two rows, and no blank one of the empty inputs
        Assert.Equal({"保存しますか？"}, mBoxes)
        ' The bulk setting added K03 for dinner and kept each row's breakfast K01.
        Assert.Equal({"常食・米飯・普通 K01//K03", "糖尿食・米飯・普通 K01//K03"}, f.lst食事課金.Items.Cast(Of cComboData).Select(Function(x) x.ToString))
        ' Two rows are stored, with no third row made from the empty inputs.
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_食事課金", ""))
        f.lst食事課金.SelectedIndex = 1 ' the click
        Assert.Equal({"糖尿食", "K03 夕食"}, {f.cmb食事区分.Text, f.cmb夕食_課金コード.Text})
        Assert.True(f.cmb食事区分.Enabled)
    End Sub

    <Fact>
    Public Sub OwnFacility_ShortStayOfficesOfTheMedicalCareHome_EachKeepsItsOwnOffice()
        Start("Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称],[有効フラグ]) Values ('J1','1370000001',N'青空病院','1'), ('J2','1370000002',N'青空病院 予防','1')" & vbLf &
              "Insert Into [M_登録情報_自社] ([自己_PK_事業所_2A],[自己_PK_事業所_2B]) Values ('J1','J2')")
        ' Reads the own-facility data from the seeded 自社 row rather than through the sheet.
        mCashManager.Load自社情報()
        With mCashManager.mJisyaJoho
            ' Keys 2A and 2B each give their own office's key and number, so neither takes the
            ' other's.
            Assert.Equal({"J1", "1370000001", "J2", "1370000002"}, {.自己_PK_事業者リスト("2A"), .自己_事業所番号リスト("2A"), .自己_PK_事業者リスト("2B"), .自己_事業所番号リスト("2B")})
        End With
    End Sub
End Class
