' Builds the meal count report with the same header, footer and filter-label steps as the meal
' schedule report. It then hands the count rows to its own detail subreport, along with flags for
' floor or unit display.
Imports FCLib
Imports FCLib.fc

Public Class rpt食数表

    Private Const REPORT_NAME As String = "食数表"
    Private Const NORMAL_FONT_USED_LENGTH As Integer = 30
    Private Const SMALL_FONT_SIZE As Single = 6

    Sub New(date対象日 As Date, 表示設定 As dlg日常業務_食事予定_設定_表示設定.DialogData, dataList As List(Of cデータ_食数表_印刷用))
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        'タイトル
        Me.textHeaderCenter.Text = REPORT_NAME
        '事業所名
        Me.textFooterLeft.Text = mCashManager.Get自社情報().事業所名称
        'フッター　ページ数タグ以外の項目
        Me.textFooterRight.Text = REPORT_NAME

        ' 印刷者　回答者
        Dim strShokuin氏名 As String
        ' Ten spaces stand in for the creator name when no login ID is set or the user is "admin"
        ' in any case, so the label width stays fixed.
        If String.IsNullOrEmpty(PropRes.LoginUserId) OrElse PropRes.LoginUserId.Equals("admin", StringComparison.OrdinalIgnoreCase) Then
            strShokuin氏名 = New String(" "c, 10)
        Else
            With mCashManager.Get職員情報(PropRes.LoginUserId)
                strShokuin氏名 = $"{ .Sei} { .Mei}"
            End With
        End If
        Me.textHeaderUpperRight.Text = $"作成者：{strShokuin氏名}"

        '印刷日と曜日
        Me.textHeaderUnderRight.Text = $"印刷日：{d日付関係.和暦YMD(Now, False)} {d日付関係.曜日_カッコつき1文字(Now)}"

        '条件を出す場所が広いようなので適宜調整
        With textHeaderUpperLeft
            ' The label is doubled in width whatever the mode, even though only floor and unit
            ' modes set its text.
            .Width = .Width * 2
            Select Case 表示設定.Search_Mode
                Case dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.フロア, dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.ユニット
                    Me.textHeaderUpperLeft.Text = $"{表示設定.Search_Mode.ToString}:{String.Join("，", 表示設定.Search_CheckedList)}"
                    ' When the joined mode and selection text is longer than 30 characters, the
                    ' label drops to a 6-point font. At exactly 30 it keeps the designer size.
                    If Me.textHeaderUpperLeft.Text.Length > NORMAL_FONT_USED_LENGTH Then
                        Me.textHeaderUpperLeft.Font = New Font(Me.textHeaderUpperLeft.Font.Name, SMALL_FONT_SIZE, Me.textHeaderUpperLeft.Font.Style)
                    End If
            End Select
        End With

        Dim 利用者種別Text As String = en.Get入所区分Text(表示設定.Search_NyusyoKbn)
        ' An empty category text means all categories and is printed as "（すべて）".
        If String.IsNullOrEmpty(利用者種別Text) Then
            利用者種別Text = "（すべて）"
        End If
        With textHeaderUnderLeft
            .Width = .Width * 2

            Me.textHeaderUnderLeft.Text = $"{fc_.Get入所Or入居()}区分:{利用者種別Text} 氏名:{表示設定.Search_RiyosyaShimeiKana} 対象日:{d日付関係.和暦YMD(date対象日, False)} {d日付関係.曜日_カッコつき1文字(date対象日)}"
        End With

        ' These flags come from the same mode value, so they are never both true. Other modes pass
        ' false for both.
        Dim isフロア表示 As Boolean = 表示設定.Search_Mode = dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.フロア
        Dim isユニット表示 As Boolean = 表示設定.Search_Mode = dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.ユニット

        ' The subreport receives the display flags before its data source is set.
        Me.sr_食数表.Report = New rpt_詳細_食数表(isフロア表示, isユニット表示)
        Me.sr_食数表.Report.DataSource = dataList

    End Sub

End Class
