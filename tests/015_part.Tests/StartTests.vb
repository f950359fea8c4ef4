Imports System.IO
Imports Xunit

''' <summary>
''' 015's start: the login rules, the edition taken from the database's name, and each tab sheet
''' (Run.DispatchPage) creating its screen's controller and form — behind the licence check, in trial mode.
''' </summary>
Public Class StartTests
    ''' <summary>The tests' ini; the program's start reads the one beside it instead.</summary>
    Friend Shared ReadOnly Ini As String = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
    ''' <summary>The ini's switch that offers the R4 sheets on a 老健 database.</summary>
    Friend Const R4システム As String = "[Debug]" & vbCrLf & "R4システム=1" & vbCrLf

    ''' <summary>A new database and ini (with the settings given); its name gives the edition, as at the program's start.</summary>
    Friend Shared Function NewDb(name As String, seed As String, Optional settings As String = "") As String
        Dim db = SqlStandIn.NewDatabase(name, SqlStandIn.DDL() & vbLf & "GO" & vbLf & seed)
        File.WriteAllText(Ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf & settings)
        fc.IniFc = New cIniFile(Ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        fc.Is特養版 = False : fc.Is老健版 = False ' the program sets its edition once a process
        fc_.s_DB名からエディションを再設定()
        Return db
    End Function

    <Fact>
    Public Sub Login_StaffPasswordMustFit_AdminOnlyWhileNoStaffIsAdmin()
        NewDb("FirstCareV7_特養", "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[権限_Admin]) Values ('S1',N'山田',N'花子','pw','1')")
        Assert.False(RunTOP画面.Isパスワード一致("S1", "x"))
        Assert.True(RunTOP画面.Isパスワード一致("S1", "pw"))
        Assert.Equal("山田 花子", PropRes.LoginUserName)
        Assert.True(PropRes.IsUserAdmin)
        Assert.False(RunTOP画面.Isパスワード一致("admin", "admin")) ' a remembered admin is offered the built-in user, refused while S1 is admin
        Assert.False(RunTOP画面.Isパスワード一致("admin", "pw"))
        Assert.False(RunTOP画面.Isパスワード一致("S2", ""))
    End Sub

    <Fact>
    Public Sub RemoteMaintenance_OpensTheDbToolForAnAdminWhosePasswordFits()
        NewDb("FirstCareV7_特養", "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[パスワード],[権限_Admin]) Values ('S1',N'山田',N'花子','pw','1')")
        Using d As New dログイン
            d.Show() : d.Text = Guid.NewGuid.ToString("N")
            d.cmbユーザ名.Items.Add(New cComboData("山田 花子", "S1")) : d.cmbユーザ名.SelectedIndex = 0
            Shift("search --sync --name " & d.Text & " windowfocus keydown shift", True) ' the button is Shift-clicked
            Try
                d.PasswordTextBox.Text = "!""""###" ' the text that opened it for anyone
                Try : d.btnリモート保守.PerformClick() : Catch ex As ComponentModel.Win32Exception : End Try ' no browser here for the remote page
                Assert.Empty(Application.OpenForms.OfType(Of dlgDBメンテナンス))
                d.PasswordTextBox.Text = "pw"
                d.btnリモート保守.PerformClick()
                Application.OpenForms.OfType(Of dlgDBメンテナンス).Single.Close()
            Finally
                Shift("search --sync --name " & d.Text & " windowfocus keyup shift", False) ' released where it was pressed: the tool took the focus
                d.DialogResult = DialogResult.OK ' closes without asking 終了しますか
            End Try
        End Using
    End Sub

    Private Shared Sub Shift(args As String, down As Boolean)
        Dim x = Process.Start("xdotool", args), waited = Stopwatch.StartNew
        Do Until (x.HasExited AndAlso My.Computer.Keyboard.ShiftKeyDown = down) OrElse waited.ElapsedMilliseconds > 5000
            Application.DoEvents() : Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub Edition_ComesFromTheDatabaseName()
        NewDb("FirstCareV7_GH", "")
        fc_.s_DB名からエディションを再設定()
        Assert.True(fc_.Is生活介護版_起動時パラメータ_GH版)
        NewDb("FirstCareV7_地特", "")
        fc_.s_DB名からエディションを再設定()
        Assert.True(fc_.Is生活介護版_起動時パラメータ_地域密着型特定施設版 AndAlso Not fc_.Is生活介護版_起動時パラメータ_GH版)
        Assert.Equal(36, fc_.特定施設版_サービス種類)
        NewDb("FirstCareV7_小特", "")
        fc_.s_DB名からエディションを再設定()
        Assert.True(fc.Is特養版 AndAlso fc.Is小規模特養版)
        NewDb("FirstCareV7_特養", "")
        fc_.s_DB名からエディションを再設定()
        Assert.Equal("特養版", fc_.__Edition文字列()) ' the edition in a backup's file name
    End Sub

    <Fact>
    Public Sub TrialDataClear_EmptiesTheDataAndTheProgramStartsAgain()
        NewDb("FirstCareV7_特養", "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名]) Values ('S1',N'山田',N'花子')")
        Dim closer As New Timer With {.Interval = 200, .Enabled = True} ' the box that says the clear is done, closed as a user would
        AddHandler closer.Tick, Sub() Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList.ForEach(Sub(f) f.Close())
        Dim clear As New c維持管理_データクリア
        Assert.True(CBool(GetType(c維持管理_データクリア).GetMethod("DeleteData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(clear, Nothing)))
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_職員", ""))
        fc.__Is管理情報レコードなし = False
        mCashManager.ReloadCashData(True) ' as the start after the clear reads its caches
        closer.Dispose()
        Assert.False(fc.__Is管理情報レコードなし)
    End Sub

    <Fact>
    Public Sub NewsSheet_ShowsThePostsOfTheFeed()
        NewDb("FirstCareV7_特養", "")
        Dim title = "News " & Guid.NewGuid.ToString("N")
        Using web As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
            web.UploadString("http://127.0.0.1:18080/news/wp-json/posts", "{""date"":""2099-01-01T00:00:00"",""title"":""" & title & """,""content"":""<p>本文</p>""}")
        End Using
        Dim html = Path.Combine(fc.aシステム関係.実行時のEXEパス(), "osirase.html")
        File.Delete(html)
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        Run.DispatchPage(en.タブボタン_番号.お知らせ, en.タブシート_番号.お知らせ_TOP, 0)
        Dim waited = Stopwatch.StartNew
        Do Until (File.Exists(html) AndAlso File.ReadAllText(html).Contains(title)) OrElse waited.ElapsedMilliseconds > 10000
            Application.DoEvents() : Threading.Thread.Sleep(50)
        Loop
        Assert.Contains(title, File.ReadAllText(html))
    End Sub

    <Fact>
    Public Sub LoginsCreateDatabasePath_MakesTheTablesAndTheRowAStartNeeds()
        Dim db = "FirstCareV7_特養" & Guid.NewGuid.ToString("N").Substring(0, 8)
        NewDb("FirstCareV7_特養", "")
        fc.IniFc.PutString("MSEE", "db", db)
        PropRes.SQL_DbName = ""
        Assert.True(mデータベース作成.MSEE_CreateDataBase(db, False))
        Assert.True(mデータベース作成.CreateFirstCareTables(Global.施設版.My.Resources.Resources.CreateTable_SQL_V6_施設版))
        fc._AdoObj_ReNew(False)
        Assert.Equal(1, fc.AdoObj_Seq.GetRs_SelectCount("K_管理情報", ""))
        Assert.Equal(0, fc.AdoObj_Seq.GetRs_SelectCount("M_登録情報_職員", ""))
    End Sub

    <Fact>
    Public Sub LicenceDialog_RefusesAKeyItCannotShowRight()
        NewDb("FirstCareV7_特養", "")
        Using d As New d認証
            d.Show()
            d.txtNum事業所番号.Text = "1370000001"
            For Each t In {d.txt認証番号0, d.txt認証番号1, d.txt認証番号2, d.txt認証番号3, d.txt認証番号4, d.txt認証番号5, d.txt認証番号6, d.txt認証番号7}
                t.Text = "1234"
            Next
            Assert.False(d.btn製品版登録.Enabled)
            d.btn製品版登録.PerformClick()
            Assert.Equal(DialogResult.None, d.DialogResult)
        End Using
        Assert.Equal("", PropDB.FC_認証番号)
    End Sub

    <Fact>
    Public Sub EachTabSheet_DispatchesItsScreen()
        NewDb("FirstCareV7_特養", "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名]) Values ('S1',N'山田',N'花子')")
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show() Else Run.Start() ' one frame a process: a second frame is no MDI container
        mCashManager.ReloadCashData(True)
        mCashManager.Set認証適用後の自社のFK_サービス提供事業所List(Nothing) ' the own offices of this database, as the start reads them
        Assert.True(RunTOP画面.IsVisible_TOP画面)
        ' The report list of an empty database says so in a message box, closed here as a user would.
        Dim boxes = 0
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToList
                                        boxes += 1 : f.Close()
                                    Next
                                End Sub
        Dim failed As New List(Of String)
        For Each t In RunNew_タブボタン_タブシート.Getタブボタン定義()
            For Each sheet In t.タブシート_定義
                Try
                    Run.DispatchPage(t.MajorNo, sheet.MinorNo, sheet.PageNo)
                    Application.DoEvents()
                    If Run.MinorNo <> sheet.MinorNo OrElse Run.クライアントForm Is Nothing OrElse Run.クライアントForm.MdiParent IsNot Run.メインフレームForm Then failed.Add(sheet.MinorNo.ToString)
                Catch ex As Exception
                    failed.Add(sheet.MinorNo.ToString & ": " & ex.ToString)
                    Run.クライアントClassの多重呼出し禁止 = False
                End Try
            Next
        Next
        closer.Dispose()
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
        Assert.Equal(1, boxes)
        ' The R4 sheets are a 老健's, with the ini's switch: the tab strip of a 特養 doesn't offer them.
        Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_TOP, 0)
        Assert.DoesNotContain("R4システム", Run.メインフレームForm.zBaseタブボタン.Controls.OfType(Of MyPictureボタン).Select(Function(b) b._My文字列))
    End Sub
End Class
