' Fills a report's header fields from a nutrition-care plan record, with dates in Japanese era
' format, then gives the report a one-row data source.
Imports FCLib.fc
Imports FCLib.fc.d日付関係

Public Class rpt_s栄養ケア_利用者基本

    Public Sub New(Optional ByRef データ As cデータ_サービス計画_栄養ケア計画_計画書 = Nothing, Optional ByRef 印刷オプション As cデータ_サービス計画_栄養ケア計画_計画書_印刷オプション = Nothing)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If データ Is Nothing Then Exit Sub

        With データ
            txt作成者.Text = mCashManager.Get職員情報(.作成者_職員コード).氏名
            ' The font is computed from the text already assigned, so it must follow the Text
            ' assignment.
            txt作成者.Font = rpt栄養ケア計画書_base.getLabel(txt作成者, txt作成者.Text, 10, 9, 25)
            txt氏名.Text = .利用者氏名
            txt氏名.Font = rpt栄養ケア計画書_base.getLabel(txt氏名, txt氏名.Text, 12, 10, 25)
            lbl入所年月日.Text = 和暦YMD(.入所日, True)
            lbl初回作成年月日.Text = 和暦YMD(.初回作成日, True)
            lbl作成年月日.Text = 和暦YMD(.作成変更日, True)
        End With


        ' The fields are set directly, so a single blank row is bound only to give the report one
        ' record.
        Dim tab As New System.Data.DataTable
        tab.Columns.Add("")
        tab.Rows.Add(tab.NewRow)
        Me.DataSource = tab

    End Sub

End Class
