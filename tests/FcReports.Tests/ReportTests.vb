Imports Xunit
Imports System.Data
Imports System.IO
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class ReportTests

    Private Shared Function 印刷文字(rpt As SectionReport, 名前 As String) As List(Of String)
        Return rpt.Document.Pages.SelectMany(Function(p) p.AllItems).Where(Function(i) i.Name = 名前).Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub 事業所日報の集計_ユニットごとの行とグループフッターの合計()
        Dim dt As New DataTable
        For Each 列 In {"ユニット名", "在籍者男", "在籍者女", "在籍者計", "入所者計"}
            dt.Columns.Add(列)
        Next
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
        Dim グループ As New rpt_s施設計画書_モニタリング総括_グループ(Nothing, その他, Nothing, Nothing)

        グループ.Run()

        Assert.True(グループ.isPut)
        Assert.Equal({"総括", "その他"}, 印刷文字(グループ, "txtタイトル"))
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
        Assert.Equal({"□入所者", "氏名", "山田", "101", "佐藤", "102"}, 文字)
    End Sub

    <Fact>
    Public Sub PDF出力_帳票のページをPDFファイルにする()
        Dim フォルダ = Path.Combine(Path.GetTempPath(), "FcReportsTests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(フォルダ)
        Try
            Assert.True(FcReports.c印刷関連.PDF出力_呼び出し(New 一覧帳票(12), "一覧", フォルダ, False))

            Dim pdf = File.ReadAllText(Path.Combine(フォルダ, "一覧.pdf"))
            Assert.StartsWith("%PDF", pdf)
            Assert.Contains("/Count 2", pdf)
        Finally
            Directory.Delete(フォルダ, True)
        End Try
    End Sub

End Class
