' Drives the sheets' save buttons against a database set up for each test, then checks both the
' message boxes shown and how many rows were written. Start writes an ini whose [MSEE] section
' points at a database built from the DDL and the test's seed, and renews the connection and login
' flags. It opens a start frame only when none is live, reloads the cache, and arms a 200 ms timer
' that records and answers modal forms into mBoxes. Each test opens a sheet with Open, presses
' buttons with Click, fills fields, and compares mBoxes and Count. Dispose stops the timer and
' returns to the TOP screen.
Imports System.IO
Imports Xunit

''' <summary>
''' The sheets' own input checks on the ordinary save (the sheet's save button, as the user presses it): a required
''' field left empty is refused with its field's name and nothing is written; a question answered Yes goes on; a
''' saved change reaches its side list within the timer pass that follows it.
''' </summary>
Public Class CheckJobTests
    Implements IDisposable
    ' The message boxes and dialogs shown, answered with their first button (Yes, OK).
    Private mBoxes As New List(Of String)
    ''' <summary>
    ''' Armed only by Start. xUnit builds a new class instance for each test, so each timer gets its
    ''' Tick handler added once.
    ''' </summary>
    Private closer As New Timer With {.Interval = 200}

    ''' <summary>
    ''' The seed is SQL run after a GO line that follows the DDL. With the default empty seed, the
    ''' script ends with that GO.
    ''' </summary>
    Private Sub Start(Optional seed As String = "")
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        ' The db key is whatever NewDatabase returns for the combined script, so every Start
        ' rewrites the same temp ini with the database made for this test.
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf & seed) & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        ' The ini is assigned and SQL_DbName cleared before _AdoObj_ReNew, so the renewal runs
        ' with the new settings already in place.
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        fc_.s_DB名からエディションを再設定()
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        fc.IsUnitTesting = True
        ' A frame left live by an earlier test of this class is reused. Only a missing or disposed
        ' one gets a new start form.
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        ' Runs after the connection was renewed, so the reload reads from the database this Start
        ' set up.
        mCashManager.ReloadCashData(True)
        closer.Enabled = True
        AddHandler closer.Tick, Sub()
                                    ' ToList snapshots the modal forms first, because clicking a
                                    ' button closes its form and changes OpenForms during the
                                    ' loop.
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                        ' When the form type has no msgbox_text field, ?. yields
                                        ' Nothing and the caption is kept instead. This is why the
                                        ' public fund tests expect "新規作成", the caption of the
                                        ' dialog btn新規 opens.
                                        mBoxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.Text))
                                        ' Only direct child buttons are searched. First throws if
                                        ' a modal form has none.
                                        f.Controls.OfType(Of Button).First.PerformClick()
                                    Next
                                End Sub
    End Sub

    ''' <summary>Leaves the program as its start does, on the TOP screen.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is disposed first, so no click lands while the TOP screen is being shown.
        closer.Dispose()
        fc.IsUnitTesting = False
        RunTOP画面.Top画面_Show()
    End Sub

    ''' <summary>
    ''' Any page number other than 0 picks a sub-page of the tab sheet. CType throws if the
    ''' dispatched page shows a form of another type than T.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(major As en.タブボタン_番号, minor As en.タブシート_番号, Optional page As Integer = 0) As T
        Run.DispatchPage(major, minor, page)
        ' Lets pending window messages run before the client form is read.
        Application.DoEvents()
        Return CType(Run.クライアントForm, T)
    End Function

    ''' <summary>Clicks (the frame the tests start keeps its client forms hidden), then the main frame's timer ticks.</summary>
    Private Shared Sub Click(b As Button)
        ' Raising the protected OnClick fires Click even though the button's form is not shown.
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        ' Runs, once, the handler the frame's timer would run. Any work deferred to that pass is
        ' therefore done before the next assertion.
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub

    Private Shared Function Tagged(f As Form, tag As String) As Button
        ' tag.Equals(b.Tag) is False for a Nothing or non-string tag. First throws when no button
        ' carries the tag.
        Return mComSub.GetChildControlsList(f, True).OfType(Of Button).First(Function(b) tag.Equals(b.Tag))
    End Function

    Private Shared Function Count(table As String) As Integer
        ' An empty condition counts every row of the table.
        Return fc.AdoObj_Seq.GetRs_SelectCount(table, "")
    End Function

    <Fact>
    Public Sub Staff_WithoutCodeOrWithACodeInUse_RefusedAndNotSaved()
        ' The seeded S1 makes the second save hit the duplicate-code check.
        Start("Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ],[職種_施設長]) Values ('S1',N'山田',N'花子','1','1')")
        Dim f = Open(Of f登録_職員画面)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_職員)
        Click(f.btn新規作成)
        ' Only the code is left empty; the names and kana are filled, so the code check is the one
        ' expected to refuse.
        f.txt職員コード.Text = "" : f.txt姓.Text = "佐藤" : f.txt名.Text = "一郎" : f.txt姓_かな.Text = "さとう" : f.txt名_かな.Text = "いちろう"
        f.chk施設長.Checked = True
        ' Button2 is this sheet's save. Each save shows the confirmation first, answered Yes, then
        ' the refusal, which gives four boxes for two saves.
        Click(f.Button2)
        f.txt職員コード.Text = "S1"
        Click(f.Button2)
        Assert.Equal({"保存しますか？", "職員コードが入力されていません。 ", "保存しますか？", "職員コード[S1]は、すでに登録されています。 "}, mBoxes)
        ' One row, the seeded S1, so neither refused save wrote anything.
        Assert.Equal(1, Count("M_登録情報_職員"))
    End Sub

    <Fact>
    Public Sub Insurer_WithoutNumber_RefusedAndNotSaved()
        Start()
        Dim f = Open(Of f登録_保険者画面)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険者)
        ' Compared with the count before the save rather than with zero.
        Dim before = Count("M_登録情報_保険者")
        Click(Tagged(f, "新規"))
        f.txtふりがな.Text = "ちよだく" : f.txt保険者名.Text = "千代田区"
        Click(Tagged(f, "保存"))
        Assert.Equal({"保存しますか？", "保険者番号が入力されていません。 "}, mBoxes)
        Assert.Equal(before, Count("M_登録情報_保険者"))
    End Sub

    ''' <summary>
    ''' Two residents: KY000001 is the one the sheet edits, and KY000002 holds the other
    ''' registration in the duplicate-number test.
    ''' </summary>
    Private Const Residents As String = "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ],[レコード更新情報]) Values ('KY000001',N'山田',N'花子',N'ﾔﾏﾀﾞ','1','2024/01/01'), ('KY000002',N'川上',N'次郎',N'ｶﾜｶﾐ','1','2024/01/01')"

    Private Function OpenPublicFund() As f利用者_公費画面
        ' The resident row is selected before the page opens, so the new registration belongs to
        ' KY000001.
        m利用者リスト.s_利用者リスト_行を選択("KY000001")
        Dim f = Open(Of f利用者_公費画面)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_公費)
        Click(f.btn新規)
        f.RadioButton17.PerformClick()
        ' Both numbers and the period are filled, so each test changes only what it checks: one
        ' clears the payer number, the other keeps numbers already held by KY000002.
        f.cmb負担者番号.Text = "12134567" : f.cmb受給者番号.Text = "1234567"
        f.date有効期間_開始._My日付 = #4/1/2024# : f.date有効期間_終了._My日付 = #3/31/2025#
        Return f
    End Function

    <Fact>
    Public Sub PublicFund_WithoutPayerNumber_RefusedAndNotSaved()
        Start(Residents)
        Dim f = OpenPublicFund()
        f.cmb負担者番号.Text = ""
        Click(f.btn保存)
        Assert.Equal({"新規作成", "保存しますか？", "公費負担者番号が入力されていません。 "}, mBoxes)
        Assert.Equal(0, Count("M_利用者情報_公費"))
    End Sub

    <Fact>
    Public Sub PublicFund_NumbersOfAnotherResident_AnsweredYes_Saved()
        ' KY000002 already holds the same payer and recipient numbers, which triggers the Yes/No
        ' question instead of a refusal.
        Start(Residents & vbLf & "Insert Into [M_利用者情報_公費] ([FK_利用者],[公費負担者番号],[公費受給者番号],[制度],[有効期間_開始],[有効期間_終了],[更新キー]) Values ('KY000002','12134567','1234567','12:1','2024-04-01','2025-03-31','K2')")
        Dim f = OpenPublicFund()
        Click(f.btn保存)
        ' The question's two lines are joined by vbCr alone. Answering with the first button (Yes)
        ' lets the save go on.
        Assert.Equal({"新規作成", "保存しますか？", "山田 花子さんの公費と同じ負担者番号・受給者番号が、他の利用者に登録されています。" & vbCr & "このまま保存しますか？ "}, mBoxes)
        ' Two rows: the seeded one of KY000002 plus the new one.
        Assert.Equal(2, Count("M_利用者情報_公費"))
    End Sub

    <Fact>
    Public Sub PrescribedDiet_WithoutName_RefusedAndNotSaved()
        Start()
        ' The third argument selects the prescribed-diet page of the other-information sheet.
        Dim f = Open(Of fV4_登録_約束食事箋)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.約束食事箋画面)
        Click(f.btn新規作成)
        f.ComboBox151.SelectedIndex = 0
        Click(f.Button2)
        ' Only the last box is compared, so any boxes shown before the refusal do not matter.
        Assert.Equal("約束食事箋名称が入力されていません。 ", mBoxes.Last)
        Assert.Equal(0, Count(cデータ_約束食事箋._TBL名()))
    End Sub

    <Fact>
    Public Sub Charges_TwoSavedAndOneDeletedWithinOneSecond_ListedAsTheyAreAfterTheirTimerPass()
        Start()
        ' With this option set no confirmation box is shown. The Finally clears it so the later
        ' tests, which expect "保存しますか？", see the question again.
        fc.IniFc.PutString("オプション", "Is保存確認メッセージなし", "1")
        Try
            Dim f = Open(Of f登録_保険外サービス画面)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_保険外サービス)
            For Each code In {"K01", "K02"}
                Click(f.btn新規作成)
                f.txt課金コード.Text = code : f.txt名称.Text = "理美容" & code : f.txt名称_かな.Text = "りびよう" : f.txt金額.Text = "1500"
                Click(f.Button2)
            Next
            ' Nothing entries are skipped and codes sorted, so the text does not depend on list
            ' order. The lambda rereads the list on each call.
            Dim listed = Function() String.Join(",", m保険外サービスリスト.HokengaiList.Where(Function(x) x IsNot Nothing).Select(Function(x) x.課金コード).OrderBy(Function(x) x))
            Assert.Equal("K01,K02", listed())
            ' Click also runs the timer pass, which is what brings the side list up to date before
            ' the assertion.
            Click(f.Button3) ' the charge shown, K02
            Assert.Equal("K01", listed())
        Finally
            fc.IniFc.PutString("オプション", "Is保存確認メッセージなし", "")
        End Try
    End Sub
End Class
