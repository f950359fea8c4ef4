' Drives whole screens of the program against a fresh SQL Server database and checks the saved
' rows through fc.AdoObj_Seq. Each test calls Start first, which seeds the database, points the
' ini at it, logs in as admin and opens the program. Start also starts a 200 ms timer whose Tick
' closes every modal form it finds. Before the default handling, OnModal sees each form and can
' take it over; the text of each box handled by default goes into mBoxes. Tests then drive the
' screens through Click and assert on mBoxes and on table counts.
Imports System.IO
Imports Xunit

''' <summary>
''' Jobs that rest on FCLib's data access as the program's SQL reads it: flags saved by a sheet, a delete through
''' cSqlString's three-argument Add, and a save the program makes inside another save that holds the lock.
''' </summary>
Public Class DataAccessJobTests
    Implements IDisposable
    ' The modal boxes seen (Mono's message box text, else the form's type); OnModal may take a form instead.
    Private ReadOnly mBoxes As New List(Of String)
    ''' <summary>
    ''' Returns True when the test has handled the form itself; the default False leaves every form
    ''' to the Tick handler's record-and-dismiss.
    ''' </summary>
    Private OnModal As Func(Of Form, Boolean) = Function(f) False
    ''' <summary>
    ''' Polls for modal forms: the tests' clicks block inside those forms' message loops, so only a
    ''' timer can reach them.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 200}

    Private Sub Start(seed As String)
        ' DDL and seed are separate batches joined by GO; most tests pass an empty seed.
        Dim db = SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf & seed)
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        ' Points the ini's MSEE section at the local SQLEXPRESS instance and the new database,
        ' before the ini is loaded.
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        Assert.True(RunTOP画面.Isパスワード一致("admin", "admin"))
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        ' A frame left alive by an earlier test is reused rather than opened again.
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
        AddHandler closer.Tick, Sub()
                                    ' ToList takes a snapshot, since clicking or closing a form
                                    ' changes Application.OpenForms while it is walked.
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal AndAlso x.IsHandleCreated).ToList
                                        If OnModal(f) Then Continue For
                                        ' Where the form has no msgbox_text field, the ?. yields
                                        ' Nothing, and If falls back to the type's name.
                                        mBoxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.GetType.Name))
                                        Dim b = f.Controls.OfType(Of Button).FirstOrDefault
                                        ' Presses the first button in Controls order; a form with
                                        ' no button is closed instead.
                                        If b IsNot Nothing Then b.PerformClick() Else f.Close()
                                    Next
                                End Sub
        closer.Enabled = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        RunTOP画面.Top画面_Show()
    End Sub

    Private Shared Sub Click(c As Control)
        ' Raising the protected OnClick by reflection fires Click on any control, including panels
        ' and rows that have no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub TrialDataClear_AdminPasses_WhenTheStaffSavedOnTheSheetAreNoAdmins()
        Start("")
        Run.DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_職員, 0)
        Dim f = CType(Run.クライアントForm, f登録_職員画面)
        Click(f.btn新規作成)
        f.txt職員コード.Text = "S1" : f.txt姓.Text = "山田" : f.txt名.Text = "花子" : f.txt姓_かな.Text = "やまだ" : f.txt名_かな.Text = "はなこ"
        f.chk施設長.Checked = True
        Click(f.Button2)
        ' Only the save confirmation appeared, so checking 施設長 raised no other box.
        Assert.Equal({"保存しますか？"}, mBoxes)
        mBoxes.Clear()
        ' The saved staff row has 権限_Admin still Null, though 施設長 was checked.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_職員", "[職員コード] = 'S1' And [権限_Admin] Is Null And [有効フラグ] = '1'"))
        ' 維持管理 → 体験版データのクリア, admin's password: the clear asks its confirmation (answered Cancel), no refusal.
        Run.DispatchPage(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_TOP, 0)
        Dim asked = False
        OnModal = Function(d)
                      If TypeOf d Is f維持管理_データクリア Then
                          Dim c = CType(d, f維持管理_データクリア)
                          ' On the first sighting the handler fills in the password and queues 初期化
                          ' with BeginInvoke, so the Tick returns before the click's own
                          ' confirmation opens. A later sighting of the same dialog cancels it.
                          If asked Then c.btnキャンセル.PerformClick() Else asked = True : c.PasswordTextBox.Text = "admin" : c.BeginInvoke(Sub() c.btn初期化.PerformClick())
                          Return True
                      End If
                      ' Any other box with a Cancel button is recorded and cancelled. Boxes
                      ' without one return False and go to the default handling.
                      Dim cancel = d.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Cancel")
                      If cancel Is Nothing Then Return False
                      mBoxes.Add(CStr(d.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(d)))
                      cancel.PerformClick()
                      Return True
                  End Function
        Click(CType(Run.クライアントForm, f維持管理_TOP画面).btn体験版データクリア)
        Assert.Equal({"データの初期化を実行します。この操作は元に戻せません。"}, mBoxes)
        ' The staff table still holds its one row, because the clear stopped at the cancelled
        ' confirmation.
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_職員", ""))
    End Sub

    <Fact>
    Public Sub FaxForm_FromTheMaintenanceTop_WithTheScreensCopy()
        Start("")
        ' 維持管理 entered from a sheet keeps a copy of the screen; 「…ハードコピーを添付しますか？」 answered Yes.
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_ケア記録, 0) ' the first leaves the TOP screen
        Run.DispatchPage(en.タブボタン_番号.維持管理, en.タブシート_番号.維持管理_TOP, 0)
        Dim pages As List(Of List(Of c印刷_Cell)) = Nothing
        OnModal = Function(d)
                      Dim yes = d.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Yes")
                      If TypeOf d Is PrintPreviewDialog Then
                          ' The pages are read while the preview is still open, then the preview
                          ' is closed.
                          pages = m印刷処理.PrintDataListOfList : d.Close()
                      ElseIf yes IsNot Nothing Then
                          mBoxes.Add(CStr(d.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(d)).Trim) : yes.PerformClick()
                      End If
                      ' Handled forms return True so the Tick handler's default click skips them.
                      Return TypeOf d Is PrintPreviewDialog OrElse yes IsNot Nothing
                  End Function
        Click(CType(Run.クライアントForm, f維持管理_TOP画面).btnFAX連絡票印刷)
        Assert.Equal({"FAX連絡票に、画面のハードコピーを添付しますか？"}, mBoxes)
        ' Page 1 holds the form's cells and page 2 the hard copy.
        Assert.Equal(2, pages.Count)
        Assert.Contains(pages(0), Function(c) c.Text1 = "ドライブ情報")
        ' The second page is the copy of the screen as it stood.
        Assert.NotNull(m印刷処理.ImagePrintingList(pages(1).Single(Function(c) c.AttrHardCopy).img_savedIndex))
        Assert.False(Run.メインフレームForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub FaxSheet_Deleted()
        Start("")
        Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_連絡票, 0)
        Dim f = CType(Run.クライアントForm, f日常業務_FAX連絡票)
        Click(f.btn新規)
        f.txt送信先.Text = "山田クリニック" : f.txt表題.Text = "受診のお願い"
        Click(f.btn保存)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_FAX連絡票", ""))
        Click(f.btn削除)
        ' Deleting empties the sheet's list as well as the table.
        Assert.Equal(0, f.lst連絡票.Items.Count)
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_FAX連絡票", ""))
    End Sub

    <Fact>
    Public Sub NutritionPlan_LinesSavedWithTheHeader_AndShownAgain()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY0001',N'佐藤',N'一郎','1')")
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 2)
        Dim f = CType(Run.クライアントForm, fサービス計画_栄養計画管理_計画書)
        Click(f.btn新規)
        ' Takes the first added row of the first panel; a new plan gives the panel at least one
        ' row.
        Dim row = f.My栄養ケア計画_計画書_パネルV51.画面_Pnl追加行.Controls.OfType(Of My栄養ケア計画_計画書_行V5).First
        row.ttb居宅_計画書2_短期目標.TextBox1.Text = "主食を全量摂取する"
        Click(f.btn保存)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("T_サービス計画_栄養ケア計画_計画書_短期目標", "[栄養ケアの具体的内容] = N'主食を全量摂取する'"))
        ' Switching to sheet 0 and back to 2 shows the plan anew, so the text checked below comes
        ' from the saved rows.
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 0)
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 2)
        f = CType(Run.クライアントForm, fサービス計画_栄養計画管理_計画書)
        row = f.My栄養ケア計画_計画書_パネルV51.画面_Pnl追加行.Controls.OfType(Of My栄養ケア計画_計画書_行V5).First
        Assert.Equal("主食を全量摂取する", row.ttb居宅_計画書2_短期目標.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub NutritionPlan_ItsOnlyLineDeleted_IsGoneWhenShownAgain()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY0001',N'佐藤',N'一郎','1')")
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 2)
        Dim f = CType(Run.クライアントForm, fサービス計画_栄養計画管理_計画書)
        Click(f.btn新規)
        f.My栄養ケア計画_計画書_パネルV51.画面_Pnl追加行.Controls.OfType(Of My栄養ケア計画_計画書_行V5).First.ttb居宅_計画書2_短期目標.TextBox1.Text = "主食を全量摂取する"
        Click(f.btn保存)
        ' Shown again, every line (the saved one, the other groups' blank ones) chosen and deleted with 行削除, then saved.
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 0)
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_栄養計画, 2)
        f = CType(Run.クライアントForm, fサービス計画_栄養計画管理_計画書)
        ' Single asserts that each of the three panels has exactly one row. Clicking the panel and
        ' then its row selects the row before 行削除.
        For Each p In {f.My栄養ケア計画_計画書_パネルV51, f.My栄養ケア計画_計画書_パネルV52, f.My栄養ケア計画_計画書_パネルV53}
            Click(p)
            Click(p.画面_Pnl追加行.Controls.OfType(Of My栄養ケア計画_計画書_行V5).Single)
            Click(f.btn行削除)
        Next
        Click(f.btn保存)
        ' The saved line is gone after the deletes and the save.
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("T_サービス計画_栄養ケア計画_計画書_短期目標", "[栄養ケアの具体的内容] = N'主食を全量摂取する'"))
    End Sub
End Class
