''' <summary>
''' Builds a printed list of report records. The constructor fills the page header, footer and
''' search-condition boxes, then splits the record lines from cレポート_印刷.make改ページデータ into ten-column
''' rows for an rpt_sレポート一覧表 subreport. The row slots follow the order of 列名, which コントロール1 also
''' uses to build the subreport's DataTable. The lines of one record build up in a single row, which
''' is added when the record's last line is reached or a page break is forced. A running line count
''' checked against PageLinesOfFirstPage decides where the breaks fall. Posting-period pictures get
''' a period index in their Tag during construction, and Detail_Format turns those tags into images.
''' </summary>
Public Class rptレポート一覧

    'メモ　内容列の幅は、実際の1行の高さが縦7.429ミリ　最初の2行は　14.858と少し短くして11.9

    Private Enum 列名
        記録日時
        分類
        内容
        報告者
        内容_img
        強調表示
        ''' <summary>
        ''' Row slot 6; the constructor sets it to "True" on the row that ends a page.
        ''' </summary>
        PageBreak
        利用者キー
        利用者情報
        掲載
    End Enum



    ''' <summary>
    ''' Every page-fit check in the constructor uses this limit, not only the first page's.
    ''' </summary>
    Private Const PageLinesOfFirstPage = 60

    ''' <summary>
    ''' Must be assigned before コントロール1 runs, because it is passed to the subreport there.
    ''' </summary>
    Dim m記録日時タイトル As String
    Public Sub New(ByVal argタイトル As String, _
                   ByVal arg作成者 As String, _
                   ByVal arg印刷日 As DateTime, _
                   ByVal arg事業所名 As String, _
                   ByVal argFooterタイトル As String, _
                   ByVal argListIデータ_レポート As List(Of Iデータ_レポート), _
                   ByVal arg検索条件 As cレポート_データ_検索条件.検索条件, _
                       ByVal 帳票タイトル As String, _
                   ByVal 記録日時タイトル As String)


        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Stored before コントロール1 is called further down.
        m記録日時タイトル = 記録日時タイトル


        'InitializeComponent() 呼び出しの後で初期化を追加します。
        'この帳票のフレーム部分が印刷されるかを指定
        レイアウト = fcReport印刷.fcレポートレイアウト作成(argタイトル, fcReport印刷.fc_レイアウトパターン.ノーマル_作成者なし)

        レイアウト.Txtヘッダ中央.Font = New Font("ＭＳ Ｐゴシック", 16)
        レイアウト.Txtヘッダ中央.Text = 帳票タイトル
        レイアウト.Txtヘッダ右上.Text = "作成者：" + Mid(arg作成者, 1, 11)
        レイアウト.Txtヘッダ右下.Text = "印刷日：" + FCLib.fc.d日付関係.和暦YMD(arg印刷日, False) + FCLib.fc.d日付関係.曜日_カッコつき1文字(arg印刷日)


        ' Names under 20 characters fit on one footer line. Longer names are cut into 20-wide
        ' pieces, and only the pieces at index 1 and 2 are shown.
        If arg事業所名.Length < 20 Then
            レイアウト.Txtフッタ左.Text = arg事業所名
        Else
            Dim sev = m印刷処理.MakeSentence(arg事業所名, 20, vbCrLf, False)
            ' Upper bound 2 makes sure sev(1) and sev(2) exist even when fewer pieces come back;
            ' any further pieces are dropped.
            ReDim Preserve sev(2)
            レイアウト.Txtフッタ左.Text = sev(1) + vbCrLf + sev(2)
            レイアウト.Txtフッタ左.Height *= 1.4!
        End If
        レイアウト.Txtフッタ右.Text = String.Format("{0}", argFooterタイトル)


        If arg検索条件.期間指定有 Then
            txtV記録期間.Text = FCLib.fc.d日付関係.和暦YMD(arg検索条件.開始日, False) + " ～ " + FCLib.fc.d日付関係.和暦YMD(arg検索条件.終了日, False)
        Else
            txtV記録期間.Text = "指定なし"
        End If

        txtT入所.Text = String.Format("{0}施設", fc_.Get入所Or入居())

        ' With both values set, the floor comes first, then four spaces, then the remark.
        If arg検索条件.フロア = "" AndAlso arg検索条件.備考 = "" Then
            txtV入所.Text = "指定なし"
        Else

            If arg検索条件.フロア <> "" Then
                txtV入所.Text = arg検索条件.フロア + IIf(arg検索条件.備考 = "", "", "    ").ToString
            End If
            If arg検索条件.備考 <> "" Then
                txtV入所.Text &= arg検索条件.備考
            End If

        End If


        ' The threshold is a Shift_JIS byte count: past 116 bytes the text is split into two
        ' lines.
        PrintParts検索条件_文字数の多い時X行で表示(txtV分類, arg検索条件.印刷用_分類文字列作成, 116, 130)
        PrintParts検索条件_文字数の多い時2行で表示(txtV報告者, arg検索条件.Get報告者)

        txtVキーワード.Text = arg検索条件.キーワード
        txtV職種.Text = arg検索条件.印刷用_職種文字列作成

        '掲載期間の印刷------------------------------------------------------------
        Dim i, cnt As Integer

        ' These three arrays are parallel: index i pairs a period label, its search flag and a
        ' picture slot.
        Dim 掲載期間文字列() As String = {"　　3日間", "　　1週間", "　　1カ月"}
        Dim 掲載条件() As Boolean = {arg検索条件.掲載期間_3日間, arg検索条件.掲載期間_1週間, arg検索条件.掲載期間_1カ月}
        Dim PicV掲載() As GrapeCity.ActiveReports.SectionReportModel.Picture = {PicV掲載_1つ目, PicV掲載_2つ目, PicV掲載_3つ目}

        txtV掲載期間.Text = ""


        cnt = 0
        ' Clearing every Tag first keeps unused slots at Nothing, which Detail_Format skips.
        For Each pic掲載 As GrapeCity.ActiveReports.SectionReportModel.Picture In PicV掲載
            pic掲載.Tag = Nothing
        Next


        For i = 0 To 2
            If 掲載条件(i) = True Then
                PicV掲載(cnt).Tag = i
                If cnt > 0 Then
                    txtV掲載期間.Text &= "、"
                End If
                txtV掲載期間.Text &= 掲載期間文字列(i)
                cnt += 1
            End If
        Next
        '掲載期間の印刷------------------------------------------------------------

        Dim rpt As rpt_sレポート一覧表

        rpt = コントロール1()

        sr_担当者会議.Report = rpt

        ' Outside 生活介護版 the subreport starts at the record-date header. Otherwise it moves up to
        ' the job-type row and that row is hidden; the header offset below is also one line
        ' smaller in that case.
        If FCLib.fc.Is生活介護版 = False Then
            sr_担当者会議.Top = txtH記録日時.Top
        Else
            sr_担当者会議.Top = txtT職種.Top
            txtT職種.Visible = False
            txtV職種.Visible = False
            Shape職種.Visible = False
            Shape職種V.Visible = False
        End If

        Dim 現在一ページ内の行数 As Integer = 0

        ' One slot per 列名 column, in the same order.
        Dim s行データAr(9) As String
        s行データAr = {"", "", "", "", "", "", "", "", "", ""}

        '改ページデータ作成
        Dim sen = cレポート_印刷.make改ページデータ(argListIデータ_レポート)

        ' True at the start of each page. The first line on a page then costs 2+1+1 = 4 lines:
        ' page 1 goes from 6 to 10, and later pages from 0 to 4.
        Dim is記録日時をまとめるための行数補正なし As Boolean = True
        Dim last記録日時タイトル As String = ""

        '補正が入ると、ヘッダー通りの幅で描画されないため。
        If FCLib.fc.Is生活介護版 = False Then
            現在一ページ内の行数 += 6
        Else
            現在一ページ内の行数 += 5
        End If

        ' Column 0 of sen carries the first/last-line flags for each record line. Columns 0 to 6
        ' feed row slots 0, 1, 2, 3, 7, 8 and 9.
        For j As Integer = 0 To sen.SentenceLength - 1
            Dim IsFastLine As Boolean = sen.Item(0).Item(j).IsFastLine
            Dim IsLastLine As Boolean = sen.Item(0).Item(j).IsLastLine


            '2行目からは空白
            If s行データAr(7) = "" OrElse ((s行データAr(8) <> sen.Item(4).Item(j).Text) AndAlso (sen.Item(4).Item(j).Text <> "")) Then '前の行のタイトル(利用者キー用)と同じなら
                '2行目からは記録日時の代わりに利用者キーを入れ、利用者情報は空欄にする。
                s行データAr(7) = sen.Item(4).Item(j).Text
            End If

            ' Inside a page, a line whose user key differs from the previous one costs 1+1+1 = 3
            ' lines; a line with the same key costs 1.
            If Not is記録日時をまとめるための行数補正なし AndAlso (last記録日時タイトル <> "" AndAlso last記録日時タイトル <> s行データAr(7)) Then
                現在一ページ内の行数 += 1
            End If


            If is記録日時をまとめるための行数補正なし Then
                現在一ページ内の行数 += 2
            End If

            If is記録日時をまとめるための行数補正なし OrElse ((last記録日時タイトル <> "" AndAlso last記録日時タイトル <> s行データAr(7))) Then
                現在一ページ内の行数 += 1
            End If

            last記録日時タイトル = s行データAr(7)
            is記録日時をまとめるための行数補正なし = False

            現在一ページ内の行数 += 1

            ' Record lines are appended with vbCrLf into the same row, so a multi-line record
            ' becomes one row.
            FCLib.fc.s文字関係.Append区切文字(s行データAr(0), sen.Item(0).Item(j).Text, vbCrLf, " ")
            FCLib.fc.s文字関係.Append区切文字(s行データAr(1), sen.Item(1).Item(j).Text, vbCrLf, " ")

            Dim s記録日時タイトル補正 As String = ""


            ' Only a record's first line carries the photo key and highlight flag, taken from the
            ' parent content cell.
            If IsFastLine Then

                Dim c_inf = CType(sen.Item(2).Item(j).ParentPrintSentenceCell, cレポート_印刷.PrintSentenceCell内容)

                '********************写真　内容画像は、引き渡す際にが、

                If c_inf.Is写真あり Then
                    ' The full-width space is put in front of the content text when a photo is
                    ' attached.
                    s記録日時タイトル補正 = "　"
                    s行データAr(4) = c_inf.Key写真
                End If

                If c_inf.Is強調表示 Then
                    s行データAr(5) = "True"
                End If
            End If


            FCLib.fc.s文字関係.Append区切文字(s行データAr(2), s記録日時タイトル補正 & sen.Item(2).Item(j).Text, vbCrLf, " ")
            FCLib.fc.s文字関係.Append区切文字(s行データAr(3), sen.Item(3).Item(j).Text, vbCrLf, " ")


            '************職種

            If s行データAr(8) Is Nothing OrElse s行データAr(8) = "" Then
                ' Keeps the current value unless the new text is non-empty and different, so the
                ' latest non-empty value wins.
                s行データAr(8) = sen.Item(5).Item(j).Text
            ElseIf (s行データAr(8) = sen.Item(5).Item(j).Text OrElse sen.Item(5).Item(j).Text = "") Then
            Else
                s行データAr(8) = sen.Item(5).Item(j).Text
            End If

            '************分類
            If s行データAr(9) Is Nothing OrElse s行データAr(9) = "" Then
                s行データAr(9) = sen.Item(6).Item(j).Text
            ElseIf (((s行データAr(9) = sen.Item(6).Item(j).Text) OrElse sen.Item(6).Item(j).Text = "")) Then
            Else
                s行データAr(9) = sen.Item(6).Item(j).Text
            End If


            ' A break forced mid-record ends the row here. The user key is carried into the fresh
            ' row, and the count restarts at 0 with the page-start cost applied next.
            If 現在一ページ内の行数 >= PageLinesOfFirstPage OrElse (cレポート_印刷.Is当ページに経過記録の写真が描画できない(sen.Item(2).Item(j), PageLinesOfFirstPage, 現在一ページ内の行数)) OrElse (cレポート_印刷.Is当ページに掲載画像が描画できない(sen.Item(2).Item(j), PageLinesOfFirstPage, 現在一ページ内の行数)) Then
                s行データAr(6) = "True"
                rpt._AddRowデータ(s行データAr)
                現在一ページ内の行数 = 0
                is記録日時をまとめるための行数補正なし = True

                Dim last日時キー = s行データAr(7)
                s行データAr = {"", "", "", "", "", "", "", "", "", ""}

                s行データAr(7) = last日時キー

                Continue For
            End If

            ' At a record's end, the code looks ahead to the next line to decide whether this row
            ' should close the page.
            If IsLastLine Then
                If (j <> sen.SentenceLength - 1) Then '一行前、同じデータＩＤならスペースを作らない。
                    If 現在一ページ内の行数 >= PageLinesOfFirstPage OrElse (cレポート_印刷.Is当ページに経過記録の写真が描画できない(sen.Item(2).Item(j + 1), PageLinesOfFirstPage, 現在一ページ内の行数 + 1)) OrElse (cレポート_印刷.Is当ページに掲載画像が描画できない(sen.Item(2).Item(j + 1), PageLinesOfFirstPage, 現在一ページ内の行数 + 1)) Then
                        s行データAr(6) = "True"
                        現在一ページ内の行数 = 0
                        is記録日時をまとめるための行数補正なし = True
                        GoTo さよなら
                    End If
                End If


                ' A next line under a different user key needs about 4 more lines (group spacing
                ' plus its own line). If the count plus 4 exceeds the limit, the break goes here.
                ' Example: count 57 + 4 = 61 > 60.
                If j <> sen.SentenceLength - 1 AndAlso j + 1 <= sen.SentenceLength - 1 AndAlso sen.Item(4).Item(j + 1).Text <> s行データAr(7) AndAlso 現在一ページ内の行数 + 4 > PageLinesOfFirstPage Then
                    s行データAr(6) = "True"
                    現在一ページ内の行数 = 0
                    is記録日時をまとめるための行数補正なし = True
                    GoTo さよなら

                ElseIf j <> sen.SentenceLength - 1 AndAlso j + 1 <= sen.SentenceLength - 1 AndAlso
                    sen.Item(4).Item(j + 1).Text <> s行データAr(7) AndAlso cレポート_印刷.Is当ページに経過記録の写真が描画できない(sen.Item(2).Item(j + 1), PageLinesOfFirstPage, 現在一ページ内の行数 + 3) Then
                    ' Same kind of look-ahead, but triggered when the next record's photo cannot
                    ' fit at count + 3.
                    s行データAr(6) = "True"
                    現在一ページ内の行数 = 0
                    is記録日時をまとめるための行数補正なし = True
                Else
                    GoTo さよなら
                End If

