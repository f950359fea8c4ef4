Imports Xunit

''' <summary>
''' The jobs of 施設利用管理 and 施設予定管理 from the program's start: a resident's month plan (provision sheet) made from
''' the room booking, saved, read again, confirmed and counted on the schedule TOP; the beds of the day with the booking.
''' </summary>
Public Class StayJobTests
    Private Shared 月初 As Date = New Date(Today.Year, Today.Month, 1)

    ' Opens the program on a database holding one staff member, resident U1 (要介護３) and U1's booking of room 101 from the 1st.
    Private Shared Sub Start(Optional more As String = "")
        StartTests.NewDb("FirstCareV7_特養", more & vbLf & String.Format(
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名]) Values ('S1',N'山田',N'花子')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ],[性別],[生年月日]) Values ('U1',N'佐藤',N'一郎','1',N'男','1940-01-01')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('U1','131003','0000000001',N'要介護３','2020-01-01','2099-12-31')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([PK_サービス事業者],[事業所番号],[名称]) Values ('J1','1370000001',N'本館')" & vbLf &
            "Insert Into [M_登録情報_自社] ([自己_PK_事業所_51]) Values ('J1')" & vbLf &
            "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1],[居住区分]) Values ('101',N'本館',N'101号室',1,'A',N'従来型個室')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類],[予約確定フラグ]) Values ('101.1','U1','{0:yyyy-MM-dd}','2099-12-31',N'特養用',N'個室','1')", 月初))
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        RunTOP画面.Isパスワード一致("admin", "admin")
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show() Else Run.Start() ' one frame a process: a second frame is no MDI container
        mCashManager.ReloadCashData(True)
    End Sub

    ' Answers every message box and dialog with its Yes (or OK) button, as a user who goes ahead, and notes their texts.
    Private Shared Function AnswerYes(texts As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                   Dim msg = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   texts.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
                                   Dim b = f.Controls.OfType(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.OfType(Of Control))).OfType(Of Button).
                                       Where(Function(x) x.DialogResult = DialogResult.Yes OrElse x.DialogResult = DialogResult.OK).OrderBy(Function(x) x.DialogResult <> DialogResult.Yes).FirstOrDefault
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

    <Fact>
    Public Sub BedView_ShowsTheBookedResidentAwayOvernight()
        Start(String.Format("Insert Into [T_日常業務_外出外泊] ([FK_利用者],[開始日時],[終了日時]) Values ('U1','{0:yyyy-MM-dd} 10:00','{1:yyyy-MM-dd} 10:00')", Today.AddDays(-1), Today.AddDays(1)))
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_床部屋状況表示, 0)
        Dim v = DirectCast(Run.クライアントForm, f施設利用管理_床部屋状況表示).Myビュー_予約管理_ベッド単位1
        Dim bed = v.Items.Single(Function(r) r.コード = "101.1")
        Assert.True(bed.FK_利用者 = "U1" AndAlso bed.Is外泊中)
        Assert.Equal(1, v.表示中_ベッド数)
    End Sub
End Class
