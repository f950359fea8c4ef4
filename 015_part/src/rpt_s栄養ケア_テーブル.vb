' Builds a report section with three subreport tables of short-term goal rows, one for each
' category: meals and nutrition supply, diet counselling, and multidisciplinary problem solving.
' The constructor gives each subreport a table from コントロール2, which sets up five columns and fills
' them from the class-level row list for that category. At print time, Detail_BeforePrint
' stretches each label box to its subreport's height.
Imports FcReports
Imports FcReports.c印刷関連
Imports GrapeCity.ActiveReports.Document.Section

Public Class rpt_s栄養ケア_テーブル
    Public Sub New(Optional ByRef データ As cデータ_サービス計画_栄養ケア計画_計画書 = Nothing)

        InitializeComponent()

        ' Each category gets its own new table, so rows from one category never appear in another.
        Me.rpt_s項目1.Report = コントロール2(cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養補給__食事)
        Me.rpt_s項目2.Report = コントロール2(cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談)
        Me.rpt_s項目3.Report = コントロール2(cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など)

    End Sub

    Private Function コントロール2(ByVal 分類 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類) As rpt_sテーブル_改ページ時ヘッダ再表示

        Dim 印刷レイアウト = New テーブル_レイアウト With {.行高さ_Detail = 0.1968504, .行高さ_Auto = True}
        With 印刷レイアウト.列情報_Detail
            Dim 横位置 As TextAlignment = TextAlignment.Right
            Dim 縦位置 As VerticalTextAlignment = VerticalTextAlignment.Middle
            Dim 枠線 As New GrapeCity.ActiveReports.Border
            枠線.Style = GrapeCity.ActiveReports.BorderLineStyle.None
            Dim フォント As New Font("ＭＳ ゴシック", 8)
            Dim 余白 As New GrapeCity.ActiveReports.PaddingEx(0, 0, 0, 5)
            ' The column widths add up to 6.75 (1.152756 + 3.931102 + 0.8448822 + 0.4106299 × 2).
            .Add(New テーブル_レイアウト.列情報("短期目標と期間", 1.152756, TextAlignment.Left, VerticalTextAlignment.Top, Nothing, 2, 0, 枠線, 余白))
            .Add(New テーブル_レイアウト.列情報("栄養ケアの具体的内容", 3.931102, TextAlignment.Left, VerticalTextAlignment.Top, Nothing, 2, 0, 枠線, 余白))
            .Add(New テーブル_レイアウト.列情報("担当者", 0.8448822, TextAlignment.Left, VerticalTextAlignment.Top, フォント, 1, 0, 枠線, 余白))
            .Add(New テーブル_レイアウト.列情報("頻度", 0.4106299, TextAlignment.Left, VerticalTextAlignment.Top, フォント, 1, 0, 枠線, 余白))
            .Add(New テーブル_レイアウト.列情報("期間", 0.4106299, TextAlignment.Left, VerticalTextAlignment.Top, フォント, 1, 0, 枠線, 余白))

        End With

        ' These column names match the layout columns in the same order, and _AddRowデータ below
        ' passes its values in that order.
        Dim データテーブル As New DataTable
        With データテーブル.Columns
            .Add("短期目標と期間")
            .Add("栄養ケアの具体的内容")
            .Add("担当者")
            .Add("頻度")
            .Add("期間")
        End With

        コントロール2 = New rpt_sテーブル_改ページ時ヘッダ再表示(データテーブル, 印刷レイアウト)

        ' If the list for this category is empty, the table has no data rows.
        For Each 行データ_短期目標 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標 In cデータ_サービス計画_栄養ケア計画_計画書.行データ_リスト(分類)

            With 行データ_短期目標

                Dim 分類名2 = ""

                Select Case en.StringToenum(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類)(.分類, True)
                    Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談
                    Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など
                    Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養補給__食事
                End Select

                コントロール2._AddRowデータ(.短期目標と期間, .栄養ケアの具体的内容, .担当者, .頻度, .期間)

            End With

        Next

    End Function

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

        ' Labels only ever grow: a 0.5 label next to a 1.2 subreport becomes 1.2, but a taller
        ' label keeps its height.
        If Me.Txt項目名１.Height > Me.rpt_s項目1.Height Then
        Else
            Me.Txt項目名１.Height = Me.rpt_s項目1.Height
        End If

        If Me.Txt項目名2.Height > Me.rpt_s項目2.Height Then
        Else
            Me.Txt項目名2.Height = Me.rpt_s項目2.Height
        End If

        If Me.Txt項目名3_2.Height > Me.rpt_s項目3.Height Then
        Else
            ' The third category has two label boxes, and both take the subreport's height, but
            ' only when Txt項目名3_2 is not already taller.
            Me.Txt項目名3_2.Height = Me.rpt_s項目3.Height
            Me.Txt項目名3_1.Height = Me.rpt_s項目3.Height
        End If

    End Sub

End Class