さよなら:

                ' Every path that reaches here adds the row, with or without a page-break mark.
                rpt._AddRowデータ(s行データAr)

                ' Slot 7 is cleared as well, so the next line reloads the user key.
                s行データAr = {"", "", "", "", "", "", "", "", "", ""}
            End If

        Next

    End Sub

    ''' <summary>
    ''' Column names come from 列名.ToString, so the table's column order matches the row slot
    ''' indexes.
    ''' </summary>
    Private Function コントロール1() As rpt_sレポート一覧表

        Dim DataSource As New System.Data.DataTable

        With DataSource.Columns

            .Add(列名.記録日時.ToString)
            .Add(列名.分類.ToString)
            .Add(列名.内容.ToString)
            .Add(列名.報告者.ToString)
            .Add(列名.内容_img.ToString)
            .Add(列名.強調表示.ToString)
            .Add(列名.PageBreak.ToString)
            .Add(列名.利用者キー.ToString)
            .Add(列名.利用者情報.ToString)
            .Add(列名.掲載.ToString)

        End With

        ' Returns the subreport built on the still-empty table; rows are added afterwards by
        ' _AddRowデータ.
        Return New rpt_sレポート一覧表(DataSource, m記録日時タイトル)

    End Function


    ''' <summary>
    ''' 発行者等が改行して印刷された場合  レポートタイトルは入っていること、
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PrintParts検索条件_文字数の多い時2行で表示(ByRef textbox As GrapeCity.ActiveReports.SectionReportModel.TextBox, ByVal value As String)

        With textbox

            ' Values over 12 characters switch to 7pt and are cut into 13-wide pieces. Only the
            ' pieces at index 1 and 2 are printed.
            If value.Length > 12 Then
                .Font = New Drawing.Font("ＭＳ ゴシック", 7)

                Dim sev = m印刷処理.MakeSentence(value, 13, vbCrLf, False)
                ReDim Preserve sev(2)
                .Text = sev(1)
                .Text &= vbCrLf & sev(2)

            Else
                .Text = value
            End If

        End With
    End Sub

    Private Sub 広め_PrintParts検索条件_文字数の多い時2行で表示(ByRef textbox As GrapeCity.ActiveReports.SectionReportModel.TextBox, ByVal value As String)

        With textbox

            ' Len returns 0 for Nothing, so a missing value takes the single-line branch.
            If Len(value) > 55 Then
                .Font = New Drawing.Font("ＭＳ ゴシック", 7)

                Dim sev = m印刷処理.MakeSentence(value, 55, vbCrLf, False)
                ReDim Preserve sev(2)
                .Text = sev(1)
                .Text &= vbCrLf & sev(2)

            Else
                .Text = value
            End If

        End With
    End Sub

    ''' <summary>
    ''' 発行者等が改行して印刷された場合  レポートタイトルは入っていること、
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PrintParts検索条件_文字数の多い時X行で表示(ByRef textbox As GrapeCity.ActiveReports.SectionReportModel.TextBox, ByVal value As String, ByVal p1行で表示可能なバイト数 As Integer, ByVal p2行目からのバイト数 As Integer)

        With textbox

            ' Code page 932 is Shift_JIS, where full-width characters count as 2 bytes, so the
            ' threshold follows printed width rather than character count.
            Dim Byte数 = System.Text.Encoding.GetEncoding(932).GetByteCount(value)

            If Byte数 > p1行で表示可能なバイト数 Then
                .Font = New Drawing.Font("ＭＳ ゴシック", 7)

                ' The width passed is half the byte budget plus one: 130 gives CInt(65) + 1 = 66.
                Dim sev = m印刷処理.MakeSentence(value, CInt(p2行目からのバイト数 / 2) + 1, vbCrLf, False)
                ReDim Preserve sev(2)
                .Text = sev(1)
                .Text &= vbCrLf & sev(2)

            Else
                .Text = value
            End If

        End With

    End Sub

    ''' <summary>
    ''' Runs on each detail format and loads images only for slots whose Tag was set to a numeric
    ''' period index in the constructor.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Dim PicV掲載() As GrapeCity.ActiveReports.SectionReportModel.Picture = {PicV掲載_1つ目, PicV掲載_2つ目, PicV掲載_3つ目}

        For Each pic掲載 As GrapeCity.ActiveReports.SectionReportModel.Picture In PicV掲載
            If pic掲載.Tag IsNot Nothing Then
                If IsNumeric(pic掲載.Tag) Then
                    pic掲載.Image = cレポート一覧.Get掲載イメージ(CInt(pic掲載.Tag), False)
                End If
            End If
        Next

    End Sub

End Class
