' Builds the meal schedule report by filling its header and footer from the target date and the
' display settings, then passes the rows to a detail subreport. The constructor sets the title,
' office name, creator, print date and filter labels. It then creates the subreport with flags for
' floor or unit display and assigns the data list. A dictionary records the page number at each
' insert page. Keys follow call order, and callers read the dictionary back after printing.
Imports FCLib
Imports FCLib.fc

Public Class rpt食事予定表

    Private Const REPORT_NAME As String = "食事予定表"
    Private Const NORMAL_FONT_USED_LENGTH As Integer = 30
    Private Const SMALL_FONT_SIZE As Single = 6

    Dim _sashikomiDic As New Dictionary(Of Integer, Integer)

    Sub New(date対象日 As Date, 表示設定 As dlg日常業務_食事予定_設定_表示設定.DialogData, dataList As List(Of cデータ_食事予定表_印刷用))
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
        ' An empty login ID, or "admin" in any letter case, gets ten spaces instead of a staff
        ' name, so the creator label keeps a blank of fixed width.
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
            ' The width doubles in every search mode, even when the text below is not set.
            .Width = .Width * 2
            ' Only floor and unit modes write filter text here. Any other mode leaves the label's
            ' designer text as it is.
            Select Case 表示設定.Search_Mode
                Case dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.フロア, dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.ユニット
                    Me.textHeaderUpperLeft.Text = $"{表示設定.Search_Mode.ToString}:{String.Join("，", 表示設定.Search_CheckedList)}"
                    ' The length counts the whole label, mode name included. For example, 31
                    ' characters switch to the 6-point font, while 30 keep the designer size.
                    If Me.textHeaderUpperLeft.Text.Length > NORMAL_FONT_USED_LENGTH Then
                        Me.textHeaderUpperLeft.Font = New Font(Me.textHeaderUpperLeft.Font.Name, SMALL_FONT_SIZE, Me.textHeaderUpperLeft.Font.Style)
                    End If
            End Select
        End With

        Dim 利用者種別Text As String = en.Get入所区分Text(表示設定.Search_NyusyoKbn)
        ' Empty text for the admission category is treated as no filter and shown as "（すべて）".
        If String.IsNullOrEmpty(利用者種別Text) Then
            利用者種別Text = "（すべて）"
        End If
        With textHeaderUnderLeft
            .Width = .Width * 2

            Me.textHeaderUnderLeft.Text = $"{fc_.Get入所Or入居()}区分:{利用者種別Text} 氏名:{表示設定.Search_RiyosyaShimeiKana} 対象日:{d日付関係.和暦YMD(date対象日, False)} {d日付関係.曜日_カッコつき1文字(date対象日)}"
        End With

        ' Both flags compare the same mode value, so at most one of them is true.
        Dim isフロア表示 As Boolean = 表示設定.Search_Mode = dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.フロア
        Dim isユニット表示 As Boolean = 表示設定.Search_Mode = dlg日常業務_食事予定_設定_表示設定.EnumSearchMode.ユニット

        Me.sr_食事予定表.Report = New rpt_詳細_食事予定表(isフロア表示, isユニット表示)
        Me.sr_食事予定表.Report.DataSource = dataList

    End Sub

    ''' <summary>
    ''' 差し込みページを追加
    ''' </summary>
    Sub AddSashikomiDic()
        ' Keys run 0, 1, 2 in call order, and each value is the page number at the moment of the
        ' call. For example, calls made on pages 3 and 7 give {0:3, 1:7}.
        _sashikomiDic.Add(_sashikomiDic.Count, Me.PageNumber)
    End Sub
    ''' <summary>
    ''' 差し込みページを取得
    ''' </summary>
    ''' <returns></returns>
    Function GetSashikomiDic() As Dictionary(Of Integer, Integer)
        ' The live dictionary object is returned, so changes the caller makes show up in this
        ' report's later calls.
        Return _sashikomiDic
    End Function

End Class
