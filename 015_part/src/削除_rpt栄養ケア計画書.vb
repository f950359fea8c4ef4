' Builds a printable nutrition care plan report from one plan data object, filling the shared page
' header and footer layout, text fields for author, user and dates, and three subreports. Two of
' the subreports are label/value tables made by コントロール1, and the middle one is rpt_s栄養ケア_テーブル
' built from the whole data object. The constructor places the remarks subreport just below the
' care table, and just before the detail section prints it is given the user-info subreport's left
' edge and width.
Imports FcReports
Imports FCLib.XMLutl
Imports FcReports.c印刷関連
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class 削除_rpt栄養ケア計画書
    Inherits FcReports.レポート_base

    Sub New(Optional ByRef データ As cデータ_サービス計画_栄養ケア計画_計画書 = Nothing, Optional ByRef 印刷オプション As cデータ_サービス計画_栄養ケア計画_計画書_印刷オプション = Nothing)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        If データ Is Nothing Then
            ' With no data only the designer layout is built, and the layout, header text and
            ' subreports stay unset.
            Return
        End If

        With データ
            Me.レイアウト = fcReport印刷.fcレポートレイアウト作成(" 栄養ケア計画書", fcReport印刷.fc_レイアウトパターン.ノーマル_なし)
            With Me.レイアウト
                .Txtヘッダ中央.Font = New Drawing.Font("ＭＳ ゴシック", 15)
                ' The "00" format pads to two digits, so plan number 3 prints as 計画書No：03.
                .Txtヘッダ右下.Text = $"計画書No：{データ.計画書番号.ToString("00")}"
                .Txtヘッダ右下.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
                .Txtヘッダ左下.Text = $"利用者名：{データ.利用者氏名}"
                .Txtフッタ右.Text = $"{データ.利用者氏名}：栄養ケア計画書"
            End With

            txt作成者.Text = mCashManager.Get職員情報(.作成者_職員コード).氏名
            txt氏名.Text = .利用者氏名
            lbl入所年月日.Text = FCLib.fc.d日付関係.和暦YMD(.入所日, True)
            lbl初回作成年月日.Text = FCLib.fc.d日付関係.和暦YMD(.初回作成日, True)
            lbl作成年月日.Text = FCLib.fc.d日付関係.和暦YMD(.作成変更日, True)

            ' The first table starts with one row and then gets two more, giving three label/value
            ' rows.
            Dim r1 As rpt_sテーブル_改ページ時ヘッダ再表示 = コントロール1(" 利用者および家族" & vbCrLf & " の意向", .利用者及び家族の意向)
            r1._AddRowデータ({" 解決すべき課題" & vbCrLf & " （ニーズ）", .解決すべき課題})
            r1._AddRowデータ({" 長期目標と期間", .長期目標と期間})
            sr_利用者情報.Report = r1

            Dim r2 As New rpt_s栄養ケア_テーブル(データ)
            sr_栄養ケア.Report = r2

            Dim r3 As rpt_sテーブル_改ページ時ヘッダ再表示 = コントロール1(" 特記事項", .特記事項)
            sr_備考.Report = r3
            ' Stacks the remarks subreport 0.001 below the care table's bottom so the two do not
            ' overlap.
            sr_備考.Top = sr_栄養ケア.Top + sr_栄養ケア.Height + 0.001

            If 印刷オプション IsNot Nothing Then
                With 印刷オプション
                End With
            End If

        End With

    End Sub

    ''' <summary>
    ''' Returns a one-row, two-column table report whose label column is 1.472441 wide and
    ''' left/middle aligned and whose text column is 5.598644 wide; rows start at 高さ but grow
    ''' automatically to fit long text.
    ''' </summary>
    Private Function コントロール1(ByVal 項目名 As String, ByVal 表示文字列 As String, Optional ByVal 高さ As Single = 0.5906) As FcReports.rpt_sテーブル_改ページ時ヘッダ再表示
        Dim レイアウト As New FcReports.c印刷関連.テーブル_レイアウト
        With レイアウト
            .行高さ_Detail = 高さ
            .行高さ_Auto = True
        End With
        With レイアウト.列情報_Detail
            Dim 横位置 As GrapeCity.ActiveReports.Document.Section.TextAlignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Left
            Dim 縦位置 As GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle
            .Add(New テーブル_レイアウト.列情報("項目名", 1.472441, 横位置, 縦位置))
            .Add(New テーブル_レイアウト.列情報("表示文字列", 5.598644))
        End With
        Dim dt As New DataTable
        With dt.Columns
            .Add("項目名")
            .Add("表示文字列")
        End With
        Dim dr As DataRow = dt.NewRow
        dr("項目名") = 項目名
        dr("表示文字列") = 表示文字列
        dt.Rows.Add(dr)
        コントロール1 = New FcReports.rpt_sテーブル_改ページ時ヘッダ再表示(dt, レイアウト)
    End Function

    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint
        'サブレポートの横幅サイズで調整
        sr_備考.Left = sr_利用者情報.Left
        ' Copying position and width keeps the remarks table aligned with the user information
        ' table above it.
        sr_備考.Width = sr_利用者情報.Width

    End Sub

End Class
