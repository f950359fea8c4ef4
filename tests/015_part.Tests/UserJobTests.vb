Imports Xunit

''' <summary>The 利用者情報 tab's jobs from the program's start: a new resident on the basic screen.</summary>
Public Class UserJobTests
    Private Shared Boxes As New List(Of String)
    Private Shared Sub Start()
        StartTests.NewDb("FirstCareV7_特養", "")
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        Global.施設版.My.MyProject.Forms._fプログラム開始.Show()
        fc.IniFc.PutString("オプション", "Is保存確認メッセージなし", "1")
        mCashManager.ReloadCashData(True)
        Dim t As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                   Boxes.Add(f.GetType.Name & ":" & CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)) & Environment.StackTrace)
                                   f.Close()
                               Next
                           End Sub
    End Sub

    ''' <summary>The main frame's timer ticks (each second) while the user looks at the screen.</summary>
    Private Shared Sub Wait()
        Dim t = Now.AddSeconds(1.5)
        While Now < t : Application.DoEvents() : End While
    End Sub

    <Fact>
    Public Sub NewResident_SavesAndShowsInTheListAndOnReload()
        Start()
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        Dim f = DirectCast(Run.クライアントForm, f利用者_基本画面)
        f.txt姓.Text = "山田" : f.txt名.Text = "太郎" : f.txt姓_かな.Text = "ﾔﾏﾀﾞ" : f.txt名_かな.Text = "ﾀﾛｳ"
        f.date生年月日._My日付 = #5/3/1940#
        f.RadioButton1.Checked = True
        f.txt住所１_本人.Text = "中央1-2-3"
        f.Button2.PerformClick()
        Wait()
        Dim rows = Run.利用者リストForm.MyNameList1.MySelectList1.List.Cast(Of cComboData).Select(Function(r) r.内部キー).ToList
        Assert.Equal("", String.Join(vbLf, Boxes))
        Assert.Contains("KY000001", rows)
        Assert.Equal("山田 太郎", mCashManager.Get利用者情報("KY000001").simei)
        m利用者リスト.s_利用者リスト_行を選択("KY000001")
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        f = DirectCast(Run.クライアントForm, f利用者_基本画面)
        Assert.Equal({"山田", "太郎", "ﾔﾏﾀﾞ", "中央1-2-3"}, {f.txt姓.Text, f.txt名.Text, f.txt姓_かな.Text, f.txt住所１_本人.Text})
        Assert.Equal(#5/3/1940#, f.date生年月日._My日付)
        Assert.True(f.RadioButton1.Checked)
    End Sub
End Class
