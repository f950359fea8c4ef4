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

    Private Sub Start(Optional seed As String = "")
        StartTests.NewDb("FirstCareV7_特養", seed)
        fc_.s_DB名からエディションを再設定()
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        fc.IsUnitTesting = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
        Threading.Thread.Sleep(2000) ' the cache's stamps are whole seconds, a save's stamp one second back
        closer.Enabled = True
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                        mBoxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.Text))
                                        f.Controls.OfType(Of Button).First.PerformClick()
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
    Private Shared Sub Click(b As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub FoodType_TwoSavedFromTheSheet_ListedAgain_NamelessRefused()
        Start()
        Dim f = Open(Of f登録_食種)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 5)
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
        f = Open(Of f登録_食種)(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_その他情報, 5)
        Assert.Equal({"主食形態 常食", "副食形態 きざみ食"}, f.view食種.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("区分").Value & " " & r.Cells("名称").Value))
        Assert.Equal({"新規作成", "新規作成", "新規作成", "食種名は必須項目です。"}, mBoxes)
        Assert.Equal(2, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_食種", ""))
    End Sub
End Class
