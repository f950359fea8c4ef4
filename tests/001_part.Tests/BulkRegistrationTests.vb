Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.InteropServices
Imports Xunit
Imports 一括登録ツール

''' <summary>
''' The tool's jobs, each run from its start (its Main, with the login user id on the command line)
''' against the SQL Server stand-in; the database's name gives the edition.
''' </summary>
Public Class BulkRegistrationTests
    Private Const 保険外サービス = "INSERT INTO [M_登録情報_保険外サービス] ([課金コード], [課金名称], [名称カナ], [分類], [料金計算単位], [金額], [有効フラグ]) VALUES ('000001', N'おむつ代', N'ｵﾑﾂﾀﾞｲ', N'日用品', '1', 100, '1')"
    Private Const 保険外サービス_3件 = "INSERT INTO [M_登録情報_保険外サービス] ([課金コード], [課金名称], [名称カナ], [分類], [料金計算単位], [金額], [有効フラグ]) VALUES ('000001', N'おむつ代', N'ｵﾑﾂﾀﾞｲ', N'日用品', '1', 100, '1'), ('000002', N'理美容代', N'ﾘﾋﾞﾖｳﾀﾞｲ', N'日用品', '1', 200, '1'), ('000003', N'電気代', N'ﾃﾞﾝｷﾀﾞｲ', N'日用品', '1', 300, '1')"
    Private Const 居住サービス = "INSERT INTO [M_登録情報_居住サービス] ([課金コード], [課金名称], [名称カナ], [課金単位], [料金計算単位], [金額], [有効フラグ], [対象_サービス種類], [表示順SEQ番号]) VALUES ('J00001', N'家賃', N'ﾔﾁﾝ', '1', '1', 30000, '1', '5', 1)"
    Private Const 福祉用具 = "INSERT INTO [M_登録情報_福祉用具] ([商品コード], [商品名], [商品名_カナ], [価格], [価格適用開始年月], [税区分], [貸与品の種類], [有効フラグ], [レコード更新情報], [更新ユーザー情報]) VALUES " &
        "('A1', N'車いすA', N'ｸﾙﾏｲｽA', 1000, '201810', N'課税', '1001', '1', '2019/01/01', 'PC\old'), ('B1', N'手すりB', N'ﾃｽﾘB', 2000, '201810', N'課税', '1007', '1', '2019/01/01', 'PC\old')" & vbLf &
        "INSERT INTO [M_登録情報_福祉用具_厚労省] ([商品コード], [価格適用開始年月], [貸与価格の上限_円]) VALUES ('A1', '201810', 1500)"
    Private Const 上限一覧_201910 = "INSERT INTO [M_登録情報_福祉用具_厚労省] ([商品コード], [価格適用開始年月], [全国平均貸与価格_円], [貸与価格の上限_円]) VALUES ('A1', '201910', 1000, 1200), ('B1', '201910', 2000, 2500)"

    Private Shared ReadOnly Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "一括登録ツール.exe")

    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(argc As Integer, argv() As String) As Integer
    End Function

    Public Sub New()
        ' The help windows stay shut at start unless a test asks for them.
        For Each tool In {"一括登録ツール", "一括登録ツール_保険外サービス"}
            File.WriteAllText(Path.Combine(Path.GetDirectoryName(Exe), tool & ".config"), "True")
        Next
    End Sub

    ''' <summary>
    ''' The selection shows its edition's buttons; once the last service is copied it writes the
    ''' completion flag and closes.
    ''' </summary>
    <Theory>
    <InlineData("特養", "grp施設版", "btn単独付帯サービス_施設版")>
    <InlineData("住宅", "grp住宅版", "btn単独付帯サービス_住宅版")>
    <InlineData("居宅", "grp居宅版", "btn単独付帯サービス_居宅版")>
    Public Sub Selection_ShowsTheEditionsButtons_AndWritesTheFlagOnceAllIsCopied(edition As String, group As String, button As String)
        Dim db = NewDb(edition, 保険外サービス)
        Dim visible As String = Nothing
        Ui.Run(Sub()
                   Ui.When(Of 保険外サービス選択)(Sub(s)
                                                visible = String.Join(",", From g In {"grp施設版", "grp住宅版", "grp居宅版"} Where Ctl(Of Control)(s, g).Visible)
                                                Execute(db, "INSERT INTO [M_登録情報_保険外サービス_201910] ([課金コード]) VALUES ('000001')")
                                                Click(s, button)
                                            End Sub)
                   Start("user")
               End Sub)
        Assert.Equal(group, visible)
        Assert.Equal("1", Query(db, "select [一括複写完了フラグ] from [K_管理情報]")(0))
        Assert.Contains(Ui.Shown, Function(m) m.StartsWith("すべての保険外サービスについて"))
    End Sub

    ''' <summary>
    ''' 付帯または単独サービス: the tax-included price follows the new price and tax category, and
    ''' saving copies the service into M_登録情報_保険外サービス_201910.
    ''' </summary>
    <Fact>
    Public Sub AddOnService_NewPriceAndTax_IsCopiedIntoOctober()
        Dim db = NewDb("特養", 保険外サービス)
        Dim taxIncluded As Object = Nothing
        Ui.Run(Sub()
                   Ui.When(Of 保険外サービス選択)(Sub(s) Click(s, "btn単独付帯サービス_施設版"))
                   Ui.When(Of 保険外サービス_一括登録_単独付帯サービス)(Sub(f)
                                                              Dim g = Ctl(Of DataGridView)(f, "grid保険外サービス")
                                                              g.Rows(0).Cells("税区分").Value = "課税"
                                                              g.Rows(0).Cells("新価格_本体").Value = "1000"
                                                              taxIncluded = g.Rows(0).Cells("新価格_税込み").Value
                                                              Click(f, "btn保存")
                                                          End Sub)
                   Start("user")
               End Sub)
        Assert.Equal("1100", Convert.ToString(taxIncluded))
        Dim r = Query(db, "select [金額], [金額_本体], [税区分], [課金名称], [有効フラグ], [更新ユーザー情報] from [M_登録情報_保険外サービス_201910]")
        Assert.Equal({"1100", "1000", "課税", "おむつ代", "1"}, r.Take(5))
        Assert.EndsWith("\user", r(5))
    End Sub

    ''' <summary>
    ''' 付帯または単独サービス: two rows priced and saved at once are both written; a row that the save
    ''' refuses (no tax category) keeps its tick, so 保存 stays enabled and saves it once corrected.
    ''' </summary>
    <Fact>
    Public Sub AddOnService_TwoRowsSavedAtOnce_AndARefusedRowOnceCorrected()
        Dim db = NewDb("特養", 保険外サービス_3件)
        Dim enabledAfterRefusal As Boolean
        Ui.Run(Sub()
                   Ui.When(Of 保険外サービス選択)(Sub(s) Click(s, "btn単独付帯サービス_施設版"))
                   Ui.When(Of 保険外サービス_一括登録_単独付帯サービス)(Sub(f)
                                                              Dim g = Ctl(Of DataGridView)(f, "grid保険外サービス")
                                                              g.Rows(0).Cells("税区分").Value = "課税"
                                                              g.Rows(0).Cells("新価格_本体").Value = "1000"
                                                              g.Rows(1).Cells("税区分").Value = "課税"
                                                              g.Rows(1).Cells("新価格_本体").Value = "2000"
                                                              Type(g, 2, "新価格_本体", "3000")
                                                              Press(f, "btn保存")
                                                              enabledAfterRefusal = Ctl(Of Button)(f, "btn保存").Enabled
                                                              Type(g, 0, "税区分", "非課税")
                                                              Press(f, "btn保存")
                                                          End Sub)
                   Start("user")
               End Sub)
        Assert.True(enabledAfterRefusal)
        Assert.Equal({"2件保存しました。", "1件保存しました。"}, Ui.Shown.Where(Function(m) m.EndsWith("件保存しました。")))
        Assert.Contains(Ui.Shown, Function(m) m.StartsWith("1行目（電気代）") AndAlso m.Contains("「税区分」が入力されていません。"))
        Assert.Equal({"1100", "課税"}, Query(db, "select [金額], [税区分] from [M_登録情報_保険外サービス_201910] where [課金コード] = '000001'"))
        Assert.Equal({"2200", "課税"}, Query(db, "select [金額], [税区分] from [M_登録情報_保険外サービス_201910] where [課金コード] = '000002'"))
        Assert.Equal({"3000", "非課税", "電気代"}, Query(db, "select [金額], [税区分], [課金名称] from [M_登録情報_保険外サービス_201910] where [課金コード] = '000003'"))
    End Sub

    ''' <summary>
    ''' 金額の一括複写 pressed while a typed price is still in its cell: the other rows get their
    ''' current price, and the row holding the cell keeps its tick and the typed price, so 保存 saves
    ''' both.
    ''' </summary>
    <Fact>
    Public Sub BulkCopy_KeepsTheCurrentRowsTypedPrice_AndSaveWritesEveryRow()
        Dim db = NewDb("居宅", 福祉用具 & vbLf & 上限一覧_201910)
        Ui.Run(Sub()
                   Ui.When(Of 福祉用具貸与品情報画面)(Sub(f)
                                                  Dim g = Ctl(Of DataGridView)(f, "grid福祉用具")
                                                  Type(g, 0, "価格_201910", "1100")
                                                  Press(f, "価格の一括複写")
                                                  Press(f, "btn保存")
                                              End Sub)
                   Start("user", "福祉用具")
               End Sub)
        Assert.Contains("2件保存しました。", Ui.Shown)
        Assert.Equal("1100", Query(db, "select [価格_201910] from [M_登録情報_福祉用具] where [商品コード] = 'A1'")(0))
        Assert.Equal("2000", Query(db, "select [価格_201910] from [M_登録情報_福祉用具] where [商品コード] = 'B1'")(0))
    End Sub

    ''' <summary>
    ''' 有料, 居住 and 居住 without the meal-related reduced rate: the edition opens its screen, and the
    ''' new prices (per 28–31 days for the residence services) go into M_登録情報_居住サービス_201910.
    ''' </summary>
    <Theory>
    <InlineData("居宅", "btn有料サービス_居宅版", "保険外サービス_一括登録_有料サービス", "課税", "1100", "0", "")>
    <InlineData("住宅", "btn居住サービス_住宅版", "保険外サービス_一括登録_居住サービス", "軽減税率食事関連", "1080", "30240", "1")>
    <InlineData("特養", "btn居住サービス_施設版", "保険外サービス_一括登録_居住サービス_軽減税率食事関連なし", "軽減税率", "1080", "30240", "")>
    Public Sub PaidAndResidenceServices_NewPricesPerMonthLength_AreCopiedIntoOctober(edition As String, button As String, screen As String, tax As String, price As String, price28 As String, meal As String)
        Dim db = NewDb(edition, 居住サービス)
        Dim opened As String = Nothing
        Ui.Run(Sub()
                   Ui.When(Of 保険外サービス選択)(Sub(s) Click(s, button))
                   Ui.When(Of 保険外サービス_一括登録_課金単位別画面)(Sub(f)
                                                            opened = f.GetType.Name
                                                            Dim g = Ctl(Of DataGridView)(f, "grid保険外サービス")
                                                            g.Rows(0).Cells("税区分").Value = tax
                                                            For Each d In {28, 29, 30, 31}
                                                                g.Rows(0).Cells("新価格_本体_" & d & "日").Value = (d * 1000).ToString
                                                            Next
                                                            g.Rows(0).Cells("新価格_本体").Value = "1000"
                                                            Click(f, "btn保存")
                                                        End Sub)
                   Start("user")
               End Sub)
        Assert.Equal(screen, opened)
        Dim r = Query(db, "select [金額], [月単位_月末が28日のときの金額], [税区分_軽減税率_食事関連項目], [課金単位名称], [月単位_月末が31日のときの金額_本体] from [M_登録情報_居住サービス_201910]")
        Assert.Equal({price, price28, meal, "月"}, r.Take(4))
        Assert.Equal(If(price28 = "0", "0", "31000"), r(4))
    End Sub

    ''' <summary>
    ''' 表示条件の変更 with a ticked row saves it first; when that was the last row the screen closes, and the
    ''' condition dialog is not opened after it.
    ''' </summary>
    <Fact>
    Public Sub PaidService_ChangingTheConditionAfterTheLastRow_ClosesWithoutTheConditionDialog()
        Dim db = NewDb("居宅", 居住サービス)
        Dim dialogShown As Boolean = False
        Ui.Run(Sub()
                   Ui.When(Of 保険外サービス選択)(Sub(s) Click(s, "btn有料サービス_居宅版"))
                   Ui.When(Of 課金単位_条件変更画面)(Sub(c)
                                                  dialogShown = True
                                                  c.Close()
                                              End Sub)
                   Ui.When(Of 保険外サービス_一括登録_有料サービス)(Sub(f)
                                                           Dim g = Ctl(Of DataGridView)(f, "grid保険外サービス")
                                                           g.Rows(0).Cells("税区分").Value = "課税"
                                                           g.Rows(0).Cells("新価格_本体").Value = "1000"
                                                           Click(f, "btn表示条件の変更")
                                                       End Sub)
                   Start("user")
               End Sub)
        Assert.False(dialogShown)
        Assert.Equal("1100", Query(db, "select [金額] from [M_登録情報_居住サービス_201910]")(0))
    End Sub

    ''' <summary>
    ''' Welfare equipment: refused until the ministry's ceiling list from October 2019 is imported;
    ''' then a price above the ceiling is flagged, and saving skips a row another user changed.
    ''' </summary>
    <Fact>
    Public Sub WelfareEquipment_HeldToTheCeilingList_AndSavedUnderTheOptimisticLock()
        Dim db = NewDb("居宅", 福祉用具)
        Ui.Run(Sub() Start("user", "福祉用具"))
        Assert.Contains(Ui.Shown, Function(m) m.StartsWith("令和元年10月以降の上限一覧の取り込みが行われていません"))

        Execute(db, 上限一覧_201910)
        Dim overCeiling As String = Nothing
        Ui.Run(Sub()
                   Ui.When(Of 福祉用具貸与品情報画面)(Sub(f)
                                                  Dim g = Ctl(Of DataGridView)(f, "grid福祉用具")
                                                  g.Rows(0).Cells("価格_201910").Value = 1300
                                                  overCeiling = g.Rows(0).Cells("価格_201910").ErrorText
                                                  g.Rows(0).Cells("価格_201910").Value = 1200
                                                  g.Rows(1).Cells("価格_201910").Value = 2400
                                                  Execute(db, "UPDATE [M_登録情報_福祉用具] SET [レコード更新情報] = '2019/09/30' WHERE [商品コード] = 'B1'")
                                                  Click(f, "btn保存")
                                                  g.Rows(0).Cells("対象").Value = "0"
                                                  f.Close()
                                              End Sub)
                   Start("user", "福祉用具")
               End Sub)
        Assert.Equal("上限価格以下の価格を設定してください。", overCeiling)
        Assert.Contains(Ui.Shown, Function(m) m.StartsWith("操作中に他のユーザーによって更新されたため"))
        Assert.Equal({"1200", "20191001", "課税"}, Query(db, "select [価格_201910], [価格適用開始年月_201910], [税区分] from [M_登録情報_福祉用具] where [商品コード] = 'A1'"))
        Assert.Equal("", Query(db, "select [価格_201910] from [M_登録情報_福祉用具] where [商品コード] = 'B1'")(0))
    End Sub

    ''' <summary>
    ''' A value the cell cannot hold is refused with its message.
    ''' </summary>
    <Fact>
    Public Sub InvalidCellValue_IsRefusedWithItsMessage()
        NewDb("居宅", 福祉用具 & vbLf & 上限一覧_201910)
        Dim value As Object = Nothing
        Ui.Run(Sub()
                   Ui.When(Of 福祉用具貸与品情報画面)(Sub(f)
                                                  Dim g = Ctl(Of DataGridView)(f, "grid福祉用具")
                                                  g.CurrentCell = g.Rows(0).Cells("価格_201910")
                                                  g.BeginEdit(True)
                                                  g.EditingControl.Text = "abc"
                                                  g.EndEdit()
                                                  value = g.Rows(0).Cells("価格_201910").Value
                                                  f.Close()
                                              End Sub)
                   Start("user", "福祉用具")
               End Sub)
        Assert.Contains(Ui.Shown, Function(m) m.StartsWith("1行目「価格_201910」セルの入力値は無効です。"))
        Assert.Equal(DBNull.Value, value)
    End Sub

    ''' <summary>
    ''' The help window's "don't show at start" is kept in its config file beside the exe.
    ''' </summary>
    <Fact>
    Public Sub HelpWindow_DontShowAtStart_IsKeptInItsConfigFile()
        NewDb("特養", 保険外サービス)
        Dim config = Path.Combine(Path.GetDirectoryName(Exe), "一括登録ツール_保険外サービス.config")
        File.Delete(config)
        Ui.Run(Sub()
                   Ui.When(Of 新金額一括登録の使い方_保険外サービス)(Sub(h)
                                                          Ctl(Of CheckBox)(h, "起動時に表示しない").Checked = True
                                                          Click(h, "Button1")
                                                          Ui.When(Of 保険外サービス選択)(Sub(s) s.Close())
                                                      End Sub)
                   Start("user")
               End Sub)
        Assert.Equal("True", File.ReadAllText(config))
    End Sub

    ''' <summary>
    ''' A database of the edition with the facility edition's tables, their first row and seed, and
    ''' the tool's [MSEE] ini pointing at it.
    ''' </summary>
    Private Shared Function NewDb(edition As String, seed As String) As String
        Dim db = SqlStandIn.NewDatabase("FirstCareV7_" & edition, SqlStandIn.DDL() & vbLf & "GO" & vbLf & seed)
        Dim ini = Path.Combine(Path.GetTempPath(), "一括登録ツール.Tests.ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        Return db
    End Function

    ''' <summary>
    ''' Runs the tool as its command line does (一括登録ツール.exe ログインユーザーID [福祉用具]) until it ends.
    ''' The process's command line becomes the tool's, so the tool finds its folder
    ''' (Application.StartupPath) beside the tests, as when it is started from there.
    ''' </summary>
    Private Shared Sub Start(ParamArray args() As String)
        mono_runtime_set_main_args(args.Length + 1, {Exe}.Concat(args).ToArray)
        AppDomain.CurrentDomain.ExecuteAssembly(Exe, args)
    End Sub

    Private Shared Sub Execute(db As String, sql As String)
        SqlStandIn.exec(db, sql)
    End Sub

    ''' <summary>
    ''' The first row's values as text ("" for NULL).
    ''' </summary>
    Private Shared Function Query(db As String, sql As String) As String()
        Using con As New SqlConnection(cAdo.makeConnectionString("127.0.0.1\SQLEXPRESS", db, False)), cmd As New SqlCommand(sql, con)
            con.Open()
            Using r = cmd.ExecuteReader()
                Assert.True(r.Read())
                Return Enumerable.Range(0, r.FieldCount).Select(Function(i) Convert.ToString(r(i))).ToArray
            End Using
        End Using
    End Function

    Private Shared Function Ctl(Of T As Control)(f As Form, name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Form, name As String)
        Ctl(Of Button)(f, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Types text into a cell as a user does: the cell is clicked (the grid takes the focus) and the
    ''' text typed, or the item picked, in its editor; the editor stays open.
    ''' </summary>
    Private Shared Sub Type(g As DataGridView, row As Integer, column As String, text As String)
        g.Focus()
        g.CurrentCell = g.Rows(row).Cells(column)
        If Not g.IsCurrentCellInEditMode Then g.BeginEdit(True)
        If TypeOf g.EditingControl Is ComboBox Then
            DirectCast(g.EditingControl, ComboBox).SelectedItem = text
        Else
            g.EditingControl.Text = text
        End If
    End Sub

    ''' <summary>
    ''' Clicks a button as the mouse does: the button takes the focus first.
    ''' </summary>
    Private Shared Sub Press(f As Form, name As String)
        Ctl(Of Button)(f, name).Focus()
        Ctl(Of Button)(f, name).PerformClick()
    End Sub
End Class
