Imports Xunit

''' <summary>The side lists' kana index from the program's start: a kana button lists its row's names only, 全 lists all.</summary>
Public Class ListJobTests
    ' The list's kana button (0 全, 1 あ … 10 わ) clicked as the user's, and the keys the list then holds (no row headers).
    Private Shared Function ClickKana(list As MyNameList, i As Integer) As String()
        Dim b = list.MySelectYomi1.Controls(i)
        b.GetType.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        Return list.MySelectList1.List.Cast(Of cComboData).Select(Function(c) c.内部キー).Where(Function(k) Not k.StartsWith(vbTab)).OrderBy(Function(k) k).ToArray
    End Function

    ' A fresh database holding seed, then the program's start as admin in trial mode.
    Private Shared Sub Start(seed As String)
        StartTests.NewDb("FirstCareV7_特養", seed)
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        RunTOP画面.Isパスワード一致("admin", "admin")
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show() Else Run.Start()
        mCashManager.ReloadCashData(True)
    End Sub

    <Fact>
    Public Sub KanaButtons_ListTheirRowOnly_AllListsEveryone()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ]) Values ('KY1',N'青木',N'一郎',N'ｱｵｷ','1'), ('KY2',N'鈴木',N'和子',N'ｽｽﾞｷ','1')" & vbLf &
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[職員名称_姓F],[有効フラグ]) Values ('S1',N'阿部',N'花子',N'ｱﾍﾞ','1'), ('S2',N'佐藤',N'次郎',N'ｻﾄｳ','1')")

        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        Dim residents = Run.利用者リストForm.MyNameList1
        Assert.Equal({"KY1"}, ClickKana(residents, 1))
        Assert.Equal({"KY2"}, ClickKana(residents, 3))
        Assert.Equal({"KY1", "KY2"}, ClickKana(residents, 0))

        Run.DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_職員, 0)
        Dim staff = Run.職員リストForm.MyNameList1
        Assert.Equal({"S1"}, ClickKana(staff, 1))
        Assert.Equal({"S1", "S2"}, ClickKana(staff, 0))
    End Sub

    ' A resident and a staff member entered without kana are listed under 全 only, not under わ.
    <Fact>
    Public Sub NamesWithoutKana_NotListedUnderWa()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ]) Values ('KY1',N'和田',N'一郎',N'ﾜﾀﾞ','1'), ('KY2',N'鈴木',N'和子',NULL,'1')" & vbLf &
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[職員名称_姓F],[有効フラグ]) Values ('S1',N'和田',N'花子',N'ﾜﾀﾞ','1'), ('S2',N'佐藤',N'次郎',NULL,'1')")

        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        Assert.Equal({"KY1"}, ClickKana(Run.利用者リストForm.MyNameList1, 10))
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_申込み管理, 0)
        Assert.Equal({"KY1"}, ClickKana(Run.申込み者リストForm.MyNameList1, 10))
        Run.DispatchPage(en.タブボタン_番号.各種登録情報, en.タブシート_番号.各種登録情報_職員, 0)
        Assert.Equal({"S1"}, ClickKana(Run.職員リストForm.MyNameList1, 10))
    End Sub
End Class
