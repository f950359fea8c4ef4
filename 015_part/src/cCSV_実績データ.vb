' Exports service-record rows from the T_実績管理_居宅_月間 table to a CSV file, and fills and resets the
' dialog controls that choose the export conditions. The chosen conditions live in shared Dlg
' fields. Exec実績データCSV_出力 turns some of them into a SQL WHERE clause and checks the rest per row
' against the user and insurance data. It collects one instance per kept row into 実績CSVデータ_リスト and
' sorts it on up to three keys. CSVデータ_書出し must run after that; it writes the list under a header
' line and then clears it.
Imports FCLib

''' <summary>
''' Each instance built by the export holds one output row in its private fields; the instance that
''' runs the export keeps those rows in 実績CSVデータ_リスト.
''' </summary>
Public Class cCSV_実績データ

    '----------------------------------------------------------
    '　基本
    '----------------------------------------------------------
    Public Shared CsvJokenList As String
    Public Shared CsvJokenListSort As String
    Public Shared DlgCsvService As String
    ''' <summary>
    ''' Read per row in Exec: 0 drops rows whose insurance record has IsYobo true, 1 drops rows
    ''' where it is false, and any other value keeps both.
    ''' </summary>
    Public Shared DlgCsvKyotakuType As Integer = 0'0:訪問介護_定期巡回_随時対応型  1:夜間対応型　2:認知症対応型_小規模多機能
    ''' <summary>
    ''' When DlgCsvSiteiKikan is on, DlgCsvSiteiNengetu selects a range built from DlgCsvNengetu and
    ''' DlgCsvKikanSu; otherwise the range comes from DlgCsvKaisiBi and DlgCsvSyuryoBi.
    ''' </summary>
    Public Shared DlgCsvSiteiKikan As Boolean
    Public Shared DlgCsvSiteiNengetu As Boolean
    Public Shared DlgCsvSiteiKijitu As Boolean
    Public Shared DlgCsvKaisiBi As DateTime
    Public Shared DlgCsvSyuryoBi As DateTime
    Public Shared DlgCsvNengetu As DateTime
    Public Shared DlgCsvKikanSu As Integer
    ''' <summary>
    ''' For each Sitei flag below, False turns its filter off whatever the paired value holds; when
    ''' on, "なし" (or an empty string for the insurer, user and office) still lets every row through.
    ''' </summary>
    Public Shared DlgCsvSiteiYuko As Boolean
    Public Shared DlgCsvYuko As String
    Public Shared DlgCsvSiteiYokaigodo As Boolean
    Public Shared DlgCsvYokaigodo As String
    Public Shared DlgCsvSiteiHokensya As Boolean
    Public Shared DlgCsvHokensya As String
    Public Shared DlgCsvSiteiRiyosya As Boolean
    Public Shared DlgCsvRiyosya As String
    Public Shared DlgCsvSiteiSeibetu As Boolean
    Public Shared DlgCsvSeibetu As String
    Public Shared DlgCsvSiteiJigyosyo As Boolean
    Public Shared DlgCsvJigyosyo As String

    ''' <summary>
    ''' Sort keys applied in order by CSV_実績データ_ソート; each holds one of the labels tested in
    ''' ソート請負Sub, and "なし" or an unknown label makes that key a tie.
    ''' </summary>
    Public Shared DlgCsvSort1 As String
    Public Shared DlgCsvSort1Order As en.ソート順
    Public Shared DlgCsvSort2 As String
    Public Shared DlgCsvSort2Order As en.ソート順
    Public Shared DlgCsvSort3 As String
    Public Shared DlgCsvSort3Order As en.ソート順

    '----------------------------------------------------------
    '　CSV実績データ
    '----------------------------------------------------------
    Public 実績CSVデータ_リスト As List(Of cCSV_実績データ)

    ''' <summary>
    ''' Row fields filled in Exec from the table row and from the cached office, user and insurance
    ''' records, then written by CSVデータ_書出し in header order.
    ''' </summary>
    Private FK_利用者 As String
    Private サービス開始日時 As Date
    Private サービス終了日時 As Date
    Private 対象_サービス種類 As String
    Private 対象_サービスコード As String
    Private 対象_FK_サービス事業者 As String

    Private 事業所番号 As String
    Private 名称 As String
    Private 対象_17_商品コード As String
    Private 対象_17_貸与品の種類 As String
    Private 対象_17_貸与品の価格 As Integer

    Private 氏名 As String
    Private フリガナ As String
    Private 生年月日 As Date
    Private 年齢 As Integer
    Private 性別 As String
    Private 郵便番号 As String
    Private 住所 As String
    Private TEL As String

    Private 保険者番号 As String
    Private 被保険者番号 As String
    Private 要介護度 As String


    ''' <summary>
    ''' 
    ''' 利用者　
    ''' 対象者
    ''' 利用料
    ''' </summary>
    ''' <param name="formx"></param>
    ''' <param name="lblMsg"></param>
    ''' <param name="pBar"></param>
    Public Sub Exec実績データCSV_出力(formx As d印刷中, lblMsg As Label, pBar As ProgressBar)

        '変数
        Me.実績CSVデータ_リスト = New List(Of cCSV_実績データ)

        'Select
        Dim AdoTar As cAdo = fc.AdoObj_Seq
        ' The same text is reused for the Count query and the row query, so both see exactly the
        ' same conditions.
        Dim sqlTar As String = String.Format("From [{0}] {1}", "T_実績管理_居宅_月間", mAdo.AdoMakeSqlWhere("", False))

        'サービス種類の指定
        If "なし" <> DlgCsvService Then
            ' The first two characters of the combo entry are the service-type code, e.g. "15"
            ' from "15.通所介護"; rows match when their type starts with this code or with the
            ' counterpart code from Get居宅To予防_サービス種類. Single quotes are doubled so the values stay
            ' inside the SQL string literals.
            Dim service_To As String = c請求_基本.Get居宅To予防_サービス種類(Mid(DlgCsvService, 1, 2))
            sqlTar = String.Format("{0} (SubString([対象_サービス種類], 1, 2) = '{1}' Or SubString([対象_サービス種類], 1, 2) = '{2}')", sqlTar, Replace(Mid(DlgCsvService, 1, 2), "'", "''"), Replace(service_To, "'", "''"))
        Else
            ' With no service type chosen, this condition still opens the clause, because every
            ' later condition is appended starting with And.
            sqlTar = String.Format("{0} [更新キー] Is Not Null", sqlTar)
        End If

        '期間指定
        If Me.DlgCsvSiteiKikan = True Then
            Dim kaisiBi As Date = Nothing
            Dim syuryoBi As Date = Nothing

            If DlgCsvSiteiNengetu = True Then
                kaisiBi = fc.d日付関係.月初(Me.DlgCsvNengetu)
                syuryoBi = fc.d日付関係.翌月または前月(kaisiBi, Me.DlgCsvKikanSu)
                ' DateSerial with day 0 gives the last day of the month before syuryoBi's month.
                ' So if 翌月または前月 returns a day in month 7, the range ends on the last day of month
                ' 6 at 23:59:59.
                syuryoBi = DateJp.CDate(DateSerial(Year(syuryoBi), Month(syuryoBi), 0) & " 23:59:59")

            Else
                kaisiBi = fc.d日付関係.月初(Me.DlgCsvKaisiBi)
                ' The end day gets 23:59:59 so that Between includes records starting at any time
                ' on that last day.
                syuryoBi = DateJp.CDate(fc.d日付関係.月末(Me.DlgCsvSyuryoBi) & " 23:59:59")

            End If

            ' Only the start time is tested; a record whose end lies outside the range is still
            ' included.
            sqlTar = String.Format("{0} And ([サービス開始日時] Between '{1}' And '{2}')", sqlTar, kaisiBi, syuryoBi)
        End If

        '利用者指定
        If DlgCsvSiteiRiyosya = True Then
            ' An empty user value leaves this filter off even when the flag is set.
            If "" <> DlgCsvRiyosya Then sqlTar = String.Format("{0} And ([FK_利用者] = '{1}')", sqlTar, Replace(DlgCsvRiyosya, "'", "''"))
        End If

        'サービス事業者
        If Me.DlgCsvSiteiJigyosyo = True Then
            If "" <> Me.DlgCsvJigyosyo Then sqlTar = String.Format("{0} And ([対象_FK_サービス事業者] = '{1}')", sqlTar, Replace(Me.DlgCsvJigyosyo, "'", "''"))
        End If


        '実データ取得
        AdoTar.GetRs("Select Count(*) As Cnt " & sqlTar)
        ' The Count query runs first only to size the progress bar; the bar advances for every
        ' fetched row, including those the filters below drop.
        If pBar IsNot Nothing Then
            pBar.Value = 0
            pBar.Maximum = mAdo.Null2Int(AdoTar.GetInt("Cnt"))
        End If

        ' Every path through the body reaches NEXT_RECORD, so MoveNext runs for each row and the
        ' loop ends at EOF.
        AdoTar.GetRs("Select * " & sqlTar)
        Do Until AdoTar.EOF
            '----------------------------------------------------------
            '　基本テーブル
            '----------------------------------------------------------
            '利用者情報を取得
            Dim riyo As cCashRiyosya = mCashManager.Get利用者情報(AdoTar.GetString("FK_利用者"))
            ' The insurance record is fetched for the service start date, converted through 西暦YMD
            ' and back to a Date.
            Dim hoken As cCashHokensyo = riyo.GetHokensyoInf(DateJp.CDate(fc.d日付関係.西暦YMD(AdoTar.GetDate("サービス開始日時"))), True, "")

            'サービス事業所情報を取得
            Dim service_jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(AdoTar.GetString("対象_FK_サービス事業者"))

            ' Cancellation is checked before the row is filtered or added; leaving here skips the
            ' sort, so the list holds only the rows kept so far.
            If formx IsNot Nothing Then
                If formx.Isキャンセル Then Exit Sub
                pBar.Value += 1
                pBar.Refresh()
            End If

            '居宅事業所かどうか
            If DlgCsvKyotakuType = 0 Then
                If hoken.IsYobo = True Then GoTo NEXT_RECORD
            ElseIf DlgCsvKyotakuType = 1 Then
                If hoken.IsYobo = False Then GoTo NEXT_RECORD
            End If

            '利用者有効性の指定
            If DlgCsvSiteiYuko = True Then
                ' ("有効" = DlgCsvYuko) is a Boolean compared with riyo.IsYuko: with "有効" only valid
                ' users pass, and with "無効" only invalid ones.
                If DlgCsvYuko = "なし" OrElse ("有効" = DlgCsvYuko) = riyo.IsYuko Then
                Else
                    GoTo NEXT_RECORD
                End If

            End If

            '要介護度
            If DlgCsvSiteiYokaigodo = True Then
                ' The care level must equal the chosen label exactly, e.g. "要介護３".
                If DlgCsvYokaigodo = "なし" OrElse DlgCsvYokaigodo = hoken.Yokaigodo Then
                Else
                    GoTo NEXT_RECORD
                End If

            End If

            '保険者
            If DlgCsvSiteiHokensya = True Then
                If DlgCsvHokensya = "" OrElse DlgCsvHokensya = hoken.HokensyaNo Then
                Else
                    GoTo NEXT_RECORD
                End If

            End If

            '性別
            If DlgCsvSiteiSeibetu = True Then
                ' Only first characters are compared, so the combo's "男性" matches any stored value
                ' beginning with "男".
                If DlgCsvSeibetu = "なし" OrElse Mid(DlgCsvSeibetu, 1, 1) = Mid(riyo.seibetu, 1, 1) Then
                Else
                    GoTo NEXT_RECORD
                End If

            End If

            If formx IsNot Nothing Then
                ' Both counters are padded to six half-width characters so the label keeps its
                ' width as the numbers grow.
                lblMsg.Text = "(" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(pBar.Value), 6, False) & "/" & fc.s文字関係.To文字列_半角文字数桁固定(CStr(pBar.Maximum), 6, False) & ") [ " & riyo.simei & " ] を処理しています..."
                lblMsg.Refresh()
            End If

            ' The new instance carries only the row values; its own list and the shared fields are
            ' not used.
            Dim csv As cCSV_実績データ = New cCSV_実績データ
            With csv
                '--------------------------
                '　基本
                '--------------------------
                .FK_利用者 = AdoTar.GetString("FK_利用者")
                .サービス開始日時 = AdoTar.GetDate("サービス開始日時")
                .サービス終了日時 = AdoTar.GetDate("サービス終了日時")
                .対象_サービス種類 = AdoTar.GetString("対象_サービス種類")
                .対象_サービスコード = AdoTar.GetString("対象_サービスコード")
                .対象_FK_サービス事業者 = AdoTar.GetString("対象_FK_サービス事業者")

                .事業所番号 = service_jigyosyo.事業所番号
                .名称 = service_jigyosyo.名称
                .対象_17_商品コード = AdoTar.GetString("対象_17_商品コード")
                .対象_17_貸与品の種類 = AdoTar.GetString("対象_17_貸与品の種類")
                .対象_17_貸与品の価格 = mAdo.Null2Int(AdoTar.GetInt("対象_17_貸与品の価格"))

                .氏名 = riyo.simei
                ' Kana family and given names are joined by one space, and this joined text is
                ' what the フリガナ sort key compares.
                .フリガナ = riyo.KanaSei & " " & riyo.KanaMei

                .生年月日 = riyo.birth
                .年齢 = fc.d日付関係.年齢(riyo.birth, Nothing)
                .性別 = riyo.seibetu
                .郵便番号 = riyo.yubinNo
                .住所 = riyo.jusyo
                .TEL = riyo.TEL

                ' Insurer, insured number and care level come from the insurance record chosen by
                ' the start date, not from the table row.
                .保険者番号 = hoken.HokensyaNo
                .被保険者番号 = hoken.HihoNo
                .要介護度 = hoken.Yokaigodo

            End With
            Me.実績CSVデータ_リスト.Add(csv)

' Target of every filter's GoTo: skipped rows jump here, so they are never added but the recordset
' still advances.
NEXT_RECORD:
            AdoTar.MoveNext()

            fc._DoEvents()
        Loop

        'ソート
        If lblMsg IsNot Nothing Then
            lblMsg.Text = "ソートしています..."
            lblMsg.Refresh()
            ' The bar is set to a fixed 20 of 100 during sorting, since the sort reports no
            ' progress of its own.
            pBar.Value = 0
            pBar.Maximum = 100
            pBar.Value = 20
            pBar.Refresh()
        End If

        ' Sorting uses the three shared sort keys as they stand when this line runs.
        Me.実績CSVデータ_リスト.Sort(New CSV_実績データ_ソート)

        'メッセージ
        If 0 = Me.実績CSVデータ_リスト.Count Then
            ' An empty result only shows this message; the empty list stays, so a following
            ' CSVデータ_書出し would ask about writing 0 rows.
            MsgBox("該当する実績データが、見つかりませんでした。")
        End If
    End Sub

    ''' <summary>
    ''' ソートキーでのソート請負Sub
    ''' </summary>
    ''' <param name="x"></param>
    ''' <param name="y"></param>
    ''' <param name="compareKey"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function ソート請負Sub(x As cCSV_実績データ, y As cCSV_実績データ, ByVal compareKey As String, ByVal ソート順 As en.ソート順) As Integer
        ' Compares two rows on one key and returns -1, 0 or 1, flipped for descending. A result of
        ' 0 is a tie on this key; this covers "なし", an unknown key and equal values, and it makes
        ' the comparer move on to the next key.
        Dim 結果 As Integer = 0
        If "なし" = compareKey Then Return 0

        Dim ソート順付加値 As Integer = 1
        ' Multiplying by -1 reverses each result, e.g. an earlier start date returns -1 in
        ' ascending order but 1 in descending order.
        If ソート順 = en.ソート順.降順 Then ソート順付加値 = -1       'ソート順は昇順(=0)だから

        If "開始日・日時" = compareKey Then
            If x.サービス開始日時 < y.サービス開始日時 Then Return -1 * ソート順付加値
            If x.サービス開始日時 > y.サービス開始日時 Then Return 1 * ソート順付加値
        End If

        If "終了日・日時" = compareKey Then
            If x.サービス終了日時 < y.サービス終了日時 Then Return -1 * ソート順付加値
            If x.サービス終了日時 > y.サービス終了日時 Then Return 1 * ソート順付加値
        End If

        If "サービスコード" = compareKey Then
            ' Strings are ordered with the < and > operators, so the result follows VB string
            ' comparison under the file's Option Compare setting.
            If x.対象_サービスコード < y.対象_サービスコード Then Return -1 * ソート順付加値
            If x.対象_サービスコード > y.対象_サービスコード Then Return 1 * ソート順付加値
        End If

        If "要介護度" = compareKey Then
            Dim lvl_x As Integer = 0
            Dim lvl_y As Integer = 0

            ' Ranks put support levels first, then 経過介護, then care levels 1 to 5; any other text
            ' ranks 0 and sorts first in ascending order. For example 要介護２ (22) against 要支援１ (11)
            ' returns 1 ascending and -1 descending.
            If "要支援１" = x.要介護度 Then lvl_x = 11
            If "要支援２" = x.要介護度 Then lvl_x = 12
            If "経過介護" = x.要介護度 Then lvl_x = 20
            If "要介護１" = x.要介護度 Then lvl_x = 21
            If "要介護２" = x.要介護度 Then lvl_x = 22
            If "要介護３" = x.要介護度 Then lvl_x = 23
            If "要介護４" = x.要介護度 Then lvl_x = 24
            If "要介護５" = x.要介護度 Then lvl_x = 25

            If "要支援１" = y.要介護度 Then lvl_y = 11
            If "要支援２" = y.要介護度 Then lvl_y = 12
            If "経過介護" = y.要介護度 Then lvl_y = 20
            If "要介護１" = y.要介護度 Then lvl_y = 21
            If "要介護２" = y.要介護度 Then lvl_y = 22
            If "要介護３" = y.要介護度 Then lvl_y = 23
            If "要介護４" = y.要介護度 Then lvl_y = 24
            If "要介護５" = y.要介護度 Then lvl_y = 25

            If lvl_x < lvl_y Then Return -1 * ソート順付加値
            If lvl_x > lvl_y Then Return 1 * ソート順付加値
        End If

        If "保・被保険者番号" = compareKey Then
            ' Both numbers are joined with "_" and compared as one string, with the insurer part
            ' first.
            Dim strHi As String = x.保険者番号 & "_" & x.被保険者番号
            Dim strYai As String = y.保険者番号 & "_" & y.被保険者番号

            If strHi < strYai Then Return -1 * ソート順付加値
            If strHi > strYai Then Return 1 * ソート順付加値
        End If

        If "生年月日" = compareKey Then
            If x.生年月日 < y.生年月日 Then Return -1 * ソート順付加値
            If x.生年月日 > y.生年月日 Then Return 1 * ソート順付加値
        End If

        If "性別" = compareKey Then
            ' Only the pair 男 and 女 is ordered; two rows of the same sex, or a value starting with
            ' any other character, compare as equal.
            If "男" = Mid(x.性別, 1, 1) AndAlso "女" = Mid(y.性別, 1, 1) Then Return -1 * ソート順付加値
            If "女" = Mid(x.性別, 1, 1) AndAlso "男" = Mid(y.性別, 1, 1) Then Return 1 * ソート順付加値
        End If

        If "事業所番号" = compareKey Then
            If x.事業所番号 < y.事業所番号 Then Return -1 * ソート順付加値
            If x.事業所番号 > y.事業所番号 Then Return 1 * ソート順付加値
        End If

        If "フリガナ" = compareKey Then
            If x.フリガナ < y.フリガナ Then Return -1 * ソート順付加値
            If x.フリガナ > y.フリガナ Then Return 1 * ソート順付加値
        End If

        ' Reached when the matched key's values are equal or when the key matched no branch.
        Return 0
    End Function

    ''' <summary>
    ''' Comparer passed to List.Sort; it reads the shared sort fields on every call rather than
    ''' copying them.
    ''' </summary>
    Private Class CSV_実績データ_ソート
        Implements System.Collections.Generic.IComparer(Of cCSV_実績データ)
        Public Function Compare(x As cCSV_実績データ, y As cCSV_実績データ) As Integer Implements IComparer(Of cCSV_実績データ).Compare
            Dim 結果 As Integer = 0

            ' Nothing sorts before any row; the list built in Exec only holds New instances, so
            ' these checks only keep the comparer consistent for null input.
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1 '2016/08/06
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            'ソート1=======================================================
            結果 = ソート請負Sub(x, y, DlgCsvSort1, DlgCsvSort1Order)
            ' A nonzero result from a key ends the comparison and 0 passes on to the next key. If
            ' all three keys tie, the result is 0 and the order of those rows is left to
            ' List.Sort, which does not guarantee it keeps their original order.
            If 0 <> 結果 Then Return 結果

            'ソート2========================================================
            結果 = ソート請負Sub(x, y, DlgCsvSort2, DlgCsvSort2Order)
            If 0 <> 結果 Then Return 結果

            'ソート3========================================================
            結果 = ソート請負Sub(x, y, DlgCsvSort3, DlgCsvSort3Order)
            If 0 <> 結果 Then Return 結果

            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Quotes a field only when it holds a comma, double quote, CR or LF, and doubles any inner
    ''' quote; e.g. A,"B" becomes "A,""B""". Nothing becomes an empty field.
    ''' </summary>
    Private Shared Function CsvField(value As String) As String
        If value Is Nothing Then Return ""
        If value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return value
        Return """" & value.Replace("""", """""") & """"
    End Function

    Public Sub CSVデータ_書出し(fullFilePath As String)
        Try
            ' Answering No discards the list, so a later write needs a new Exec run.
            If MsgBoxResult.No = MsgBox(Me.実績CSVデータ_リスト.Count & " 件を書き出しますが、よろしいですか？", MsgBoxStyle.YesNo) Then
                Me.実績CSVデータ_リスト = Nothing
                Exit Sub
            End If

            'CSV保存
            Dim DataObj() As String = New String(Me.実績CSVデータ_リスト.Count) {}
            ' The array was declared with upper bound Count, giving Count + 1 slots: slot 0 takes
            ' this header and slots 1 to Count take the rows.
            DataObj(0) = "開始日,開始時間,終了日,終了時間,サービスコード,要介護度,保険者番号,被保険者番号,名前,フリガナ,生年月日,年齢,性別,〒番号,住所,電話番号,事業所番号,事業所名,用具貸与商品コード,用具貸与種類,用具貸与価格" 'Key行
            Dim CSV開始日時 As String
            Dim CSV終了日時 As String
            Dim index As Integer = 0
            For Each 実績データ As cCSV_実績データ In 実績CSVデータ_リスト
                With 実績データ
                    CSV開始日時 = fc.d日付関係.時間HM(.サービス開始日時, False)
                    CSV終了日時 = fc.d日付関係.時間HM(.サービス終了日時, False)
                    ' A record running from 00:00 to 23:59 is written with empty time columns,
                    ' leaving only its dates.
                    If "00:00" = CSV開始日時 AndAlso "23:59" = CSV終了日時 Then
                        CSV開始日時 = ""
                        CSV終了日時 = ""
                    End If

                    ' index is raised before each write, so the first row lands in slot 1 after
                    ' the header. In the service column, a numeric type "15" with code "1111"
                    ' gives 151111. Only the free-text columns pass through CsvField; the dates,
                    ' codes, numbers, sex and price are joined as they are.
                    index += 1
                    ' The service code column is the service type (converted to an integer when it
                    ' is numeric) with the service code appended. The column order must stay in step
                    ' with the header above.
                    DataObj(index) = fc.d日付関係.西暦YMD(.サービス開始日時) & "," & CSV開始日時 & "," _
                    & fc.d日付関係.西暦YMD(.サービス終了日時) & "," & CSV終了日時 & "," _
                        & If(IsNumeric(.対象_サービス種類), CStr(fc.ToInt(.対象_サービス種類, False)), Mid(.対象_サービス種類, 1, 2)) & .対象_サービスコード & "," & .要介護度 & "," & .保険者番号 & "," _
                            & .被保険者番号 & "," & CsvField(.氏名) & "," _
                        & CsvField(.フリガナ) & "," & fc.d日付関係.和暦YMD(.生年月日, False) & "," & .年齢 & "," _
                            & .性別 & "," & .郵便番号 & "," & CsvField(.住所) & "," _
                        & CsvField(.TEL) & "," & .事業所番号 & "," & CsvField(.名称) & "," _
                            & CsvField(.対象_17_商品コード) & "," & CsvField(.対象_17_貸与品の種類) & "," & .対象_17_貸与品の価格
                End With
            Next

            ' The whole array, header included, is handed to WriteAll in one call.
            cCsvFile.WriteAll(DataObj, fullFilePath)

            '結果
            MsgBox("実績CSVデータのCSV出力が完了しました。")
            ' The list is cleared after a successful write, so each export needs its own Exec run.
            Me.実績CSVデータ_リスト = Nothing
            Exit Sub

        Catch ex As Exception
            ' On failure only the message is shown; 実績CSVデータ_リスト still holds the rows, so the
            ' write can be tried again.
            MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
        End Try
    End Sub

    '----------------------------------------------------------
    '初期化・各サブルーチン
    '----------------------------------------------------------
    Public Shared Sub InitControls(dlg As dlg実績データCSV出力)
        '検索条件復元
        検索条件の最新の値設定(dlg)
    End Sub
    ''' <summary>
    ''' Fills every combo on the dialog and restores the last saved choices from PropIni. The
    ''' service type always starts at "なし" and radio両方 is always checked, and a saved value missing
    ''' from its list selects index 0.
    ''' </summary>
    Public Shared Sub 検索条件の最新の値設定(dlg As dlg実績データCSV出力)
        With dlg
            .radio両方.Checked = True

            'サービス種類
            Dim CmbTar As ComboBox = .cmbサービス種類選択
            With CmbTar.Items
                .Clear()

                ' Each entry must start with the two-character code that Exec reads with Mid(...,
                ' 1, 2); "なし" turns the service filter off.
                Dim Arr() As String = {"なし" _
                                        , "11.訪問介護" _
                                        , "12.訪問入浴" _
                                        , "13.訪問看護" _
                                        , "14.訪問リハビリ" _
                                        , "15.通所介護" _
                                        , "16.通所リハビリ" _
                                        , "17.福祉用具" _
                                        , "21.短期生活" _
                                        , "22.短期老健" _
                                        , "23.短期医療" _
                                        , "2A.短期医療院" _
                                        , "31.療養指導" _
                                        , "38.GH短期" _
                                        , "71.夜間訪問" _
                                        , "72.認知通所" _
                                        , "73.小規模多機能"}
                For Each mojiretu As String In Arr
                    .Add(mojiretu)
                Next
            End With
            .cmbサービス種類選択.SelectedIndex = 0

            '期間指定
            .chk期間指定.Checked = PropIni.CSV出力_実績データ_期間指定
            .radio年月指定.Checked = PropIni.CSV出力_実績データ_指定年月
            .radio期日指定.Checked = PropIni.CSV出力_実績データ_指定期日

            c統計情報.MakeCombo基準年月(.cmb年月から, 0)

            ' This block only sets Enabled to False, never to True: with the period check off
            ' every period control is disabled, otherwise the controls of the mode whose radio is
            ' unchecked are disabled. If neither radio is checked, nothing is disabled.
            If False = .chk期間指定.Checked Then
                .radio年月指定.Enabled = False
                .radio期日指定.Enabled = False

                .cmb年月から.Enabled = False
                .num月間.Enabled = False
                .date期日から.Enabled = False
                .date期日まで.Enabled = False
            Else
                If True = .radio年月指定.Checked Then
                    .date期日から.Enabled = False
                    .date期日まで.Enabled = False
                ElseIf True = .radio期日指定.Checked Then
                    .cmb年月から.Enabled = False
                    .num月間.Enabled = False
                End If
            End If

            '利用者有効性
            .chk利用者有効性.Checked = PropIni.CSV出力_実績データ_利用者有効性_有無

            CmbTar = .cmb利用者有効性
            With CmbTar.Items
                .Clear()
                .Add("なし")
                .Add("有効")
                .Add("無効")
            End With

            ' Combo positions follow the Add order above, so index 1 is 有効 and 2 is 無効, and any
            ' other saved text selects なし.
            If "有効" = PropIni.CSV出力_実績データ_利用者有効性_文字 Then
                CmbTar.SelectedIndex = 1
            ElseIf "無効" = PropIni.CSV出力_実績データ_利用者有効性_文字 Then
                CmbTar.SelectedIndex = 2
            Else
                CmbTar.SelectedIndex = 0
            End If

            '                           '
            '要介護度                                                    '
            '                           '
            .chk要介護度.Checked = PropIni.CSV出力_実績データ_要介護度_有無

            CmbTar = .cmb要介護度
            With CmbTar.Items
                .Clear()
                .Add("なし")
                .Add("要支援１")
                .Add("要支援２")
                .Add("経過介護")
                .Add("要介護１")
                .Add("要介護２")
                .Add("要介護３")
                .Add("要介護４")
                .Add("要介護５")
            End With

            ' Each saved label maps to its position in the list just filled, and unmatched text
            ' selects なし at index 0.
            If "要支援１" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 1
            ElseIf "要支援２" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 2
            ElseIf "経過介護" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 3
            ElseIf "要介護１" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 4
            ElseIf "要介護２" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 5
            ElseIf "要介護３" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 6
            ElseIf "要介護４" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 7
            ElseIf "要介護５" = PropIni.CSV出力_実績データ_要介護度_文字 Then
                CmbTar.SelectedIndex = 8
            Else
                CmbTar.SelectedIndex = 0
            End If

            '                           '
            '保険者名                                                    '
            '                           '
            Dim selectdIndex As Integer = 0
            ' data_count counts only the insurers actually added, so it equals each item's combo
            ' index after the なし entry at 0; skipped null or invalid insurers therefore do not
            ' shift the selection. If no saved number matches, index 0 stays.
            Dim data_count As Integer = 0
            .chk保険者名.Checked = PropIni.CSV出力_実績データ_保険者_有無

            CmbTar = .cmb保険者名
            With CmbTar.Items
                .Clear()
                .Add(New cComboData("なし", ""))

                For Each hokensya As cデータ_保険者 In mCashManager.mHokensyaJoho
                    If hokensya Is Nothing Then Continue For
                    If False = hokensya.IsYuko Then Continue For

                    data_count += 1

                    '   cComboDataをリストに追加
                    .Add(New cComboData(hokensya.保険者番号 & " " & hokensya.保険者名, hokensya.保険者番号))


                    If PropIni.CSV出力_実績データ_保険者_文字 = hokensya.保険者番号 Then
                        selectdIndex = data_count
                    End If
                Next
            End With

            CmbTar.SelectedIndex = selectdIndex

            '                           '
            '利用者名                                                    '
            '                           '
            selectdIndex = 0
            ' Same counting as for insurers, keyed on each valid user's PK_Key.
            data_count = 0
            .chk利用者名.Checked = PropIni.CSV出力_実績データ_利用者_有無

            CmbTar = .cmb利用者名
            With CmbTar.Items
                .Clear()
                .Add(New cComboData("なし", ""))

                For Each riyosya As cCashRiyosya In mCashManager.mRiyosya
                    If riyosya Is Nothing Then Continue For
                    If False = riyosya.IsYuko Then Continue For

                    data_count += 1

                    '   cComboDataをリストに追加
                    .Add(New cComboData(riyosya.simei, riyosya.PK_Key))


                    If PropIni.CSV出力_実績データ_利用者_文字 = riyosya.PK_Key Then
                        selectdIndex = data_count
                    End If
                Next
            End With

            CmbTar.SelectedIndex = selectdIndex

            '                           '
            '性別                                                        '
            '                           '
            .chk性別.Checked = PropIni.CSV出力_実績データ_性別_有無

            CmbTar = .cmb性別
            With CmbTar.Items
                .Clear()
                .Add("なし")
                .Add("男性")
                .Add("女性")
            End With

            If "男性" = PropIni.CSV出力_実績データ_性別_文字 Then
                CmbTar.SelectedIndex = 1
            ElseIf "女性" = PropIni.CSV出力_実績データ_性別_文字 Then
                CmbTar.SelectedIndex = 2
            Else
                CmbTar.SelectedIndex = 0
            End If

            '                           '
            '事業所名                                                    '
            '                           '
            selectdIndex = 0
            data_count = 0
            .chk事業所名.Checked = PropIni.CSV出力_実績データ_事業所_有無

            CmbTar = .cmb事業所名
            With CmbTar.Items
                .Clear()
                .Add(New cComboData("なし", ""))

                For Each service_jigyosyo As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
                    If service_jigyosyo Is Nothing Then Continue For
                    ' Offices with an empty 有効フラグ are left out, and they do not advance
                    ' data_count.
                    If "" = service_jigyosyo.有効フラグ Then Continue For

                    data_count += 1

                    '   cComboDataをリストに追加
                    .Add(New cComboData(service_jigyosyo.事業所番号 & " " & service_jigyosyo.名称, service_jigyosyo.PK_サービス事業者))

                    If PropIni.CSV出力_実績データ_事業所_文字 = service_jigyosyo.PK_サービス事業者 Then
                        selectdIndex = data_count
                    End If
                Next
            End With

            CmbTar.SelectedIndex = selectdIndex

            'ソートキー
            Dim JikoyoList() As String = {"なし" _
                                        , "開始日・日時" _
                                        , "終了日・日時" _
                                        , "サービスコード" _
                                        , "要介護度" _
                                        , "保・被保険者番号" _
                                        , "フリガナ" _
                                        , "生年月日" _
                                        , "性別" _
                                        , "事業所番号"}
            ' The same label list fills all three key combos, and its labels must match those
            ' tested in ソート請負Sub. VariableIndex tracks each label's position as it is added, while
            ' HandyIndex keeps the saved field's position, or 0 when none matches.
            Dim HandyIndex As Integer = 0
            Dim VariableIndex As Integer = 0

            'ソートキー1
            CmbTar = .cmbソートキー1
            With CmbTar.Items
                .Clear()
                For Each Jikoyo As String In JikoyoList
                    If PropIni.CSV出力_実績データ_ソート1_フィールド名 = Jikoyo Then
                        HandyIndex = VariableIndex
                    End If
                    VariableIndex += 1

                    .Add(Jikoyo)
                Next
            End With
            .cmbソートキー1.SelectedIndex = HandyIndex

            ' Each radio is set from its own comparison, so a saved order equal to neither value
            ' leaves both unchecked.
            .radio昇順1.Checked = (PropIni.CSV出力_実績データ_ソート1_ソート順 = en.ソート順.昇順)
            .radio降順1.Checked = (PropIni.CSV出力_実績データ_ソート1_ソート順 = en.ソート順.降順)

            'ソートキー2
            HandyIndex = 0
            VariableIndex = 0
            CmbTar = .cmbソートキー2
            With CmbTar.Items
                .Clear()
                For Each Jikoyo As String In JikoyoList
                    If PropIni.CSV出力_実績データ_ソート2_フィールド名 = Jikoyo Then
                        HandyIndex = VariableIndex
                    End If
                    VariableIndex += 1

                    .Add(Jikoyo)
                Next
            End With
            .cmbソートキー2.SelectedIndex = HandyIndex

            .radio昇順2.Checked = (PropIni.CSV出力_実績データ_ソート2_ソート順 = en.ソート順.昇順)
            .radio降順2.Checked = (PropIni.CSV出力_実績データ_ソート2_ソート順 = en.ソート順.降順)

            'ソートキー3
            HandyIndex = 0
            VariableIndex = 0

            CmbTar = .cmbソートキー3
            With CmbTar.Items
                .Clear()
                For Each Jikoyo As String In JikoyoList
                    If PropIni.CSV出力_実績データ_ソート3_フィールド名 = Jikoyo Then
                        HandyIndex = VariableIndex
                    End If
                    VariableIndex += 1

                    .Add(Jikoyo)
                Next
            End With
            .cmbソートキー3.SelectedIndex = HandyIndex

            .radio昇順3.Checked = (PropIni.CSV出力_実績データ_ソート3_ソート順 = en.ソート順.昇順)
            .radio降順3.Checked = (PropIni.CSV出力_実績データ_ソート3_ソート順 = en.ソート順.降順)

            Exit Sub
        End With
    End Sub

    ''' <summary>
    ''' Returns the dialog to defaults: every filter unchecked, every combo on index 0, and
    ''' ascending order for all three keys. Only chk期間指定 is cleared; the period radios, month and
    ''' date controls keep their values.
    ''' </summary>
    Public Shared Sub 検索条件の初期化(dlg As dlg実績データCSV出力)
        With dlg
            .cmbサービス種類選択.SelectedIndex = 0
            .radio両方.Checked = True

            .chk期間指定.Checked = False

            .chk利用者有効性.Checked = False
            .cmb利用者有効性.SelectedIndex = 0

            .chk要介護度.Checked = False
            .cmb要介護度.SelectedIndex = 0

            .chk保険者名.Checked = False
            .cmb保険者名.SelectedIndex = 0

            .chk利用者名.Checked = False
            .cmb利用者名.SelectedIndex = 0

            .chk性別.Checked = False
            .cmb性別.SelectedIndex = 0

            .chk事業所名.Checked = False
            .cmb事業所名.SelectedIndex = 0

            .cmbソートキー1.SelectedIndex = 0
            .radio昇順1.Checked = True

            .cmbソートキー2.SelectedIndex = 0
            .radio昇順2.Checked = True

            .cmbソートキー3.SelectedIndex = 0
            .radio昇順3.Checked = True

            Exit Sub
        End With
    End Sub
End Class
