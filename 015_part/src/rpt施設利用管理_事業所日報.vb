' Builds a daily facility report from an optional aggregate table and an optional daily-record
' object. The aggregate table feeds the summary subreport. The record fills the header labels and
' gives one table subreport to each admission, discharge, outing or overnight category that has
' rows. Each empty category is hidden, and every control below it is moved up by Control_Top変更 to
' close the gap. The record also fills free-text and labelled-row subreports, built by コントロール1 and
' コントロール2. Those are one-row tables whose column names must match their layout.
Imports FCLib.fc

Public Class rpt施設利用管理_事業所日報

#Region "レポート作成"

    '引数をオプション引数に
    Public Sub New(Optional c施設利用管理_事業所日報 As cデータ_施設利用管理_事業所日報 = Nothing _
                    , Optional 集計結果テーブル As DataTable = Nothing)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。


        If 集計結果テーブル IsNot Nothing Then
            ' The same table goes to the summary subreport's constructor and is also set as its
            ' DataSource.
            sr集計.Report = New rpt_s施設利用管理_事業所日報_集計(集計結果テーブル)
            sr集計.Report.DataSource = 集計結果テーブル
        End If


        ' With no record, the labels and the category and text subreports keep their designer
        ' state; only the summary subreport above may be set.
        If Not c施設利用管理_事業所日報 Is Nothing Then

            With c施設利用管理_事業所日報
                Me.Lbl祝日.Text = .祝日名
                ' The date text is d日付関係.和暦YMD, then a space, then d日付関係.曜日_カッコつき1文字. The header
                ' at the end of the constructor reuses this format.
                Me.Lbl年月日.Text = d日付関係.和暦YMD(.年月日, False) & " " & d日付関係.曜日_カッコつき1文字(.年月日)

                Me.Lbl日勤帯天気.Text = .日勤帯_天気
                Me.Lbl夜勤帯天気.Text = .夜勤帯_天気
                ' Humidity values are printed with " %" appended, so a 60 becomes "60 %".
                Me.Lbl日勤帯湿度.Text = .日勤帯_湿度 & " %"
                Me.Lbl夜勤帯湿度.Text = .夜勤帯_湿度 & " %"
            End With 'c施設利用管理_事業所日報

            ' The flag stays True until the first category subreport is created. Only that first
            ' printed category asks Get_印刷テーブルレイアウト with True; every later one asks with False.
            Dim フラグ_ヘッダ作成済 = True
            ' A negative gap added to each collapse after the first, so a hidden subreport of
            ' height 0.5 moves the controls below it up by 0.519.
            Dim サブレポート間隔 As Single = -0.019
            With c施設利用管理_事業所日報.施設利用管理_事業所日報_入退所リスト
                'サブレポート入所者_入所 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所) Then
                    ' Count, data table and layout are all requested with the same category value,
                    ' so the subreport shows only that category's rows.
                    Me.sr入所者_入所.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所) _
                                                                        , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr入所者_入所.Visible = False
                    ' The lower bound is the hidden subreport's own Top, and the range test is
                    ' strict, so only controls below it move. The first category collapses by its
                    ' height alone, without the extra gap.
                    Me.Control_Top変更(Me.sr入所者_入所.Height * -1, Me.sr入所者_入所.Top)
                End If

                'サブレポート入所者_SS 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS) Then
                    Me.sr入所者_SS.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS) _
                                                                     , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr入所者_SS.Visible = False
                    ' Each collapse reads Top after the earlier shifts have run. Its bound
                    ' therefore matches where the control now sits, which is why these blocks must
                    ' stay in this order.
                    Me.Control_Top変更(Me.sr入所者_SS.Height * -1 + サブレポート間隔, Me.sr入所者_SS.Top)
                End If

                'サブレポート退所者_入所 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所) Then
                    Me.sr退所者_入所.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所) _
                                                                        , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr退所者_入所.Visible = False
                    Me.Control_Top変更(Me.sr退所者_入所.Height * -1 + サブレポート間隔, Me.sr退所者_入所.Top)
                End If

                'サブレポート退所者_SS 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS) Then
                    Me.sr退所者_SS.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS) _
                                                                     , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr退所者_SS.Visible = False
                    Me.Control_Top変更(Me.sr退所者_SS.Height * -1 + サブレポート間隔, Me.sr退所者_SS.Top)
                End If

            End With 'c施設利用管理_事業所日報.施設利用管理_事業所日報_入退所リスト

            ' The outing and overnight categories repeat the same create-or-collapse pattern and
            ' share the header flag with the blocks above.
            With c施設利用管理_事業所日報.施設利用管理_事業所日報_外出外泊リスト

                'サブレポート外出者 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出) Then
                    Me.sr外出者.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出) _
                                                                  , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr外出者.Visible = False
                    Me.Control_Top変更(Me.sr外出者.Height * -1 + サブレポート間隔, Me.sr外出者.Top)
                End If

                'サブレポート外拍開始 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始) Then
                    Me.sr外拍開始.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始) _
                                                                    , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr外拍開始.Visible = False
                    Me.Control_Top変更(Me.sr外拍開始.Height * -1 + サブレポート間隔, Me.sr外拍開始.Top)
                End If
                'サブレポート外拍戻り 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り) Then
                    Me.sr外拍戻り.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り) _
                                                                 , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr外拍戻り.Visible = False
                    Me.Control_Top変更(Me.sr外拍戻り.Height * -1 + サブレポート間隔, Me.sr外拍戻り.Top)
                End If
                'サブレポート外拍中 印刷
                If 0 < .Get区分件数(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中) Then
                    Me.sr外拍中.Report = New FcReports.rpt_sテーブル(.Get_印刷データテーブル(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中) _
                                                                 , .Get_印刷テーブルレイアウト(cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中, フラグ_ヘッダ作成済))
                    フラグ_ヘッダ作成済 = False
                Else
                    Me.sr外拍中.Visible = False
                    Me.Control_Top変更(Me.sr外拍中.Height * -1 + サブレポート間隔, Me.sr外拍中.Top)
                End If
            End With 'c施設利用管理_事業所日報.施設利用管理_事業所日報_外出外泊リスト


            ' This runs only when both lists are empty. It moves controls lying below the summary
            ' subreport's bottom edge up a further 0.2, after all the per-category collapses.
            If Not (c施設利用管理_事業所日報.施設利用管理_事業所日報_外出外泊リスト.List.Count <> 0 OrElse c施設利用管理_事業所日報.施設利用管理_事業所日報_入退所リスト.List.Count <> 0) Then

                Me.Control_Top変更(-0.2, Me.sr集計.Top + Me.sr集計.Height)
            End If

            ' The page frame gets the spaced report title and the layout pattern named ノーマル_作成者なし.
            Me.レイアウト = fcReport印刷.fcレポートレイアウト作成("事 業 所 日 報", fcReport印刷.fc_レイアウトパターン.ノーマル_作成者なし)
            Me.レイアウト.Txtヘッダ右上.Text = "対象日：" & d日付関係.和暦YMD(c施設利用管理_事業所日報.年月日, False) & " " & d日付関係.曜日_カッコつき1文字(c施設利用管理_事業所日報.年月日)
            With c施設利用管理_事業所日報

                ' Free-text sections become single-cell tables through コントロール1, with a detail
                ' height of 0.3 and a title height of 0.19.
                Me.sr_全体的な特記事項.Report = コントロール1("■全体的な特記事項", .全体_特記事項, 0.3, 0.19)

                ' The vbCrLf splits the title into a section heading and an indented sub-heading.
                ' The first row comes from コントロール2, and the rest are appended below.
                Dim rpt出勤者 As FcReports.rpt_sテーブル = コントロール2("■業務内容" & vbCrLf & "　□出勤者", "早　出", .出勤者_早出, 0.3, 0.35)
                ' Each added row is a two-element array in the column order 項目名, 表示文字列 that
                ' コントロール2 defines.
                rpt出勤者._AddRowデータ(New String() {"日　勤", .出勤者_日勤})
                rpt出勤者._AddRowデータ(New String() {"遅　出", .出勤者_遅出})
                rpt出勤者._AddRowデータ(New String() {"夜勤入", .出勤者_夜勤入})
                rpt出勤者._AddRowデータ(New String() {"夜勤明", .出勤者_夜勤明})
                Me.sr_業務内容_出勤者.Report = rpt出勤者

                ' The leading full-width space indents this sub-heading so it lines up under the
                ' 業務内容 heading above.
                Dim rpt一般業務 As FcReports.rpt_sテーブル = コントロール2("　□一般業務", "午　前", .業務_午前, 0.3, 0.19)
                rpt一般業務._AddRowデータ(New String() {"午　後", .業務_午後})
                rpt一般業務._AddRowデータ(New String() {"夜勤帯", .業務_夜勤帯})

                Me.sr_業務内容_一般業務.Report = rpt一般業務

                Dim rpt施設内の動き As FcReports.rpt_sテーブル = コントロール2("■施設内の動き", "レ　ク", .施設内_レク, 0.3, 0.19)
                rpt施設内の動き._AddRowデータ(New String() {"リ　ハ", .施設内_リハ})
                rpt施設内の動き._AddRowデータ(New String() {"面会者", .施設内_面会者})
                Me.sr_施設内の動き.Report = rpt施設内の動き

                ' Six clinic rows are produced: one from コントロール2 and five appended, in fixed
                ' department order.
                Dim rpt園内治療 As FcReports.rpt_sテーブル = コントロール2("■園内治療", "内　科", .園内治療_内科, 0.3, 0.19)
                rpt園内治療._AddRowデータ(New String() {"外　科", .園内治療_外科})
                rpt園内治療._AddRowデータ(New String() {"皮膚科", .園内治療_皮膚科})
                rpt園内治療._AddRowデータ(New String() {"耳鼻科", .園内治療_耳鼻科})
                rpt園内治療._AddRowデータ(New String() {"眼　科", .園内治療_眼科})
                rpt園内治療._AddRowデータ(New String() {"その他", .園内治療_その他})
                Me.sr_園内治療.Report = rpt園内治療

                Me.sr_介護特記事項日勤.Report = コントロール1("■介護特記事項", .特記事項_介護_日勤, 0.3, 0.19)
                Me.sr_看護特記事項日勤.Report = コントロール1("■看護特記事項", .特記事項_看護_日勤, 0.3, 0.19)
                Me.sr_物品購入.Report = コントロール1("■物品購入", .物品購入, 0.3, 0.19)
                Me.sr_日勤備考.Report = コントロール1("■日勤備考", .備考_日勤, 0.3, 0.19)
                Me.sr_夜勤引継ぎ事項.Report = コントロール1("■夜勤帯引き継ぎ事項", .夜勤帯_引き継ぎ事項, 0.3, 0.19)
                Me.sr_健康状態巡視状況.Report = コントロール1("■健康状態巡視状況", .健康状態_巡視状況, 0.3, 0.19)
                Me.sr_夜勤備考.Report = コントロール1("■夜勤備考", .備考_夜勤, 0.3, 0.19)
            End With 'c施設利用管理_事業所日報
        End If
    End Sub

    ''' <summary>
    ''' The handler has an empty body, so all layout work is done in the constructor.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

    End Sub

    Private Sub タイトル_Visible(Visible As Boolean)

    End Sub

    ''' <summary>
    ''' Shifts every Detail control whose Top lies strictly between the two bounds by 増減値. With the
    ''' defaults, every control with Top above 0 moves. For example, bounds 1.0 and MaxValue with
    ''' 増減値 -0.5 move a control at 1.2 to 0.7 and leave a control at 1.0 in place.
    ''' </summary>
    Private Sub Control_Top変更(増減値 As Single, Optional 範囲下限 As Single = 0, Optional 範囲上限 As Single = Single.MaxValue)

        For Each ctrl As GrapeCity.ActiveReports.SectionReportModel.ARControl In Me.Detail.Controls
            If (範囲下限 < ctrl.Top AndAlso ctrl.Top < 範囲上限) Then
                ctrl.Top += 増減値
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a one-column, one-row table subreport. The title is left and bottom aligned with
    ''' width 2, and the detail column is 7 wide. A Head row height of 0 suppresses the column
    ''' header, and 行高さ_Auto is set so long text can grow the row.
    ''' </summary>
    Private Function コントロール1(タイトル As String, 表示文字列 As String, Optional 高さ As Single = 0.3, Optional タイトル高さ As Single = 0.19) As FcReports.rpt_sテーブル

        Dim l As New FcReports.c印刷関連.テーブル_レイアウト

        With l
            .行高さ_タイトル = タイトル高さ
            .行高さ_Head = 0
            .行高さ_Detail = 高さ
            .行高さ_Auto = True

            .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(タイトル, 2, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left _
                                                                        , GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom, Nothing, 0, 0, Nothing, Nothing)
        End With

        With l.列情報_Detail
            ' The column name given here must match the DataTable column added below, or the cell
            ' will not bind.
            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("表示文字列", 7, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left _
                                                                 , GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, Nothing))
        End With

        Dim 表示用テーブル As New DataTable
        With 表示用テーブル.Columns
            .Add("表示文字列")
        End With
        ' The row is created from this table's schema and then added, so the table holds exactly
        ' one row.
        Dim row As DataRow = 表示用テーブル.NewRow()

        row("表示文字列") = 表示文字列
        表示用テーブル.Rows.Add(row)

        Return New FcReports.rpt_sテーブル(表示用テーブル, l)

    End Function

    ''' <summary>
    ''' Builds the same kind of table as コントロール1 but with two detail columns. The right-aligned 0.7
    ''' label and the 6.3 text column total 7, the same width as the single column, so both kinds of
    ''' section line up.
    ''' </summary>
    Private Function コントロール2(タイトル As String, 項目名 As String, 表示文字列 As String, Optional 高さ As Single = 0.3, Optional タイトル高さ As Single = 0.19) As FcReports.rpt_sテーブル

        Dim l As New FcReports.c印刷関連.テーブル_レイアウト

        With l
            .行高さ_タイトル = タイトル高さ
            .行高さ_Head = 0
            .行高さ_Detail = 高さ
            .行高さ_Auto = True

            .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(タイトル, 2, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left _
                                                                        , GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom, Nothing, 3, 0, Nothing, Nothing)
        End With

        With l.列情報_Detail
            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("項目名", 0.7, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right _
                                                                 , GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0, 0, Nothing, Nothing))
            ' The text column is top aligned and the label is vertically centred, so a wrapped
            ' multi-line value keeps its label mid-row.
            .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("表示文字列", 6.3, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left _
                                                                 , GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, Nothing))
        End With


        Dim 表示用テーブル As New DataTable
        With 表示用テーブル.Columns
            .Add("項目名")
            .Add("表示文字列")
        End With
        Dim row As DataRow = 表示用テーブル.NewRow()

        row("項目名") = 項目名
        row("表示文字列") = 表示文字列
        表示用テーブル.Rows.Add(row)

        ' The caller can append further rows to the returned table through _AddRowデータ, as the
        ' constructor does for the staff and treatment sections.
        Return New FcReports.rpt_sテーブル(表示用テーブル, l)
    End Function

#End Region

End Class
