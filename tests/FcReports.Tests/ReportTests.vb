' Runs ActiveReports section reports fed from in-memory DataTables or hand-built rows and checks
' what each page prints, read back by control name through 印刷文字. The cases cover group footer
' totals, subreports stacked inside a group report, レポート_base's header, page numbers and
' trial-edition mark, a table subreport, PDF export and the 老健 income trend report.
' mBrivariaModule supplies the facility-name lookup that the trend report calls.
Imports Xunit
Imports System.Data
Imports System.IO
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class ReportTests

    ''' <summary>
    ''' Collects the Text of every item with the given name across all pages, in page order. There
    ''' is one entry for each printed instance, so the length shows how often a control printed.
    ''' </summary>
    Private Shared Function 印刷文字(rpt As SectionReport, 名前 As String) As List(Of String)
        Return rpt.Document.Pages.SelectMany(Function(p) p.AllItems).Where(Function(i) i.Name = 名前).Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub 事業所日報の集計_ユニットごとの行とグループフッターの合計()
        Dim dt As New DataTable
        For Each 列 In {"ユニット名", "在籍者男", "在籍者女", "在籍者計", "入所者計"}
            dt.Columns.Add(列)
        Next
        ' The group footer sums the string columns: 在籍者計 3+4 gives 7 and 入所者計 2+1 gives 3.
        dt.Rows.Add("東", "1", "2", "3", "2")
        dt.Rows.Add("西", "4", "0", "4", "1")
        Dim rpt As New rpt_s施設利用管理_事業所日報_集計(dt)

        rpt.Run()

        Assert.Equal({"東", "西"}, 印刷文字(rpt, "Txtユニット名"))
        Assert.Equal({"3", "4"}, 印刷文字(rpt, "Lbl在籍者計"))
        Assert.Equal({"7"}, 印刷文字(rpt, "Txt在籍者合計"))
        Assert.Equal({"3"}, 印刷文字(rpt, "Txt入所者合計"))
    End Sub

    <Fact>
    Public Sub モニタリング総括_グループのサブレポートに総括その他の行が分類ごとの欄で出る()
        Dim dt As New DataTable
        For Each 列 In {"タイトル", "分類", "総括_内容", "有無", "その他_内容"}
            dt.Columns.Add(列)
        Next
        dt.Rows.Add("総括", "0", "変化なし", "", "")
        dt.Rows.Add("その他", "1", "", "あり", "食事量が増えた")
        Dim その他 As New rpt_s施設計画書_モニタリング総括_総括その他 With {.DataSource = dt}
        Dim 満足度 As New rpt_s施設計画書_モニタリング総括_総括満足度("＋＋＋・・", "＋＋・・・")
        ' The satisfaction and その他 subreports are given, and the two Nothing slots leave the
        ' others out.
        Dim グループ As New rpt_s施設計画書_モニタリング総括_グループ(満足度, その他, Nothing, Nothing)

        グループ.Run()

        ' 帳票は上から順に並ぶ：満足度の行の下に総括の行（同じ高さに重ならない。満足度の見出しは明細より 0.1mm 高い）
        Dim 項目 = グループ.Document.Pages.Single().AllItems.ToList()
        Dim 満足度行 = 項目.Single(Function(i) i.Name = "txt本人_タイトル")
        Assert.InRange(項目.First(Function(i) i.Name = "txtタイトル").Y - (満足度行.Y + 満足度行.Height), -0.005!, 0.05!)

        Assert.True(グループ.isPut)
        Assert.Equal({"総括", "その他"}, 印刷文字(グループ, "txtタイトル"))
        ' A 分類 0 row fills the 総括 content column, and a 分類 1 row fills 有無 and 内容 instead.
        Assert.Equal({"変化なし"}, 印刷文字(グループ, "txt総括内容"))
        Assert.Equal({"あり"}, 印刷文字(グループ, "txt有無"))
        Assert.Equal({"食事量が増えた"}, 印刷文字(グループ, "txt内容"))
    End Sub

    ''' <summary>レイアウトで見出しと事業所名を持ち、明細に 1 列を出すだけの帳票</summary>
    Private Class 一覧帳票
        Inherits FcReports.レポート_base
        Public Sub New(行数 As Integer)
            Dim dt As New DataTable
            dt.Columns.Add("氏名")
            For i As Integer = 1 To 行数
                dt.Rows.Add("利用者" & i)
            Next
            DataSource = dt
            ' Half-unit margins and a detail one unit high make the 12 rows spill onto a second
            ' page.
            PageSettings.Margins = New Margins With {.Top = 0.5!, .Bottom = 0.5!, .Left = 0.5!, .Right = 0.5!}
            Dim 明細 As New Detail With {.Name = "Detail", .Height = 1}
            明細.Controls.Add(New TextBox With {.Name = "Txt氏名", .DataField = "氏名"})
            Sections.Add(明細)
            レイアウト = New FcReports.レポート_base.レポート_Baseレイアウト With {
                .ヘッダーレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_ヘッダーレイアウト.ノーマル_なし,
                .フッターレイアウト = FcReports.レポート_base.レポート_Baseレイアウト.em_フッターレイアウト.ノーマル_なし}
            レイアウト.Txtヘッダ中央.Text = "利用者一覧"
            レイアウト.Txtフッタ左.Text = "テスト事業所"
        End Sub
    End Class

    <Fact>
    Public Sub レポート_base_各ページにヘッダーの帳票名とページ番号()
        Dim rpt As New 一覧帳票(12)
        ' Is体験版 is shared, so it is reset here because the trial test sets it through another
        ' object.
        FcReports.レポート_base.Is体験版 = False

        rpt.Run()

        Assert.Equal(2, rpt.Document.Pages.Count)
        Assert.Equal({"利用者一覧", "利用者一覧"}, 印刷文字(rpt, "Txtヘッダ中央"))
        Assert.Equal({"1", "2"}, 印刷文字(rpt, "Txt現在ページ"))
        Assert.Equal({"2", "2"}, 印刷文字(rpt, "Txt最大ページ"))
        Assert.Equal(12, 印刷文字(rpt, "Txt氏名").Count)
        Assert.Empty(印刷文字(rpt, "体験版"))
    End Sub

    <Fact>
    Public Sub 体験版では各ページに体験版と出る()
        Dim rpt As New 一覧帳票(12)
        ' The preview is never attached to rpt, so the mark on rpt's pages comes from shared state
        ' that this constructor sets from 印刷_Is体験版.
        Dim プレビュー As New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.縦, "一覧", New FcReports.c印刷関連_定義 With {.印刷_Is体験版 = True}, False, False)

        rpt.Run()

        Assert.Equal({"体験版", "体験版"}, 印刷文字(rpt, "体験版"))
    End Sub

    <Fact>
    Public Sub 表のサブレポート_タイトルと見出しと追加した行()
        Dim dt As New DataTable
        dt.Columns.Add("氏名")
        dt.Columns.Add("部屋")
        Dim レイアウト As New FcReports.c印刷関連.テーブル_レイアウト With {.行高さ_タイトル = 0.2!, .行高さ_Head = 0.2!, .行高さ_Detail = 0.2!,
            .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報("□入所者", 2)}
        レイアウト.列情報_Head.Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("氏名", 1.3!))
        レイアウト.列情報_Detail.Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("氏名", 1.3!))
        レイアウト.列情報_Detail.Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("部屋", 0.6!))
        Dim 表 As New FcReports.rpt_sテーブル(dt, レイアウト)
        表._AddRowデータ("山田", "101")
        表._AddRowデータ("佐藤", "102")

        表.Run()

        Dim 文字 = 表.Document.Pages.Single().AllItems.Select(Function(i) i.Text).ToList()
        ' Items print in order: the title, the header row, then each added row's cells.
        Assert.Equal({"□入所者", "氏名", "山田", "101", "佐藤", "102"}, 文字)
    End Sub

    <Fact>
    Public Sub PDF出力_帳票のページをPDFファイルにする()
        Dim フォルダ = Path.Combine(Path.GetTempPath(), "FcReportsTests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(フォルダ)
        Try
            ' The file is named after the given title, and "/Count 2" in its page tree matches the
            ' report's two pages.
            Assert.True(FcReports.c印刷関連.PDF出力_呼び出し(New 一覧帳票(12), "一覧", フォルダ, False))

            Dim pdf = File.ReadAllText(Path.Combine(フォルダ, "一覧.pdf"))
            Assert.StartsWith("%PDF", pdf)
            Assert.Contains("/Count 2", pdf)
        Finally
            ' Finally deletes the temporary folder even when an assertion fails.
            Directory.Delete(フォルダ, True)
        End Try
    End Sub

    <Fact>
    Public Sub 事業収入推移表_老健_月の見出しとヘッダーの人数とフッターの対前年比と明細の平均()
        Dim dt As New DataTable
        dt.Columns.Add("入所短期区分", GetType(Integer))
        dt.Columns.Add("請求年月1", GetType(Date))
        dt.Columns.Add("請求年月2", GetType(Date))
        For Each 列 In {"介護_保険請求額1", "介護_保険請求額2", "介護_保険請求額合計", "介護_合計"}
            dt.Columns.Add(列, GetType(Integer))
        Next
        dt.Rows.Add(1, #4/1/2024#, #5/1/2024#, 12345, 0, 12345, 3000)
        dt.Rows.Add(1, #4/1/2024#, #5/1/2024#, 100, 200, 300, 0)
        Dim hd(2) As 事業収入推移表HDデータ, ft(2) As 事業収入推移表FTデータ
        ' Index 0 is never filled. Month totals are 10 and 21, which sum to 31 and average 15.5
        ' over the 2 months.
        hd(1).利用実人数 = 10 : hd(2).利用実人数 = 21
        ' Month 1 gives 1100/1000 = 110.0%. Month 2 has no previous-year total and prints blank,
        ' while the overall ratio (1100+500)/1000 gives 160.0%.
        ft(1).合計 = 1100 : ft(1).前年合計 = 1000 : ft(2).合計 = 500
        Dim 条件 As New Hashtable From {{"月数", 2}, {"対象期間開始", #4/1/2024#}, {"対象期間終了", #5/31/2024#}, {"集計日", #6/1/2024#}, {"印刷日付", #6/2/2024#}}
        Dim rpt As New rpt事業収入推移表_老健(条件, hd, ft) With {.DataSource = dt}

        rpt.Run()

        ' Month labels come from the period start, written with full-width digits.
        Assert.Equal({"４月", "５月"}, 印刷文字(rpt, "Lbl月1").Concat(印刷文字(rpt, "Lbl月2")))
        Assert.Equal({"31"}, 印刷文字(rpt, "Txt利用実人数合計"))
        Assert.Equal({"15.5"}, 印刷文字(rpt, "Txt利用実人数平均"))
        Assert.Equal({"110.0%"}, 印刷文字(rpt, "Txt対前年比1"))
        Assert.Equal({""}, 印刷文字(rpt, "Txt対前年比2"))
        Assert.Equal({"160.0%"}, 印刷文字(rpt, "Txt対前年比合計"))
        Assert.Equal({"12,345", "100"}, 印刷文字(rpt, "Txt介護_保険請求額1"))
        ' 介護_合計 is averaged over the 2 months: 3000 gives 1,500 and 0 gives 0.
        Assert.Equal({"1,500", "0"}, 印刷文字(rpt, "Txt介護_合計平均"))
    End Sub

End Class

''' <summary>事業収入推移表は事業所名をデータベースの自社情報から読む。テストではその読み出しの代わりに名前なしを返す。</summary>
Module mBrivariaModule
    ''' <summary>
    ''' Returning Nothing lets the report run without a database lookup for the name.
    ''' </summary>
    Function Get自社事業所名称() As String
        Return Nothing
    End Function
End Module
