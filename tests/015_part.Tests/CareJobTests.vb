Imports System.IO
Imports Xunit

''' <summary>
''' その他情報 (food types, staff groups) and the care sheets of 施設サービス計画 / 施設利用管理 R4: an entry made on
''' its sheet (opened as the tab does), saved with the sheet's own buttons and shown again when the sheet opens anew.
''' </summary>
Public Class CareJobTests
    Implements IDisposable
    ' The message boxes and dialogs shown, answered with their first button (Yes, OK).
    Private mBoxes As New List(Of String)
    Private closer As New Timer With {.Interval = 200}
    ' The report dialog (d改善報告登録) is filled and closed by the test's own hand, once each.
    Private mFill As Action(Of d改善報告登録)
    Private mFilled As New HashSet(Of Form)
    ' Answers the message boxes with No where they have it (a user who discards).
    Private mAnswerNo As Boolean
    ' The file a user picks in a file dialog.
    Private mFile As String
    ' The new-record dialog is answered with a copy of the record shown.
    Private mCopy As Boolean

    Private Sub Start(Optional seed As String = "", Optional db As String = "FirstCareV7_特養", Optional settings As String = "")
        StartTests.NewDb(db, seed, settings)
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        fc.IsUnitTesting = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Global.施設版.My.MyProject.Forms._fプログラム開始.Show() : fc.IniFc = New cIniFile(StartTests.Ini) ' the frame InitWindow shows; its start reads the ini beside the program
        mCashManager.ReloadCashData(True)
        Threading.Thread.Sleep(2000) ' the cache's stamps are whole seconds, a save's stamp one second back
        closer.Enabled = True
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                        If TypeOf f Is d改善報告登録 Then
                                            If mFilled.Add(f) Then mBoxes.Add(f.Text) : Dim d = CType(f, d改善報告登録) : f.BeginInvoke(Sub() mFill(d))
                                            Continue For
                                        End If
                                        If f.Text = "ファイルを選択してください。" Then ' MyFiles' file dialog: the file typed in, then Open
                                            ' Once a dialog, and after this tick: a box the dialog shows (Mono's "Desktop does not exist" on a
                                            ' new machine) is answered by a later tick, which Mono fires only once this one has returned.
                                            If mFilled.Add(f) Then
                                                Dim dialog = f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                                CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog), ComboBox).Text = mFile
                                                f.BeginInvoke(Sub() CType(f.AcceptButton, Button).PerformClick())
                                            End If
                                            Continue For
                                        End If
                                        If mCopy AndAlso TypeOf f Is d島村_新規作成_基本Dlg Then CType(f, d島村_新規作成_基本Dlg).RadioButton2.Checked = True ' the user's choice: copy the record shown
                                        mBoxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.Text))
                                        Dim answer = If(If(mAnswerNo, f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "No"), Nothing), f.Controls.OfType(Of Button).First)
                                        answer.PerformClick()
                                    Next
                                End Sub
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        fc.IsUnitTesting = False
        RunTOP画面.Top画面_Show()
    End Sub

    Private Shared Function Open(Of T As Form)(major As en.タブボタン_番号, minor As en.タブシート_番号, page As Integer) As T
        Run.DispatchPage(major, minor, page)
        Application.DoEvents()
        Return CType(Run.クライアントForm, T)
    End Function

    ''' <summary>Clicks (the frame the tests start keeps its client forms hidden), then the main frame's timer ticks.</summary>
    Private Shared Sub Click(b As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub FoodType_TwoSavedFromTheSheet_ListedAgain_NamelessRefused()
        Start()
        Dim f = Open(Of f登録_食種)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食種画面)
        Click(f.btn新規)
        f.txt食種名.Text = "常食"
        f.rbt主食形態.Checked = True
        Assert.True(f.btn保存.Enabled)
        Click(f.btn保存)
        Click(f.btn新規)
        f.txt食種名.Text = "きざみ食"
        f.rbt副食形態.Checked = True
        Click(f.btn保存)
        Click(f.btn新規)
        f.rbt主食形態.Checked = True
        Click(f.btn保存)
        f = Open(Of f登録_食種)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食種画面)
        Assert.Equal({"主食形態 常食", "副食形態 きざみ食"}, f.view食種.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("区分").Value & " " & r.Cells("名称").Value))
        Assert.Equal({"新規作成", "新規作成", "新規作成", "食種名は必須項目です。"}, mBoxes)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_食種", ""))
    End Sub

    ''' <summary>日常業務 苦情処理 (報告連絡's second page with [Debug] IsDebug_新報告連絡画面): the month picked in 表示開始月 is the title's.</summary>
    <Fact>
    Public Sub Complaints_MonthPicked_ShownInTheTitle()
        Start(settings:="[Debug]" & vbCrLf & "IsDebug_新報告連絡画面=1" & vbCrLf)
        Dim f = Open(Of fV4_日常生活_苦情処理)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, en.画面PageNo_日常業務_報告連絡画面.苦情処理画面)
        f.cmb表示開始月.SelectedIndex = 0 ' April 2018, the list's first month
        Assert.Equal({"平成", "4"}, {f.lbl年月_元号.Text, f.lbl年月_月.Text})
    End Sub

    ''' <summary>食種: a new entry left unsaved, then a row of the list clicked: its save asked and answered Yes; the list shows the new entry too.</summary>
    <Fact>
    Public Sub FoodType_NewOneSavedOnClickingARow_Listed()
        Start()
        Dim f = Open(Of f登録_食種)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食種画面)
        Click(f.btn新規)
        f.txt食種名.Text = "常食"
        f.rbt主食形態.Checked = True
        Click(f.btn保存)
        Click(f.btn新規)
        f.txt食種名.Text = "きざみ食"
        f.rbt副食形態.Checked = True
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.view食種, {New DataGridViewCellEventArgs(1, 0)})
        Assert.Equal({"主食形態 常食", "副食形態 きざみ食"}, f.view食種.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("区分").Value & " " & r.Cells("名称").Value))
        Assert.Equal("常食", f.txt食種名.Text)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_食種", ""))
    End Sub
    Private Const Resident As String = "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ]) Values ('S1',N'山田',N'花子','1')" & vbLf &
        "Update [M_登録情報_職員] Set [パスワード] = 'pw'" & vbLf &
        "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('KY0001',N'佐藤',N'一郎','1',N'男','1940-01-01')"

    ''' <summary>Opens an R4 page with the resident chosen in the side list.</summary>
    Private Shared Function OpenR4(Of T As Form)(page As Integer) As T
        Return OpenForResident(Of T)(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_R4, page)
    End Function

    Private Shared Function OpenForResident(Of T As Form)(major As en.タブボタン_番号, minor As en.タブシート_番号, page As Integer) As T
        Dim f = Open(Of T)(major, minor, page)
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY0001")
        Return f
    End Function

    ''' <summary>The R4 sheets are a 老健's, offered with the ini's R4システム switch.</summary>
    Private Sub StartR4()
        Start(Resident, "FirstCareV7_老健", StartTests.R4システム)
    End Sub

    ''' <summary>R4 インテーク, opened from its tab: a file attached to the intake and one to a document line added with ＋, saved, shown again.</summary>
    <Fact>
    Public Sub R4_Intake_FilesAttachedAndSaved_ShownAgain()
        StartR4()
        mFile = Path.Combine(Path.GetTempPath(), "紹介状.txt")
        File.WriteAllText(mFile, "紹介状の中身")
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_TOP, 0)
        Click(Run.メインフレームForm.zBaseタブボタン.Controls.OfType(Of MyPictureボタン).Single(Function(b) b._My文字列 = "R4システム"))
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY0001")
        Dim f = CType(Run.クライアントForm, fR4_1_インテーク)
        Click(f.btn新規)
        Click(f.MyFiles1.Button1)
        Click(f.btn書類追加)
        Click(f.MyPanel_R4_添付ファイル1.Controls.OfType(Of MyGyo_R4_添付ファイル).Single.MyFiles1.Button1)
        Click(f.btn保存)
        f = OpenR4(Of fR4_1_インテーク)(0)
        For Each files In {f.MyFiles1, f.MyPanel_R4_添付ファイル1.Controls.OfType(Of MyGyo_R4_添付ファイル).Single.MyFiles1}
            Assert.Equal("紹介状.txt", files.LinkLabel1.Text)
            Assert.Equal("紹介状の中身", Text.Encoding.UTF8.GetString(files._MyBynary))
        Next
    End Sub

    ''' <summary>Saves two intakes on the intake sheet (each makes its row of the later sheets); the sheet's list then holds them.</summary>
    Private Shared Sub TwoIntakes()
        Dim intake = OpenR4(Of fR4_1_インテーク)(0)
        For i = 1 To 2
            Click(intake.btn新規)
            Click(intake.btn保存)
        Next
    End Sub

    ''' <summary>R4 インテーク: an intake with a family line, then a second one made as the copy the new-dialog offers; each keeps its line.</summary>
    <Fact>
    Public Sub R4_Intake_SavedAsACopy_BothKeepTheFamilyLine()
        StartR4()
        Dim f = OpenR4(Of fR4_1_インテーク)(0)
        Click(f.btn新規)
        Click(f.btn同居家族)
        f.MyPanel_R4_同居家族1._MyCtls.Single.txt氏名.Text = "佐藤花子"
        Click(f.btn保存)
        mCopy = True
        Click(f.btn新規)
        Click(f.btn保存)
        For Each id In {"000001", "000002"}
            Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_1_インテーク_同居家族", "[FK_作成ID] = '" & id & "' And [氏名] = N'佐藤花子'"))
        Next
    End Sub

    <Fact>
    Public Sub R4_Meeting_IntakesRowsAndANewOneSaved_ShownAgain_DatelessRefused()
        StartR4()
        TwoIntakes()
        Dim f = OpenR4(Of fR4_4_判定会議)(3)
        For i = 0 To 1
            f.cmbアセスメント作成日.SelectedIndex = i
            f.MyDate1._My日付 = #2024-04-01#.AddDays(i)
            f.txt会議録.Text = "会議" & i
            Click(f.btn保存)
        Next
        Click(f.btn新規)
        f.MyDate1._My日付 = #2024-04-03#
        f.txt会議録.Text = "会議2"
        Click(f.btn保存)
        f.MyDate1._My日付 = Date.MinValue
        f.txt会議録.Text = "日付なし"
        Click(f.btn保存)
        f = OpenR4(Of fR4_4_判定会議)(3)
        Dim shown As New List(Of String)
        For i = 0 To 1
            f.cmbアセスメント作成日.SelectedIndex = i
            shown.Add(f.cmbアセスメント作成日.Text & " " & f.txt会議録.Text)
        Next
        Assert.Equal({"02　ID000002 令和06年04月03日 会議2", "01　ID000001 令和06年04月02日 会議1"}, shown)
        Assert.Equal("開催日が入力されていません。 ", mBoxes.Last)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_4_判定会議", ""))
    End Sub

    <Fact>
    Public Sub R4_Assessment_IntakesRowsAndANewOneSaved_ShownAgain_DatelessRefused()
        StartR4()
        TwoIntakes()
        Dim f = OpenR4(Of fR4_2_適正アセスメント)(1)
        For i = 0 To 1
            f.cmbアセスメント作成日.SelectedIndex = i
            f.MyDate2._My日付 = #2024-04-01#.AddDays(i)
            f.txt1_医療.Text = "医療" & i
            Click(f.btn保存)
        Next
        Click(f.btn新規)
        f.MyDate2._My日付 = #2024-04-03#
        f.txt1_医療.Text = "医療2"
        Click(f.btn保存)
        f.MyDate2._My日付 = Date.MinValue
        f.txt1_医療.Text = "日付なし"
        Click(f.btn保存)
        f = OpenR4(Of fR4_2_適正アセスメント)(1)
        Dim shown As New List(Of String)
        For i = 0 To 1
            f.cmbアセスメント作成日.SelectedIndex = i
            shown.Add(f.cmbアセスメント作成日.Text & " " & f.txt1_医療.Text)
        Next
        Assert.Equal({"02　ID000002　令和06年04月03日 医療2", "01　ID000001　令和06年04月02日 医療1"}, shown)
        Assert.Equal("作成開始日が入力されていません。 ", mBoxes.Last)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_2_適正アセスメント", ""))
    End Sub
    ''' <summary>Saves an intake and two ICF assessments of it (each makes its row of the sheets after it).</summary>
    Private Shared Sub TwoAssessments()
        Dim intake = OpenR4(Of fR4_1_インテーク)(0)
        Click(intake.btn新規)
        Click(intake.btn保存)
        Dim icf = OpenR4(Of fR4_6_ICFアセスメント)(5)
        For i = 1 To 2
            Click(icf.btn新規)
            Click(icf.btn保存)
        Next
    End Sub

    ''' <summary>R4 ICFアセスメント: a new one's 適性より複写 takes the 適正アセスメント of the intake it is made for.</summary>
    <Fact>
    Public Sub R4_ICF_New_CopiesItsIntakesAssessment()
        StartR4()
        Dim intake = OpenR4(Of fR4_1_インテーク)(0)
        Click(intake.btn新規)
        Click(intake.btn保存)
        Dim f = OpenR4(Of fR4_2_適正アセスメント)(1)
        f.cmbアセスメント作成日.SelectedIndex = 0
        f.MyDate2._My日付 = #2024-04-01#
        f.txt1_医療.Text = "インスリン注射"
        Click(f.btn保存)
        Dim icf = OpenR4(Of fR4_6_ICFアセスメント)(5)
        Click(icf.btn新規)
        Click(icf.btn適性より複写)
        Assert.Equal("インスリン注射", icf.txt1_医療.Text)
    End Sub

    ''' <summary>R4 インテーク: of two intakes, the one an ICF assessment was made for (the newer, the new-record dialog's first) is
    ''' kept on 削除; the other one is deleted.</summary>
    <Fact>
    Public Sub R4_Intake_DeletedOnlyWithoutItsAssessment()
        StartR4()
        TwoIntakes()
        Dim icf = OpenR4(Of fR4_6_ICFアセスメント)(5)
        Click(icf.btn新規)
        Click(icf.btn保存)
        ' The list's last intake deleted twice: the older (ID000001), then the one left.
        For i = 0 To 1
            Dim f = OpenR4(Of fR4_1_インテーク)(0)
            f.cmbアセスメント作成日.SelectedIndex = f.cmbアセスメント作成日.Items.Count - 1
            Click(f.btn削除)
        Next
        Dim intake = OpenR4(Of fR4_1_インテーク)(0)
        Assert.Equal({"ID000002"}, intake.cmbアセスメント作成日.Items.Cast(Of Object).Select(Function(o) o.ToString.Split("　"c)(1)))
        Assert.Contains("このIDの入所後のアセスメント、総合計画書が作成されているため、削除できません。", mBoxes)
    End Sub

    ''' <summary>Enters and saves both rows the assessments made, then a new one (the row of the series shown, the second); then the mistake, on the first.</summary>
    Private Function SaveTwoAndNew(Of T As Form)(page As Integer, list As Func(Of T, ComboBox), fill As Action(Of T, Integer), read As Func(Of T, String), Optional checks As Boolean = True) As List(Of String)
        Dim f = OpenR4(Of T)(page)
        Assert.Equal(2, list(f).Items.Count)
        For i = 0 To 1
            list(f).SelectedIndex = i
            fill(f, i)
            Click(CType(f.Controls.Find("btn保存", True).First, Button))
        Next
        Click(CType(f.Controls.Find("btn新規", True).First, Button))
        fill(f, 2)
        Click(CType(f.Controls.Find("btn保存", True).First, Button))
        If checks Then
            fill(f, -1)
            Click(CType(f.Controls.Find("btn保存", True).First, Button))
        End If
        f = OpenR4(Of T)(page)
        Dim shown As New List(Of String)
        For i = 0 To 1
            list(f).SelectedIndex = i
            shown.Add(read(f))
        Next
        Return shown
    End Function

    ''' <summary>R4 pages 2 (専門職コメント), 4 (暫定ケアプラン) and 7 (総合計画書2): the lines of the sheet the intake or assessment made
    ''' and one added with 行追加, typed and saved, show again; edited and saved, show the edit.</summary>
    <Theory, InlineData(2), InlineData(4), InlineData(7)>
    Public Sub R4_Lines_AddedAndEdited_SavedAndShownAgain(page As Integer)
        StartR4()
        TwoAssessments()
        Dim f As Form = Nothing
        Dim panel = Function() All(f).OfType(Of My詳細行パネル_基本).Single
        Dim boxes = Function() panel().画面_Pnl追加行.Controls.Cast(Of Control).Select(Function(r) All(r).OfType(Of TransTextbox).First(Function(t) t.Enabled AndAlso t.Tag IsNot Nothing))
        Dim open = Sub()
                       f = OpenR4(Of Form)(page)
                       Field(Of ComboBox)(f, "cmbアセスメント作成日").SelectedIndex = 0
                   End Sub
        open()
        For Each d In f.Controls.Find("MyDate1", True).OfType(Of MyDate)
            d._My日付 = #2024-04-01#
        Next
        Click(Field(Of Button)(panel(), "btn行追加"))
        ' The lines the sheet came with and the added one typed and saved, shown again; then each edited, saved and shown again.
        For Each word In {"行", "改"}
            Dim n = 0
            For Each t In boxes().ToList
                t.Text = word & n : n += 1
            Next
            Click(Field(Of Button)(f, "btn保存"))
            open()
            Assert.Equal(Enumerable.Range(0, n).Select(Function(i) word & i), boxes().Select(Function(t) t.Text))
        Next
    End Sub

    <Fact>
    Public Sub R4_Meeting_AttendeeAddedWithPlus_SavedAndShownAgain()
        StartR4()
        TwoIntakes()
        Dim f = OpenR4(Of fR4_4_判定会議)(3)
        f.cmbアセスメント作成日.SelectedIndex = 0
        f.MyDate1._My日付 = #2024-04-01#
        Click(f.MyButton1)
        f.MyPanel_R4_判定会議_出席者1.Controls.OfType(Of MyGyo_R4_判定会議_出席者).Single.ComboBox2.SelectedIndex = 1 ' S1
        Click(f.btn保存)
        f = OpenR4(Of fR4_4_判定会議)(3)
        f.cmbアセスメント作成日.SelectedIndex = 0
        Assert.Equal({"S1"}, f.MyPanel_R4_判定会議_出席者1.Controls.OfType(Of MyGyo_R4_判定会議_出席者).Select(Function(r) CType(r.ComboBox2.SelectedItem, cComboData).内部キー))
    End Sub

    <Fact>
    Public Sub R4_TotalPlan1_AssessmentsRowsAndANewOneSaved_ShownAgain()
        StartR4()
        TwoAssessments()
        Dim shown = SaveTwoAndNew(Of fR4_7_総合計画書1)(6, Function(f) f.cmbアセスメント作成日,
                                  Sub(f, i) f.txt1_原因疾患.Text = If(i < 0, "", "疾患" & i),
                                  Function(f) f.cmbアセスメント作成日.Text.Split("　"c)(1) & " " & f.txt1_原因疾患.Text, checks:=False)
        Assert.Equal({"ID000001 疾患0", "ID000001 疾患2"}, shown)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_7_総合計画書1", ""))
    End Sub

    <Fact>
    Public Sub R4_TotalPlan2_AssessmentsRowsAndANewOneSaved_ShownAgain_DatelessRefused()
        StartR4()
        TwoAssessments()
        Dim shown = SaveTwoAndNew(Of fR4_8_総合計画書2)(7, Function(f) f.cmbアセスメント作成日,
                                  Sub(f, i)
                                      f.MyDate1._My日付 = If(i < 0, Date.MinValue, #2024-04-01#.AddDays(i))
                                      f.txt1_ケア目標長期.Text = "目標" & i
                                  End Sub,
                                  Function(f) f.cmbアセスメント作成日.Text & " " & f.txt1_ケア目標長期.Text)
        Assert.Equal({"02　ID000001　令和06年04月01日 目標0", "01　ID000001　令和06年04月03日 目標2"}, shown)
        Assert.Equal("作成日が入力されていません。 ", mBoxes.Last)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_8_総合計画書2", ""))
    End Sub

    <Fact>
    Public Sub R4_Review_AssessmentsRowsAndANewOneSaved_ShownAgain_DatelessRefused()
        StartR4()
        TwoAssessments()
        Dim shown = SaveTwoAndNew(Of fR4_12_見直し判定)(11, Function(f) f.cmbアセスメント作成日,
                                  Sub(f, i)
                                      f.MyDate1._My日付 = If(i < 0, Date.MinValue, #2024-04-01#.AddDays(i))
                                      f.txt判定理由.Text = "理由" & i
                                  End Sub,
                                  Function(f) f.cmbアセスメント作成日.Text & " " & f.txt判定理由.Text)
        Assert.Equal({"02　ID000001　令和06年04月01日 理由0", "01　ID000001　令和06年04月03日 理由2"}, shown)
        Assert.Equal("判定日が入力されていません。 ", mBoxes.Last)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_12_見直し判定", ""))
    End Sub
    <Fact>
    Public Sub R4_WeeklyPlan_AssessmentsRowsAndANewOneSaved_ShownAgain()
        StartR4()
        TwoAssessments()
        Dim shown = SaveTwoAndNew(Of fR4_9_週間サービス計画)(8, Function(f) f.cmbアセスメント作成日,
                                  Sub(f, i) f.txt注意点.Text = "注意" & i,
                                  Function(f) f.cmbアセスメント作成日.Text & " " & f.txt注意点.Text, checks:=False)
        Assert.Equal({"02　ID000001　 注意0", "01　ID000001　 注意2"}, shown)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_施設利用管理_R4_9_週間サービス計画", ""))
    End Sub
    <Fact>
    Public Sub NutritionPlan_TwoSaved_ShownAgain_DatelessRefused()
        Start(Resident)
        Dim f As fサービス計画_栄養計画管理_計画書 = Nothing
        For i = 0 To 2
            f = OpenForResident(Of fサービス計画_栄養計画管理_計画書)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 2)
            Click(f.btn新規)
            f.date作成変更日._My日付 = If(i = 2, Date.MinValue, #2024-04-01#.AddDays(i))
            f.TransTextbox2.Text = "課題" & i
            Click(f.btn保存)
        Next
        f = OpenForResident(Of fサービス計画_栄養計画管理_計画書)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 2)
        Dim shown As New List(Of String)
        For i = 0 To f.cmb計画作成日.Items.Count - 1
            f.cmb計画作成日.SelectedIndex = i
            shown.Add(f.cmb計画作成日.Text & " " & f.TransTextbox2.Text)
        Next
        Assert.Equal({"02 令和06年04月02日 課題1", "01 令和06年04月01日 課題0"}, shown)
        Assert.Equal("作成（変更）日が入力されていません。", mBoxes.Last)
    End Sub
    <Fact>
    Public Sub NutritionScreening_TwoSaved_ShownAgain_DatelessRefused()
        Start(Resident)
        Dim f As fサービス計画_栄養計画管理_S_A_M_GridViewInput = Nothing
        For i = 0 To 2
            f = OpenForResident(Of fサービス計画_栄養計画管理_S_A_M_GridViewInput)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 0)
            Click(f.btn新規)
            Assert.True(f.txt要介護度_病名_特記事項等.Enabled)
            Assert.Equal(Today, f.date実施日._My日付.Date)
            f.date実施日._My日付 = If(i = 2, Date.MinValue, #2024-04-01#.AddDays(i))
            f.txt要介護度_病名_特記事項等.Text = "特記" & i
            Click(f.btn保存)
        Next
        f = OpenForResident(Of fサービス計画_栄養計画管理_S_A_M_GridViewInput)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 0)
        Dim shown As New List(Of String)
        For Each r As DataGridViewRow In f.dgView.Rows
            r.Selected = True
            shown.Add(f.date実施日._My日付.ToString("yyyy-MM-dd") & " " & f.txt要介護度_病名_特記事項等.Text)
        Next
        Assert.Equal({"2024-04-02 特記1", "2024-04-01 特記0"}, shown)
        Assert.Equal("実施日が入力されていません。", mBoxes.Last)
    End Sub
    ''' <summary>Registers one food type of each group (食事区分, 主食形態, 副食形態) on the 食種 sheet.</summary>
    Private Shared Sub ThreeFoodTypes()
        Dim f = Open(Of f登録_食種)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.食種画面)
        For Each g In {f.rbt食事区分, f.rbt主食形態, f.rbt副食形態}
            Click(f.btn新規)
            f.txt食種名.Text = g.Text & "A"
            g.Checked = True
            Click(f.btn保存)
        Next
    End Sub

    <Fact>
    Public Sub CareInformation_TwoSaved_ShownAgain_SameDateRefused()
        Start(Resident)
        ThreeFoodTypes()
        Dim f As f日常常務_ケア情報 = Nothing
        For i = 0 To 2
            f = OpenForResident(Of f日常常務_ケア情報)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア情報, 0)
            Click(f.btn新規)
            f.date作成日._My日付 = #2024-04-01#.AddDays(Math.Min(i, 1))
            For Each c In {f.cbx食事区分_朝食, f.cbx主食形態_朝食, f.cbx副食形態_朝食, f.cbx食事区分_昼食, f.cbx主食形態_昼食, f.cbx副食形態_昼食, f.cbx食事区分_夕食, f.cbx主食形態_夕食, f.cbx副食形態_夕食}
                c.SelectedIndex = 0
            Next
            f.txt備考.Text = "備考" & i
            Click(f.btn保存)
        Next
        f = OpenForResident(Of f日常常務_ケア情報)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア情報, 0)
        Dim shown As New List(Of String)
        For i = 0 To f.cbx作成日.Items.Count - 1
            f.cbx作成日.SelectedIndex = i
            shown.Add(f.date作成日._My日付.ToString("MM-dd") & " " & f.txt備考.Text & " " & f.cbx食事区分_朝食.Text & f.cbx副食形態_夕食.Text)
        Next
        Assert.Equal({"04-02 備考1 食事区分A副食形態A", "04-01 備考0 食事区分A副食形態A"}, shown)
        Assert.Equal("指定した作成日のケア情報が既に存在していますので保存できません。", mBoxes.Last)
    End Sub
    <Fact>
    Public Sub ImprovementReport_TwoSaved_ListedAgain_UndatedRefused()
        Start(Resident)
        Assert.True(RunTOP画面.Isパスワード一致("S1", "pw"))
        Try
            ImprovementReports()
        Finally
            RunTOP画面.Isパスワード一致("admin", "admin")
        End Try
    End Sub

    Private Sub ImprovementReports()
        Dim f = Open(Of fV4_改善報告)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_改善管理, 0)
        For i = 0 To 2
            mFill = Sub(d)
                        d.txt件名.Text = "報告" & i
                        d.date発見日時._My日付 = If(i = 2, Date.MinValue, #2024-04-01#.AddDays(i))
                        d.time記録日時.Text = "10:00"
                        Click(d.btn保存)
                        Click(d.Cancel_Button)
                        If i = 2 Then
                            ' Saving on closing refuses the undated report too (the form stays open); then No discards it.
                            mAnswerNo = True
                            Click(d.Cancel_Button)
                            mAnswerNo = False
                        End If
                    End Sub
            Click(f.btn新規)
        Next
        f = Open(Of fV4_改善報告)(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_改善管理, 0)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_改善報告", ""))
        Assert.Equal({"報告書登録・閲覧", "報告書登録・閲覧", "報告書登録・閲覧", "発見日が入力されていません。 "}, mBoxes.Take(4))
        Assert.Equal({"保存しますか？", "発見日が入力されていません。 "}, mBoxes.Skip(4).Distinct()) ' each closing asks, and is refused until No
        Assert.Equal(2, f.警告List.List.Count)
    End Sub

    <Fact>
    Public Sub StaffGroup_TwoSaved_ShownAgain_NamelessRefused()
        Start(Resident & vbLf & "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ]) Values ('S2',N'鈴木',N'次郎','1')")
        Dim f As f登録_職員グループ画面 = Nothing
        For Each g In {({"介護", "S1", "S2"}), ({"看護", "S2"}), ({"", "S1"})}
            f = Open(Of f登録_職員グループ画面)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, en.画面PageNo_登録情報_その他情報.職員グループ情報画面)
            Click(f.btn新規)
            f.txtグループ名.Text = g(0)
            For i = 0 To f.chklst職員.Items.Count - 1
                f.chklst職員.SetItemChecked(i, g.Contains(CType(f.chklst職員.Items(i), cComboData).内部キー))
            Next
            Click(f.btn保存)
        Next
        f = Open(Of f登録_職員グループ画面)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 3)
        Dim shown As New List(Of String)
        For i = 0 To f.lstグループ.Items.Count - 1
            f.lstグループ.SelectedIndex = i
            shown.Add(f.txtグループ名.Text & ":" & String.Join(",", f.chklst職員.CheckedItems.Cast(Of cComboData).Select(Function(c) c.内部キー)))
        Next
        Assert.Equal({"介護:S1,S2", "看護:S2"}, shown)
        Assert.Equal({"グループ名は必須項目です。"}, mBoxes)
        ' The groups the care-record dialogs offer to send to.
        Assert.Equal({"介護", "看護"}, cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing).Select(Function(g) g.グループ名))
    End Sub

    Friend Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Shared Function Field(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True).First, T)
    End Function

    ''' <summary>The sheet's list of records (its only combo box).</summary>
    Private Shared Function List(f As Form) As ComboBox
        Return f.Controls.OfType(Of ComboBox).First
    End Function

    <Fact>
    Public Sub CareCheckSheets_TwoSaved_ShownAgain()
        Start(Resident)
        Dim open = Function(page As Integer) OpenForResident(Of Form)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_アセスメント, page)
        Dim f = open(0)
        For i = 0 To 1
            Click(Field(Of Button)(f, "btn新規"))
            Field(Of TextBox)(f, "主介護者").Text = "介護者" & i
            Click(Field(Of Button)(f, "btn保存"))
        Next
        For page = 1 To 7
            f = open(page)
            Dim box = mComSub.GetChildControlsList(f, True).OfType(Of CheckBox).First(Function(c) c.Tag IsNot Nothing)
            For i = 0 To 1
                List(f).SelectedIndex = i
                box.Checked = (i = 0)
                Click(Field(Of Button)(f, "btn保存"))
            Next
        Next
        Dim shown As New List(Of String)
        For page = 0 To 7
            f = open(page)
            Dim box = mComSub.GetChildControlsList(f, True).OfType(Of CheckBox).FirstOrDefault(Function(c) c.Tag IsNot Nothing)
            For i = 0 To 1
                List(f).SelectedIndex = i
                shown.Add(page & ":" & If(page = 0, Field(Of TextBox)(f, "主介護者").Text, box.Checked.ToString))
            Next
        Next
        Assert.Equal({"0:介護者1", "0:介護者0"}.Concat(Enumerable.Range(1, 7).SelectMany(Function(p) {p & ":True", p & ":False"})), shown)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("T_サービス計画_アセスメント_包括的自立支援_チェック7", ""))
    End Sub

    ''' <summary>改善報告's フォロー項目設定: an item added, then picked from the list, renamed and saved: listed with the new name, on reopening too.</summary>
    <Fact>
    Public Sub ImprovementFollowItem_Renamed_ListedWithTheNewName()
        Start()
        Dim d As New d改善報告_フォロー項目設定
        d.Show()
        Click(d.btn新規作成)
        d.txt項目名.Text = "家族への連絡"
        d.chk事故.Checked = True
        Click(d.btn保存)
        d.lstSelect情報.ListIndex = 0
        d.txt項目名.Text = "家族への報告"
        Click(d.btn保存)
        d.Close()
        d = New d改善報告_フォロー項目設定
        d.Show()
        Assert.Equal({"家族への報告"}, d.mViewList.Select(Function(x) x.項目名))
        d.Close()
    End Sub

    ' 栄養スクリーニング: 身長 150.0 and 体重 45.9 typed after 新規 show BMI 20.4 (45.9 / 2.25), not one hundredth less.
    <Fact>
    Public Sub NutritionScreening_HeightAndWeightTyped_ShowTheBmiCutToTwoDecimals()
        Start(Resident)
        Dim f = OpenForResident(Of fサービス計画_栄養計画管理_S_A_M_GridViewInput)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 0)
        Click(f.btn新規)
        f.mtxt身長_整数.Text = "150" : f.mtxt身長_小数.Text = "0"
        f.mtxt体重_整数.Text = "45" : f.mtxt体重_小数.Text = "9"
        Assert.Equal("20.4", f.lblBMI.Text)
    End Sub
End Class
