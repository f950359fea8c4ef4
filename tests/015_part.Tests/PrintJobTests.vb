Imports System.IO
Imports Xunit

''' <summary>
''' Printing: a sheet's data entered or held, printed with the sheet's own print button to the default printer
''' (cups-pdf, which .ci/run sets up: a job of root lands as a PDF in ~/PDF), the PDF read with pdftotext.
''' </summary>
Public Class PrintJobTests
    Implements IDisposable
    ' The message boxes and dialogs shown: a preview prints its pages (the report preview by its 印刷; the GDI preview as
    ' its print button does on .NET, since Mono's does nothing, README) and closes; a dialog holding the button the test
    ' asks for presses it and closes; any other is answered with its accept button or else its first (OK, Yes, 印刷).
    Private mBoxes As New List(Of String)
    Private mAnswered As New HashSet(Of Form)
    Private mPress As String ' the name of a dialog's button that the test asks for
    Private mFill As Action(Of Form) ' what the test enters on that dialog before pressing it
    Private closer As New Timer With {.Interval = 200}
    Private Shared ReadOnly PdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
    Private mPdfsBefore As String()
    Private mPreview As Bitmap

    Private Sub Start(Optional seed As String = "")
        Dim ini = Path.Combine(Path.GetTempPath(), "015_part.Tests.ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & SqlStandIn.NewDatabase("FirstCareV7_特養", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [M_登録情報_職員] ([職員コード],[職員名称_姓],[職員名称_名],[有効フラグ]) Values ('S1',N'山田',N'花子','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY0001',N'佐藤',N'一郎','1')" & vbLf & seed) & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)
        fc_.s_DB名からエディションを再設定()
        fc_.__Isログインダイアログ表示済み = True
        fc_.Is体験版モード = True
        fc.IsUnitTesting = True
        If Run.メインフレームForm Is Nothing OrElse Run.メインフレームForm.IsDisposed Then Call New _fプログラム開始().Show()
        mCashManager.ReloadCashData(True)
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Threading.Thread.Sleep(2000) ' the cache's stamps are whole seconds, a save's stamp one second back: a user takes a moment
        Directory.CreateDirectory(PdfDir)
        mPdfsBefore = Directory.GetFiles(PdfDir, "*.pdf")
        closer.Enabled = True
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal AndAlso Not mAnswered.Contains(x)).ToList
                                        mAnswered.Add(f) ' a print runs its own dialogs inside this tick
                                        mBoxes.Add(If(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)), f.Text))
                                        Dim preview = TryCast(f, PrintPreviewDialog)
                                        Dim bar = If(TypeOf f Is FcReports.dプレビュー_ActiveReports, f.Controls.OfType(Of ToolStrip).FirstOrDefault, Nothing)
                                        Dim chosen = Buttons(f).FirstOrDefault(Function(b) mPress IsNot Nothing AndAlso b.Name = mPress)
                                        If preview IsNot Nothing Then
                                            Dim shown As New Printing.PreviewPrintController ' the first page as the preview draws it
                                            preview.Document.PrintController = shown
                                            preview.Document.Print()
                                            mPreview = New Bitmap(shown.GetPreviewPageInfo()(0).Image)
                                            Dim tools = preview.Controls.OfType(Of ToolBar).First ' its print button (Mono's tool bar)
                                            GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tools, {New ToolBarButtonClickEventArgs(tools.Buttons(0))})
                                            f.Close()
                                        ElseIf bar IsNot Nothing Then ' after this tick: its print dialog needs the timer
                                            f.BeginInvoke(Sub()
                                                              bar.Items.OfType(Of ToolStripItem).First(Function(i) i.Text = "印刷").PerformClick()
                                                              f.Close()
                                                          End Sub)
                                        ElseIf chosen IsNot Nothing Then ' after this tick too: its own dialogs need the timer
                                            f.BeginInvoke(Sub()
                                                              mFill?.Invoke(f)
                                                              chosen.PerformClick()
                                                              f.Close()
                                                          End Sub)
                                        Else
                                            Call If(TryCast(f.AcceptButton, Button), Buttons(f).First).PerformClick()
                                        End If
                                    Next
                                End Sub
    End Sub

    Private Shared Function Buttons(c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Control).SelectMany(Function(x) If(TypeOf x Is Button, {DirectCast(x, Button)}, Buttons(x)))
    End Function

    ''' <summary>Leaves the program as its start does, on the TOP screen.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        fc.IsUnitTesting = False
        RunTOP画面.Top画面_Show()
    End Sub

    Private Shared Function Open(Of T As Form)(major As en.タブボタン_番号, minor As en.タブシート_番号, Optional page As Integer = 0) As T
        Run.DispatchPage(major, minor, page)
        Application.DoEvents()
        Return CType(Run.クライアントForm, T)
    End Function

    ''' <summary>Clicks (the frame the tests start keeps its client forms hidden), then the main frame's timer ticks.</summary>
    Private Shared Sub Click(b As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>The page size (points) and text (pdftotext -layout) of the one PDF the printer made since the start.</summary>
    Private Function Printed() As (Width As Double, Height As Double, Text As String)
        Dim pdf As String = Nothing
        For i = 1 To 150
            Application.DoEvents()
            pdf = Directory.GetFiles(PdfDir, "*.pdf").Except(mPdfsBefore).SingleOrDefault
            If pdf IsNot Nothing AndAlso Shell("lpstat", "-o").Trim = "" Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.True(pdf IsNot Nothing, "no PDF; boxes: " & String.Join(" | ", mBoxes))
        Dim size = Shell("pdfinfo", pdf).Split({vbLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith("Page size:")).Split(" "c).Where(Function(w) IsNumeric(w)).Select(Function(w) Val(w)).ToArray
        Return (size(0), size(1), Shell("pdftotext", "-layout """ & pdf & """ -"))
    End Function

    Private Shared Function Shell(exe As String, args As String) As String
        Using p = Process.Start(New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out
        End Using
    End Function

    <Fact>
    Public Sub Plan1_PrintedLandscape_WithTheEnteredText()
        Start()
        Dim f = Open(Of f施設サービス計画書_計画書1)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_施設)
        Click(f.btn新規)
        f.txt居宅S計画1_意向.Text = "自宅に帰りたい"
        f.txt居宅S計画1_方針.Text = "歩行の練習を続ける"
        Click(f.btn保存)
        Click(f.btn印刷)
        Dim p = Printed()
        Assert.True(p.Width > p.Height, $"{p.Width} x {p.Height}")
        Assert.Contains("施設サービス計画書（１）", p.Text)
        Assert.DoesNotContain("（１）施設", p.Text) ' the dialog's plan title names the plan once
        Assert.Contains("佐藤", p.Text)
        Assert.Contains("自宅に帰りたい", p.Text)
        Assert.Contains("歩行の練習を続ける", p.Text)
        Assert.True(mPreview.Width > mPreview.Height, $"preview {mPreview.Size}") ' on landscape paper, as printed
        ' The preview (its page in 1/100 inch, the cells' 0.1 mm from a 10 mm margin) shows the text at the start of the
        ' 意向 cell: dark pixels there, not counting a frame's line across it.
        Dim c = m印刷処理.PrintDataListOfList(0).First(Function(x) x.Text1 = "自宅に帰りたい")
        Dim px = Function(v As Integer) CInt((100 + v) / 2.54)
        Dim xs = Enumerable.Range(px(c.left) + 3, 200), ys = Enumerable.Range(px(c.top) + 3, px(c.top + c.height) - px(c.top) - 6)
        Dim isDark = Function(x As Integer, y As Integer) mPreview.GetPixel(x, y).GetBrightness < 0.5
        Dim dark = ys.Where(Function(y) xs.Count(Function(x) isDark(x, y)) < 150).Sum(Function(y) xs.Where(Function(x) ys.Count(Function(y2) isDark(x, y2)) < ys.Count - 2).Count(Function(x) isDark(x, y)))
        Assert.True(dark > 20, $"{dark} dark pixels")
    End Sub

    ' 計画書(2): a 課題 with no heading prints under the heading's empty line; each text cell of a row shows inside its
    ' frame (Mono lays the empty line out some three lines high, so the 課題 could fall out of its row, on paper its last line too).
    <Fact>
    Public Sub Plan2_Printed_EachCellsTextInsideItsRow()
        Start("Insert Into [T_サービス計画_施設サービス計画_計画書1] ([更新キー],[FK_利用者],[FK_計画_基準],[計画書番号],[S計画変更日]) Values ('k1','KY0001',7,1,'2024-04-01')")
        Dim f = Open(Of f施設計画書_計画書2)(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_施設, 1)
        Dim rows = f.Pnl行.Controls.OfType(Of My施設計画書_計画書2_行).ToArray
        rows(0).ttb居宅_計画書2_課題.Text = "歩きたい" & vbCrLf & "一人で"
        rows(1).cmb課題見出し.ComboBox1.Text = "移動"
        rows(1).ttb居宅_計画書2_課題.Text = "転ばない"
        Click(f.btn保存)
        Click(f.btn印刷)
        Assert.Contains("一人で", Printed().Text)
        ' In the preview: dark pixels inside the frame, none on the two pixel rows above its bottom line.
        Dim px = Function(v As Integer) CInt((100 + v) / 2.54)
        Dim page = m印刷処理.PrintDataListOfList(0)
        Dim tops = page.Where(Function(c) (c.Text1 & "").Contains("歩きたい") OrElse (c.Text1 & "").StartsWith("移動")).Select(Function(c) c.top).ToArray
        Assert.Equal(2, tops.Length)
        Assert.All(page.Where(Function(c) tops.Contains(c.top) AndAlso (c.Text1 & "").Trim <> ""),
                   Sub(c)
                       Dim xs = Enumerable.Range(px(c.left) + 3, px(c.left + c.width) - px(c.left) - 6), bottom = px(c.top + c.height)
                       Dim darkAt = Function(y As Integer) xs.Count(Function(x) mPreview.GetPixel(x, y).GetBrightness < 0.5)
                       Assert.True(Enumerable.Range(px(c.top) + 3, bottom - px(c.top) - 6).Sum(darkAt) > 20, c.Text1)
                       Assert.True(darkAt(bottom - 3) + darkAt(bottom - 2) = 0, c.Text1)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TransportList_ListsTheDaysAdmission_AndPrintsIt()
        Dim today = Date.Today.ToString("yyyy-MM-dd")
        Start("Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[開始日],[開始時刻],[終了日],[終了時刻],[FK_利用者],[予約確定フラグ],[利用形態],[FK_送迎_入所]) Values ('101.1','" & today & "','10:30','" & Date.Today.AddDays(30).ToString("yyyy-MM-dd") & "','',N'KY0001','1',N'入所',1)" & vbLf &
              "Insert Into [T_施設利用管理_送迎情報] ([PK_送迎],[送迎区分],[FK_利用者],[運転手職員コード],[送迎時メモ]) Values (1,1,'KY0001','S1',N'車椅子で乗車')" & vbLf &
              "Insert Into [M_登録情報_部屋] ([コード],[棟名],[部屋名称],[人数],[ベッド区分1]) Values ('101',N'本館',N'101号室',1,'A')")
        Dim f = Open(Of f施設利用管理_送迎一覧)(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_送迎管理)
        ' The grid's row as the user sees it.
        Assert.Equal({"佐藤 一郎|101号室|10:30|山田 花子|車椅子で乗車"}, f.view送迎.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", {"表示用_利用者名", "表示用_部屋", "表示用_入退所時刻", "表示用_運転手", "表示用_送迎時メモ"}.Select(Function(c) r.Cells(c).FormattedValue))).ToArray)
        Click(f.btn印刷)
        Dim p = Printed()
        Assert.True(p.Width > p.Height, $"{p.Width} x {p.Height}")
        Assert.Contains("佐藤 一郎", p.Text)
        Assert.Contains("車椅子で乗車", p.Text)
    End Sub

    ''' <summary>The statistics dialog opened by 利用者情報 一覧's 統計情報, then its own 入退所者一覧表 button.</summary>
    <Fact>
    Public Sub Statistics_AdmissionsOfLastMonth_PrintedFromTheStatisticsDialog()
        Dim day = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(-1).AddDays(4)
        Start("Insert Into [T_利用者情報_入退所管理] ([FK_利用者],[氏名],[入所日],[入所前の状況]) Values ('KY0001',N'佐藤 一郎','" & day.ToString("yyyy/MM/dd") & "',N'2.医療機関入院')")
        mPress = "BtnNyutaishoIchiran" ' its period dialog opens on last month
        Click(Open(Of f利用者_一覧)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧).btn統計情報)
        Dim p = Printed()
        Assert.Contains("佐藤 一郎", p.Text)
        Assert.Contains("医療機関入院", p.Text)
    End Sub

    ''' <summary>食事_入浴 page 0: a 食事箋 entered and saved, then printed with the sheet's 印刷 (off until it is saved).</summary>
    <Fact>
    Public Sub MealPrescription_Saved_PrintedWithItsValues()
        Start()
        Dim f = Open(Of fV4_予定管理_食事管理情報)(en.タブボタン_番号.施設予定管理, en.タブシート_番号.施設予定管理_食事_入浴)
        Click(f.btn新規)
        Assert.False(f.btn印刷.Enabled)
        f.RadioButton17.Checked = True
        f.TextBox1.Text = "刻み食で提供"
        Click(f.btn保存)
        Assert.True(f.btn印刷.Enabled)
        Click(f.btn印刷)
        Dim p = Printed()
        Assert.Contains("食事箋", p.Text)
        Assert.Contains("佐藤", p.Text)
        Assert.Contains("全粥", p.Text)
        Assert.Contains("刻み食で提供", p.Text)
    End Sub

    ''' <summary>利用者情報 → 認定調査: a survey entered and saved, printed with the sheet's 印刷 (概況, 基本調査, 特記事項).</summary>
    <Fact>
    Public Sub CareLevelSurvey_Saved_PrintedWithItsValues()
        Start()
        Dim f = Open(Of f認定調査)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_認定調査)
        Click(f.btn新規)
        CType(f.項目("作成年月日"), MyDate)._My日付 = #2024/05/01#
        f.項目("P11_実施場所").Text = "自宅訪問"
        f.項目("K1_1_特記").Text = "右手に麻痺"
        Click(f.btn保存)
        f.lst行.SelectedIndex = 0
        Click(f.btn印刷)
        Dim p = Printed()
        Assert.Contains("自宅訪問", p.Text)
        Assert.Contains("右手に麻痺", p.Text)
        ' Page 1's table Ⅲ: each count (月 回) overlays its service's box (右0), so the right-hand services' texts stand inside the page.
        Assert.All(m印刷処理.PrintDataListOfList(0).Where(Function(c) c.Text1 <> ""), Sub(c) Assert.InRange(c.left + c.width, 0, m印刷処理.PrintableSize.Width))
    End Sub

    ''' <summary>施設利用管理 → 一覧 → 待機者優先一覧: 印刷 with nobody listed says so; the applicants shown (those with
    ''' entries missing too, as asked), printed with their scores.</summary>
    <Fact>
    Public Sub WaitingPriorityList_PrintsTheApplicantsListed()
        Start("Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[性別],[有効フラグ]) Values ('KY0002',N'鈴木',N'和子',N'女','1')" & vbLf &
              "Insert Into [T_施設利用管理_利用申込み] ([FK_利用者],[申込み番号],[申込み日],[希望サービス],[申込み状態],[点数データ_評価基準点数],[点数データ_愛媛県新居浜市準拠_介護度]) Values " &
              "('KY0001',1,'2026-01-05',N'5',N'面談待ち',42,N'要介護３'), ('KY0002',1,'2026-02-05',N'5',N'判定会待ち',57,N'要介護４')")
        Dim f = Open(Of f施設管理_待機者優先_一覧)(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_一覧, 4)
        Click(f.btn印刷)
        Assert.Contains("印刷するデータがありません。", mBoxes)
        f.chk未入力有りの待機者は表示する.Checked = True
        Assert.Equal(2, f.My一覧SelectList1.List.Count)
        Click(f.btn印刷)
        Dim p = Printed()
        Assert.True(p.Width > p.Height, $"{p.Width} x {p.Height}")
        Assert.Contains("鈴木 和子", p.Text)
        Assert.Contains("57点", p.Text)
        Assert.Contains("要介護４", p.Text)
        Assert.Contains("佐藤 一郎", p.Text)
        Assert.Contains("42点", p.Text)
    End Sub

    Private Const Resident As String = "Update [M_利用者_個人] Set [姓_ﾌﾘｶﾞﾅ] = N'ｻﾄｳ', [住所_郵便番号] = '100-0001', [住所_都道府県] = N'東京都', [住所_市区町村] = N'千代田区', [住所_その他] = N'千代田1-1', [電話番号] = '03-1111-2222', [連絡先1_氏名] = N'佐藤 花子', [連絡先1_関係] = N'長女' Where [PK_利用者] = 'KY0001'"

    ''' <summary>
    ''' 利用者情報 一覧's 宛名ラベル印刷: its OK with no resident ticked says so and prints nothing; with this month's residents
    ''' ticked by its own 全員にチェックを入れる, the resident's label (the billing addressee is the resident).
    ''' </summary>
    <Fact>
    Public Sub AddressLabels_OfThisMonthsResidents_AfterOkWithNoneTicked()
        Start(Resident & vbLf & "Insert Into [M_登録情報_部屋] ([コード],[棟コード],[棟名],[部屋名称],[人数]) Values ('1010','0',N'本館',N'101号室',1)" & vbLf &
              "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[開始日],[終了日],[FK_利用者],[予約確定フラグ],[利用形態]) Values ('1010','" & Date.Today.AddDays(-40).ToString("yyyy-MM-dd") & "','" & Date.Today.AddDays(40).ToString("yyyy-MM-dd") & "',N'KY0001','1',N'入所')")
        Dim f = Open(Of f利用者_一覧)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧)
        mPress = "OK_Button"
        Click(f.btn宛名ラベル印刷)
        Assert.Contains("印刷対象利用者が選択されていません。", mBoxes)
        Assert.Empty(Directory.GetFiles(PdfDir, "*.pdf").Except(mPdfsBefore))
        mFill = Sub(d) Click(DirectCast(d, d宛名ラベル印刷).btnSelect)
        Click(f.btn宛名ラベル印刷)
        Dim p = Printed()
        Assert.Contains("〒100-0001", p.Text)
        Assert.Contains("千代田区千代田", p.Text)
        Assert.Contains("佐藤 一郎 様", p.Text)
    End Sub

    ''' <summary>利用者台帳 with the resident picked in the side list: that resident's page, the register's title and its 基本 data.</summary>
    <Fact>
    Public Sub Register_OfTheResidentPicked_WithItsCertificateAndContact()
        Start(Resident & vbLf & "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY0002',N'鈴木',N'二郎','1')" & vbLf &
              "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('KY0001','131003','0000000007',N'要介護３','2020-01-01','2099-12-31')")
        Click(Open(Of f利用者_一覧)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧).btn利用者台帳)
        Dim d = DirectCast(Run.クライアントForm, d利用者台帳印刷)
        mFirstCare_共通情報.Selected利用者Key = "KY0001"
        Run.クライアントClass.カテゴリ別共通リスト_Click("KY0001")
        Click(d.OK_Button)
        Dim p = Printed()
        Assert.Contains("利用者台帳", p.Text)
        Assert.Contains("佐藤 一郎", p.Text)
        Assert.Contains("03-1111-2222", p.Text)
        Assert.Contains("0000000007", p.Text)
        Assert.Contains("要介護３", p.Text)
        Assert.Contains("佐藤 花子（長女）", p.Text)
        Assert.DoesNotContain("鈴木", p.Text)
    End Sub

    ''' <summary>被保険者証一覧印刷 in insured number order, the invalid residents left out: a row per card: 田中's old card, 佐藤's, 田中's new one.</summary>
    <Fact>
    Public Sub CertificateList_InInsuredNumberOrder_WithoutTheInvalid()
        Dim card = "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[要介護状態区分等],[認定の有効期間_開始],[認定の有効期間_終了]) Values "
        Start(Resident & vbLf & "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_ﾌﾘｶﾞﾅ],[有効フラグ]) Values ('KY0002',N'鈴木',N'二郎',N'ｽｽﾞｷ','0'), ('KY0003',N'田中',N'三郎',N'ﾀﾅｶ','1')" & vbLf &
              card & "('KY0001','131003','0000000002',N'要介護３','2024-04-01','2099-12-31')" & vbLf & card & "('KY0002','131003','0000000001',N'要介護１','2024-04-01','2099-12-31')" & vbLf &
              card & "('KY0003','131003','0000000003',N'要介護２','2024-04-01','2099-12-31')" & vbLf & card & "('KY0003','131003','0000000000',N'要介護２','2022-04-01','2024-03-31')")
        mPress = "OK_Button"
        mFill = Sub(d)
                    DirectCast(d, d被保険者証一覧印刷).RadioButton2.Checked = True
                    DirectCast(d, d被保険者証一覧印刷).chk無効利用者を印刷しない.Checked = True
                End Sub
        Click(Open(Of f利用者_一覧)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧).btn被保険者証一覧印刷)
        Dim p = Printed()
        Assert.Contains("被保険者証一覧", p.Text)
        Assert.DoesNotContain("鈴木", p.Text)
        Assert.Contains("要介護３", p.Text)
        Dim at = Function(x As String) p.Text.IndexOf(x)
        Assert.True(0 <= at("0000000000") AndAlso at("0000000000") < at("佐藤 一郎") AndAlso at("佐藤 一郎") < at("0000000003"), p.Text)
    End Sub
    Private Const NotesSeed = "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('KY0002',N'鈴木',N'次郎','1')" & vbLf &
        "Insert Into [T_利用者情報_注意事項] ([FK_利用者],[Seq番号],[年月日],[分類],[内容]) Values ('KY0001',1,'2026-04-01',N'食事',N'刻み食にする'), ('KY0001',2,'2026-05-02',N'服薬',N'朝食後に降圧剤'), ('KY0002',1,'2026-04-03',N'入浴',N'シャワー浴のみ')"

    ''' <summary>利用者情報 一覧's 注意事項一覧: its dialog, on its 全利用者一括印刷 though a resident is selected, answered with 印刷; each resident's notes, newest first.</summary>
    <Fact>
    Public Sub Notes_OfAllResidents_PrintedNewestFirst_FromTheList()
        Start(NotesSeed)
        Click(Open(Of f利用者_一覧)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_一覧).btn注意事項印刷)
        Dim p = Printed()
        For Each s In {"注意事項一覧", "佐藤 一郎", "作成者", "1ページ", "2026/05/02", "服薬", "鈴木 次郎", "シャワー浴のみ"}
            Assert.Contains(s, p.Text)
        Next
        Assert.InRange(p.Text.IndexOf("朝食後に降圧剤"), 0, p.Text.IndexOf("刻み食にする"))
    End Sub

    ''' <summary>利用者情報 → 注意事項's 印刷: its dialog opens on the sheet's resident (利用者指定印刷), answered with 印刷; his notes alone.</summary>
    <Fact>
    Public Sub Notes_OfTheSheetsResident_Printed_FromTheNotesSheet()
        Start(NotesSeed)
        Click(Open(Of f利用者_注意事項)(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_注意事項).btn印刷)
        Dim p = Printed()
        Assert.Contains("朝食後に降圧剤", p.Text)
        Assert.DoesNotContain("シャワー浴のみ", p.Text)
    End Sub

    ''' <summary>入所判定 会議録's 印刷: dlg判定会議事録印刷 (a name of six characters warned of) answered, the meeting shown printed.</summary>
    <Fact>
    Public Sub Minutes_OfTheMeetingShown_PrintedWithTheApprovalNames()
        Start("Insert Into [T_施設利用管理_判定会議事録] ([判定会実施日],[判定会実施_開始時間],[判定会実施_終了時間],[判定会実施_場所],[判定会実施_出席者],[判定会実施_議事要約]) Values ('2026-04-10','2099-01-01 13:00','2099-01-01 14:30',N'第一会議室',N'施設長、看護師',N'待機者二名を審議した')" & vbLf &
              "Insert Into [T_施設利用管理_利用申込み] ([FK_利用者],[利用者_氏名],[利用者_フリガナ],[判定会実施日],[判定会実施_判定結果],[判定会実施_結論]) Values ('KY0001',N'佐藤 一郎',N'サトウ','2026-04-10',N'入所可',N'早期入所が望ましい')" & vbLf &
              "Update [M_初期値情報] Set [議事録印刷時_判定会メンバー1] = N'山田花子施設長', [議事録印刷時_判定会メンバー10] = N'森三郎'")
        mPress = "OK_Button" ' its warning opens from the button
        Click(Open(Of f施設管理_入所判定_議事録)(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_入所判定管理, 2).btn印刷)
        Dim p = Printed()
        Assert.Contains(mBoxes, Function(b) b.Contains("承認欄に６文字以上が指定されています。 - 山田花子施設長"))
        For Each s In {"入所判定会議事録", "13:00～14:30", "第一会議室", "施設長、看護師", "待機者二名を審議した", "佐藤 一郎", "入所可", "早期入所が望ましい", "判定会承認欄1", "判定会承認欄10", "森三郎"}
            Assert.Contains(s, p.Text)
        Next
        Assert.Matches("山田花子施\s", p.Text) ' the first five characters
    End Sub

    ''' <summary>統計情報's 年齢階層別 and 在所期間別 dialogs: a band width (階層範囲) of 0 is refused at OK with its message, so no report is made.</summary>
    <Fact>
    Public Sub Statistics_BandWidthZero_RefusedAtOK()
        Start()
        Dim age As New d年齢階層別利用状況表印刷, stay As New d在所期間別利用状況表印刷
        age.Show() : stay.Show()
        age.TxtHani.Text = "0" : Click(age.OK_Button)
        stay.TxtHani.Text = "0" : Click(stay.OK_Button)
        Assert.Null(age.Get出力条件())
        Assert.Null(stay.Get出力条件())
        Assert.Equal({"階層範囲には1以上の値を入力してください。", "階層範囲には1以上の値を入力してください。"}, mBoxes)
        age.Close() : stay.Close()
    End Sub
End Class
