' Builds a table subreport in code from a テーブル_レイアウト. A header section holds the optional title
' row above one row of column heads, and a Detail section holds one bound text box per detail
' column. The protected constructor takes the header section, so the base class passes a
' ReportHeader printed once and the subclass passes a GroupHeader repeated on each page. Rows come
' from the DataTable that is also the DataSource, so rows added through _AddRowデータ before the run
' are printed.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports テーブル_レイアウト = FcReports.c印刷関連.テーブル_レイアウト

''' <summary>
''' 表のサブレポート：データテーブルの 1 行を明細 1 行に、列情報_Detail の各列をその名前の列に結び付けて印刷する。
''' タイトルと列見出し（列情報_Head）は表の上に 1 度だけ印刷する。
''' </summary>
Public Class rpt_sテーブル
    Inherits SectionReport

    Private ReadOnly データ As DataTable

    Public Sub New(データ As DataTable, レイアウト As テーブル_レイアウト)
        Me.New(データ, レイアウト, New ReportHeader With {.Name = "ReportHeader"})
    End Sub

    Protected Sub New(データ As DataTable, レイアウト As テーブル_レイアウト, ヘッダ As Section)
        Me.データ = データ
        ' The same table is kept in データ so that _AddRowデータ adds to the rows the report reads.
        Me.DataSource = データ
        Dim 上 As Single = 0
        ' Without a title the column heads start at the top.
        If レイアウト.タイトル IsNot Nothing Then
            ヘッダ.Controls.Add(セル(レイアウト.タイトル, 0, 上, レイアウト.行高さ_タイトル, レイアウト.タイトル.名前))
            上 += レイアウト.行高さ_タイトル
        End If
        Dim 左 As Single = 0
        For Each 列 In レイアウト.列情報_Head
            ヘッダ.Controls.Add(セル(列, 左, 上, レイアウト.行高さ_Head, 列.名前))
            左 += 列.幅
        Next
        ' Title 0.3 plus heads 0.25 gives a header 0.55 high; with no title and no heads the
        ' height is 0.
        If レイアウト.列情報_Head.Count > 0 Then 上 += レイアウト.行高さ_Head
        ヘッダ.Height = 上

        Dim 明細 As New Detail With {.Name = "Detail", .Height = レイアウト.行高さ_Detail, .CanGrow = レイアウト.行高さ_Auto}
        左 = 0
        For Each 列 In レイアウト.列情報_Detail
            ' Detail cells start at Top 0 and carry no fixed text; their value comes from
            ' DataField.
            Dim txt = セル(列, 左, 0, レイアウト.行高さ_Detail, "")
            txt.DataField = 列.名前
            ' With 行高さ_Auto both the cell and the Detail can grow, so a long value makes the whole
            ' row taller.
            txt.CanGrow = レイアウト.行高さ_Auto
            明細.Controls.Add(txt)
            左 += 列.幅
        Next
        ' Print width follows the detail columns only: widths 1, 2 and 0.5 give 3.5.
        Me.PrintWidth = 左
        Me.Sections.Add(ヘッダ)
        Me.Sections.Add(明細)
    End Sub

    Private Shared Function セル(列 As テーブル_レイアウト.列情報, 左 As Single, 上 As Single, 高さ As Single, 文字 As String) As TextBox
        Dim txt As New TextBox With {.Name = 列.名前, .Text = 文字, .Left = 左, .Top = 上, .Width = 列.幅, .Height = 高さ,
            .Alignment = 列.横位置, .VerticalAlignment = 列.縦位置, .CharacterSpacing = 列.文字間隔, .LineSpacing = 列.行間隔, .Padding = 列.余白}
        If 列.フォント IsNot Nothing Then txt.Font = 列.フォント
        If 列.枠線 IsNot Nothing Then
            txt.Border = 列.枠線
        Else
            ' A cell with no given border gets a solid line on its default border.
            txt.Border.Style = BorderLineStyle.Solid
        End If
        Return txt
    End Function

    ''' <summary>
    ''' 1 行追加する。値はデータテーブルの列の順に並べる。
    ''' </summary>
    Public Sub _AddRowデータ(ParamArray 値() As String)
        データ.Rows.Add(値)
    End Sub

End Class

''' <summary>
''' 表のサブレポート：改ページしたときはタイトルと列見出しを新しいページの先頭にもう一度印刷する。
''' </summary>
Public Class rpt_sテーブル_改ページ時ヘッダ再表示
    Inherits rpt_sテーブル

    Public Sub New(データ As DataTable, レイアウト As テーブル_レイアウト)
        ' RepeatStyle.OnPage makes this header print again at the top of each new page.
        MyBase.New(データ, レイアウト, New GroupHeader With {.Name = "GroupHeader1", .RepeatStyle = RepeatStyle.OnPage})
    End Sub

End Class
