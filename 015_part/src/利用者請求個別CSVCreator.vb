' Exports per-user billing data to a CSV file. createCsvList walks the calculated user list and
' finds each user's invoice. For each user it fills CsvDataList with one basic-info record, zero
' or more detail records and one summary record. createCsvFileStream then turns that list into
' lines framed by a "01" header and a "03" trailer. exec wraps this with a save dialog, a
' confirmation showing the user count, and cCsvFile.WriteAll, while testExecute writes the same
' lines directly with a given output date.
Imports FCLib

Public Class 利用者請求個別CSVCreator

    ''' <summary>
    ''' Mixed record objects in output order, which createCsvFileStream tells apart by type. The
    ''' list is replaced on every createCsvList call and set to Nothing after an export or a
    ''' declined confirmation.
    ''' </summary>
    Private CsvDataList As List(Of Object)
    ''' <summary>
    ''' Number of users whose invoice was found. The header writes it as the head count, separate
    ''' from the record count.
    ''' </summary>
    Private riyosyaCnt As Integer

    Public Sub exec()

        Dim saveFileDialog1 As New SaveFileDialog()
        Dim filePath As String = ""

        With saveFileDialog1
            .Title = "実績CSVデータを保存するフォルダとファイル名を指定してください。"
            .CheckPathExists = True

            'デフォルトでファイル名をセット
            If "" = .FileName Then
                ' Mid from the third character of the yyyyMM string drops the first two digits of
                ' the year, so the default name ends in yyMM.
                .FileName = "利用者請求" & Mid(Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), 3)
            End If

            'デフォルトのカレントディレクトリを設定可能
            .InitialDirectory = ""

            '拡張子[.csv]を付与制限する場合のフィルター設定
            .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"

        End With

        'ダイアログを表示する：ファイルパスを取得する場合
        If saveFileDialog1.ShowDialog() = DialogResult.Cancel Then
            ' Cancelling exits before any list is built or any file is written.
            Return
        End If

        filePath = saveFileDialog1.FileName

        ' The list is built before the confirmation so that the message can show riyosyaCnt.
        Call createCsvList()


        Try
            ' Declining discards the built list and writes nothing.
            If MsgBox(riyosyaCnt & " 件を書き出しますが、よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                CsvDataList = Nothing
                Return
            End If


            Dim csvAry() As String = createCsvFileStream(riyosyaCnt)

            cCsvFile.WriteAll(csvAry, filePath)

            MsgBox("利用者請求CSVデータのCSV出力が完了しました。")

            CsvDataList = Nothing
        Catch ex As Exception
            MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Non-interactive variant: it shows no dialogs, stamps the caller's output date into the
    ''' header and writes the lines with the system default encoding.
    ''' </summary>
    Public Sub testExecute(fullFilePath As String, 出力日 As Date)
        Call createCsvList()
        Dim csvAry() As String = createCsvFileStream(riyosyaCnt, 出力日)
        IO.File.WriteAllLines(fullFilePath, csvAry, System.Text.Encoding.Default)
    End Sub

    Private Sub createCsvList()
        ' Both values are reset so each call starts fresh. Records are appended per user in the
        ' order basic info, details, summary.
        CsvDataList = New List(Of Object)
        Me.riyosyaCnt = 0

        Dim csvOutTargetList As New List(Of cデータ_請求_利用者請求書)
        For Each cV4_請求_利用者情報 As cV4_請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト

            ' A user without a matching invoice is skipped entirely and is not counted.
            Dim t As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(cV4_請求_利用者情報, c印刷_利用者請求書.請求書データ_リスト)

            If Not IsNothing(t) Then
                Me.riyosyaCnt = Me.riyosyaCnt + 1
                csvOutTargetList.Add(t)

                ' Section 0/0 marks the basic-info record. The office fields come from shared
                ' values on cデータ_請求_利用者請求書, and the rest come from this user's invoice.
                Dim c As New c利用者請求CSV_基本情報
                c.保険者番号 = t.保険者番号
                c.被保険者番号 = t.被保険者番号
                c.サービス区分 = "0"
                c.サービス区分明細 = "0"
                c.利用者名 = t.氏名
                c.利用者名フリガナ = t.氏名_カナ
                c.請求書送付先宛名 = t.請求書送付先_宛名
                c.請求書送付先郵便番号 = t.請求書送付先_郵便番号
                ' The two address lines are joined with no separator.
                c.請求書送付先住所 = t.請求書送付先_住所1 + t.請求書送付先_住所2
                c.事業所番号 = cデータ_請求_利用者請求書.サービス提供_事業所番号
                c.事業所名 = cデータ_請求_利用者請求書.サービス提供_事業所名称
                c.事業所電話番号 = cデータ_請求_利用者請求書.サービス提供_連絡先_電話番号
                c.事業所住所 = cデータ_請求_利用者請求書.サービス提供_所在地
                c.居宅介護支援事業所番号 = t.支援事業者_事業所番号
                c.居宅介護支援事業所名称 = t.支援事業者_事業所名称
                Me.CsvDataList.Add(c)

                Dim 行ごとの請求データ_リスト As cデータ_請求_利用者請求書.c請求_1行分_データ
                Dim 明細行出力完了済みフラグ As Boolean = False
                For Each 行ごとの請求データ_リスト In t.行ごとの請求データ_リスト

                    ' A detail record is created for every line but added only when a branch fills
                    ' it. A line that fits no branch, such as one with zero 請求単位数 outside the
                    ' named categories, produces no record.
                    Dim cCSV_明細 As New c利用者請求CSV_明細

                    ' This branch is tested first, so the special-therapy and specific-treatment
                    ' totals always become 1/2 rows, whatever their unit count.
                    If 行ごとの請求データ_リスト.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 OrElse _
                                                                                    行ごとの請求データ_リスト.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療 Then

                        cCSV_明細.保険者番号 = t.保険者番号
                        cCSV_明細.被保険者番号 = t.被保険者番号
                        cCSV_明細.サービス区分 = "1"
                        cCSV_明細.サービス区分明細 = "2"
                        cCSV_明細.サービス名称 = 行ごとの請求データ_リスト.サービス名称
                        If "" <> 行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用 Then
                            ' サービス種類 is the last two characters of the composed code, so a code
                            ' ending in "12" gives "12". With an empty code, both this field and
                            ' サービスコード stay unset.
                            cCSV_明細.サービス種類 = Mid(行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用, Len(行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用) - 1)
                            cCSV_明細.サービスコード = 行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用
                        End If

                        cCSV_明細.単位 = 行ごとの請求データ_リスト.単位
                        cCSV_明細.回数 = 行ごとの請求データ_リスト.回数
                        cCSV_明細.請求単位数 = 行ごとの請求データ_リスト.請求単位数
                        cCSV_明細.単位数単価 = 行ごとの請求データ_リスト.単位数単価
                        cCSV_明細.保険請求額 = 行ごとの請求データ_リスト.保険請求額
                        cCSV_明細.利用者負担額 = 行ごとの請求データ_リスト.利用者負担額

                        Me.CsvDataList.Add(cCSV_明細)
                    ElseIf 行ごとの請求データ_リスト.請求単位数 <> 0 And InStr(行ごとの請求データ_リスト.サービス名称, "合計") = 0 Then

                        ' An insured detail line with units and no "合計" in its name becomes a 1/1
                        ' row.
                        cCSV_明細.保険者番号 = t.保険者番号
                        cCSV_明細.被保険者番号 = t.被保険者番号
                        cCSV_明細.サービス区分 = "1"
                        cCSV_明細.サービス区分明細 = "1"

                        ' Type and code come from the first contract row whose サービスコード名称 equals
                        ' the line's original name; with no match they stay blank.
                        For Each c契約時情報 As cV4_請求_基本 In cV4_請求_利用者情報.利用者請求書用_実績別表リスト

                            Dim ろくまる As String = 行ごとの請求データ_リスト.DB共有用_orgサービス名称
                            If ろくまる = c契約時情報.サービスコード名称 Then
                                cCSV_明細.サービス種類 = c契約時情報.サービス種類
                                cCSV_明細.サービスコード = c契約時情報.サービスコード
                                Exit For
                            End If
                        Next

                        cCSV_明細.サービス名称 = 行ごとの請求データ_リスト.サービス名称
                        cCSV_明細.単位 = 行ごとの請求データ_リスト.単位
                        cCSV_明細.回数 = 行ごとの請求データ_リスト.回数
                        cCSV_明細.請求単位数 = 行ごとの請求データ_リスト.請求単位数

                        cCSV_明細.福祉用具貸与_商品コード = 行ごとの請求データ_リスト.補足情報
                        Me.CsvDataList.Add(cCSV_明細)
                    ElseIf 行ごとの請求データ_リスト.請求単位数 <> 0 And InStr(行ごとの請求データ_リスト.サービス名称, "合計") > 0 Then


                        ' An insured subtotal line (units, with "合計" in its name) becomes a 1/2
                        ' row. Here matching uses the displayed name, and only the type is copied.
                        cCSV_明細.保険者番号 = t.保険者番号
                        cCSV_明細.被保険者番号 = t.被保険者番号
                        cCSV_明細.サービス区分 = "1"
                        cCSV_明細.サービス区分明細 = "2"

                        For Each c契約時情報 As cV4_請求_基本 In cV4_請求_利用者情報.利用者請求書用_実績別表リスト


                            If 行ごとの請求データ_リスト.サービス名称 = c契約時情報.サービスコード名称 Then

                                cCSV_明細.サービス種類 = c契約時情報.サービス種類

                                Exit For
                            End If
                        Next
                        cCSV_明細.請求単位数 = 行ごとの請求データ_リスト.請求単位数
                        cCSV_明細.単位数単価 = 行ごとの請求データ_リスト.単位数単価
                        cCSV_明細.保険請求額 = 行ごとの請求データ_リスト.保険請求額
                        cCSV_明細.利用者負担額 = 行ごとの請求データ_リスト.利用者負担額
                        Me.CsvDataList.Add(cCSV_明細)
                    ElseIf 行ごとの請求データ_リスト.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then


                        ' A line over the benefit limit becomes a 2/1 row carrying only the name
                        ' and the user's share, placed in the 保険外 amount column.
                        cCSV_明細.保険者番号 = t.保険者番号
                        cCSV_明細.被保険者番号 = t.被保険者番号
                        cCSV_明細.サービス区分 = "2"
                        cCSV_明細.サービス区分明細 = "1"

                        cCSV_明細.サービス名称 = 行ごとの請求データ_リスト.サービス名称
                        cCSV_明細.保険外_利用者負担額 = 行ごとの請求データ_リスト.利用者負担額
                        Me.CsvDataList.Add(cCSV_明細)

                    ElseIf 行ごとの請求データ_リスト.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then

                        ' Incidental services become 2/2 rows built in a fresh record, so cCSV_明細
                        ' is unused on this path. A line fitting none of the three cases adds
                        ' nothing.
                        If 行ごとの請求データ_リスト._pあさひ荘請求書専用_特定入所者情報_区分 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then


                            Dim cCSV_明細2 As New c利用者請求CSV_明細
                            cCSV_明細2.保険者番号 = t.保険者番号
                            cCSV_明細2.被保険者番号 = t.被保険者番号
                            cCSV_明細2.サービス区分 = "2"
                            cCSV_明細2.サービス区分明細 = "2"

                            cCSV_明細2.保険外_サービスコード = 行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用
                            cCSV_明細2.保険外_サービス名称 = 行ごとの請求データ_リスト.サービス名称
                            cCSV_明細2.保険外_利用者負担額 = 行ごとの請求データ_リスト.利用者負担額

                            cCSV_明細2.保険外_単価 = 行ごとの請求データ_リスト.単位数単価

                            cCSV_明細2.保険外_回数 = 行ごとの請求データ_リスト.回数
                            Me.CsvDataList.Add(cCSV_明細2)

                        ElseIf 行ごとの請求データ_リスト._pあさひ荘請求書専用_特定入所者情報_区分 = cデータ_登録_保険外サービス.en居住費または食費.居住費 OrElse _
                               行ごとの請求データ_リスト._pあさひ荘請求書専用_特定入所者情報_区分 = cデータ_登録_保険外サービス.en居住費または食費.食費 Then
                            ' Housing and meal lines take their price and user share from the
                            ' dedicated 特定入所者 fields instead of the general ones.
                            Dim cCSV_明細2 As New c利用者請求CSV_明細
                            cCSV_明細2.保険者番号 = t.保険者番号
                            cCSV_明細2.被保険者番号 = t.被保険者番号
                            cCSV_明細2.サービス区分 = "2"
                            cCSV_明細2.サービス区分明細 = "2"
                            cCSV_明細2.保険外_サービスコード = 行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用
                            cCSV_明細2.保険外_サービス名称 = 行ごとの請求データ_リスト.サービス名称
                            cCSV_明細2.保険外_利用者負担額 = 行ごとの請求データ_リスト.あさひ荘請求書専用_特定入所者情報_利用者負担額
                            cCSV_明細2.保険外_単価 = 行ごとの請求データ_リスト.あさひ荘請求書専用_特定入所者情報_単価
                            cCSV_明細2.保険外_回数 = 行ごとの請求データ_リスト.回数
                            Me.CsvDataList.Add(cCSV_明細2)

                        ElseIf 行ごとの請求データ_リスト.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_居住費 OrElse _
                               行ごとの請求データ_リスト.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_食費 OrElse _
                               行ごとの請求データ_リスト.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.特定入所者サービス費_公費本人負担分 Then
                            '減額分として、食費や居住費やを登録するより、
                            '	その他的なものに「食費の社会福祉減額分」等を設けて、
                            '	そっちに付帯サービス。で、0000登録する前提とする。
                            '	（やはり、金額がマイナスだからといって、付帯で登録するよりはこの方が納得いく。)
                            '		"特定入所者", "特定入所者_区分"をマスタから取ってきてるので、無くならない見込み。
                            Dim cCSV_明細2 As New c利用者請求CSV_明細
                            ' Reductions and the public-expense own share are written as a single
                            ' unit: the price equals the user's amount and the count is 1, so
                            ' price times count matches the amount.
                            cCSV_明細2.保険者番号 = t.保険者番号
                            cCSV_明細2.被保険者番号 = t.被保険者番号
                            cCSV_明細2.サービス区分 = "2"
                            cCSV_明細2.サービス区分明細 = "2"
                            cCSV_明細2.保険外_サービスコード = 行ごとの請求データ_リスト.合成後の保険外サービスコード_CSV一覧出力用
                            cCSV_明細2.保険外_サービス名称 = 行ごとの請求データ_リスト.サービス名称
                            cCSV_明細2.保険外_利用者負担額 = 行ごとの請求データ_リスト.利用者負担額
                            cCSV_明細2.保険外_単価 = 行ごとの請求データ_リスト.利用者負担額
                            cCSV_明細2.保険外_回数 = 1
                            Me.CsvDataList.Add(cCSV_明細2)

                        End If
                    ElseIf 行ごとの請求データ_リスト.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                        ' A non-insured charge becomes a 2/3 row. Its code is taken from the first
                        ' master entry whose name equals the line name, and stays blank if there
                        ' is none.
                        cCSV_明細.保険者番号 = t.保険者番号
                        cCSV_明細.被保険者番号 = t.被保険者番号
                        cCSV_明細.サービス区分 = "2"
                        cCSV_明細.サービス区分明細 = "3"

                        For Each 課金 As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                            If 課金.課金名称 = 行ごとの請求データ_リスト.サービス名称 Then
                                cCSV_明細.保険外_サービスコード = 課金.課金コード
                                Exit For
                            End If
                        Next

                        cCSV_明細.保険外_サービス名称 = 行ごとの請求データ_リスト.サービス名称
                        cCSV_明細.保険外_利用者負担額 = 行ごとの請求データ_リスト.利用者負担額
                        cCSV_明細.保険外_単価 = 行ごとの請求データ_リスト.単位数単価
                        cCSV_明細.保険外_回数 = 行ごとの請求データ_リスト.回数
                        Me.CsvDataList.Add(cCSV_明細)
                    End If
                Next


                Dim c集計情報 As New c利用者請求CSV_集計情報
                c集計情報.保険者番号 = t.保険者番号
                c集計情報.被保険者番号 = t.被保険者番号
                ' Section 9/0 marks the summary record that closes this user's records.
                c集計情報.サービス区分 = "9"
                c集計情報.サービス区分明細 = "0"
                c集計情報.公費負担額 = t.公費請求額
                c集計情報.公費本人負担額 = t.公費本人負担額


                ' The user total sums four parts: insured share, incidental, non-insured and fully
                ' self-paid. For example, 1000 + 500 + 300 + 0 gives 1800.
                c集計情報.合計_利用者負担額 = t.合計_利用者負担額_保険請求分 + t.合計_利用者_付帯サービス + t.合計_利用者_保険外課金分 + t.合計_利用者負担額_全額自費分
                c集計情報.請求日 = c印刷_利用者請求書.請求日
                c集計情報.請求領収額 = t.合計_請求額
                c集計情報.領収額内_医療費控除金額 = t.医療費控除額

                Me.CsvDataList.Add(c集計情報)

            End If
        Next


    End Sub

    Private Function createCsvFileStream(実人数 As Integer, Optional 出力日 As System.Nullable(Of Date) = Nothing) As String()


        ' An upper bound of Count + 1 gives Count + 2 slots: the header at 0, records at 1 through
        ' Count, and the trailer at Count + 1. For example, 2 users with 3 detail rows each make
        ' 10 records and 12 lines.
        Dim csvAry() As String = New String(CsvDataList.Count + 1) {}

        Dim i As Integer = 0
        ' Header fields are the output date (the given one, else the value from fc.d日付関係.当日), the
        ' target month, the record count including basic and summary records, and 実人数.
        csvAry(i) = String.Format("""01"",""{0}"",""{1}"",""{2}"",""{3}""", Format(If(出力日.HasValue, 出力日.Value, fc.d日付関係.当日(False)), "yyyyMMdd"), Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), Me.CsvDataList.Count, 実人数)

        'ヘッダー行は採番しない
        Dim c As c利用者請求CSV_基本情報
        Dim cCSV_明細 As c利用者請求CSV_明細
        Dim c集計情報 As c利用者請求CSV_集計情報

        Dim idx As Integer = 0
        ' idx advances once per record, so each record lands right after the header in list order.
        For Each row As Object In Me.CsvDataList

            idx += 1
            If TypeOf row Is c利用者請求CSV_基本情報 Then
                c = row
                With c
                    ' Column order is fixed here rather than by the class's field order; for
                    ' example, office address comes before phone number. Values are wrapped in
                    ' quotes as they stand.
                    csvAry(idx) = """02"",""" & .保険者番号 & """,""" & .被保険者番号 & """,""" & .サービス区分 & """,""" & .サービス区分明細 & """," & _
                          """" & .利用者名 & """,""" & .利用者名フリガナ & """,""" & .請求書送付先宛名 & """,""" & .請求書送付先郵便番号 & """,""" & .請求書送付先住所 & """," & _
                          """" & .事業所番号 & """,""" & .事業所名 & """,""" & .事業所住所 & """,""" & .事業所電話番号 & """," & _
                          """" & .居宅介護支援事業所番号 & """,""" & .居宅介護支援事業所名称 & """"
                End With

            ElseIf TypeOf row Is c利用者請求CSV_明細 Then

                cCSV_明細 = row
                With cCSV_明細
                    ' Every detail record writes all columns, so fields no branch filled come out
                    ' as their default values. A zero unit price prints "0", and any other price
                    ' prints two decimals, so 10.7 becomes "10.70".
                    csvAry(idx) = """02"",""" & .保険者番号 & """,""" & .被保険者番号 & """,""" & .サービス区分 & """,""" & .サービス区分明細 & """," & _
                          """" & .サービス種類 & """,""" & .サービスコード & """,""" & .サービス名称 & """,""" & .福祉用具貸与_商品コード & """," & _
                    """" & .単位 & """,""" & .回数 & """,""" & .請求単位数 & """,""" & IIf(0 = .単位数単価, "0", Format(.単位数単価, "#0.00")) & """," & _
                          """" & .保険請求額 & """,""" & .利用者負担額 & """," & _
                    """" & .保険外_サービスコード & """,""" & .保険外_サービス名称 & """,""" & .保険外_単価 & """,""" & .保険外_回数 & """,""" & .保険外_利用者負担額 & """"
                End With

            ElseIf TypeOf row Is c利用者請求CSV_集計情報 Then

                c集計情報 = row
                With c集計情報
                    ' Summary columns are the public-expense amounts, the user total, the billing
                    ' date, the billed amount and its medical-deduction part.
                    csvAry(idx) = """02"",""" & .保険者番号 & """,""" & .被保険者番号 & """,""" & .サービス区分 & """,""" & .サービス区分明細 & """," & _
                        """" & .公費負担額 & """,""" & .公費本人負担額 & """," & _
                        """" & .合計_利用者負担額 & """,""" & .請求日 & """," & _
                        """" & .請求領収額 & """,""" & .領収額内_医療費控除金額 & """"
                End With
            End If
        Next


        ' The trailer is a single "03" field.
        csvAry(CsvDataList.Count + 1) = """03"""

        Return csvAry
    End Function
End Class
