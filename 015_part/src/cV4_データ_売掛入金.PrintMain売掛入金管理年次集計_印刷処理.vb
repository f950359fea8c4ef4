' Builds a yearly report of receivables and payments per user, covering April through the
' following March, and turns it into print cells grouped by printed sheet.
' PrintMain売掛入金管理年次集計_印刷処理 resets the shared m印刷処理.PrintDataListOfList and hands off to print年次集計.
' That routine gathers twelve monthly records per user and sums them into a totals row. Then, for
' each block of up to 30 users, it emits four sheets: April–June with a cumulative-unpaid column,
' then three sheets of three months each, the last ending with a next-year carryover column. Both
' sheet builders keep one cell per column in a list and derive each detail row's cells from the
' row above, placing the totals row after the users on the final page only; a ByRef counter shared
' with the footer routine numbers every sheet in sequence.
Option Strict Off
Option Explicit On

Imports FCLib.cfc
Imports FCLib.str
Imports VB = Microsoft.VisualBasic
Imports FCLib


Partial Public Class cV4_データ_売掛入金
    Inherits 施設版.cデータ_基本

    ''' <summary>
    ''' Replaces whatever sheets m印刷処理.PrintDataListOfList held with an empty list before print年次集計
    ''' appends to it, so after the call it holds only this report's sheets.
    ''' </summary>
    Public Shared Sub PrintMain売掛入金管理年次集計_印刷処理(iリスト As List(Of cV4_データ_売掛入金), i全利用者_一覧リスト As List(Of c一覧表示_データクラス), i年度_YYYYMMDD As DateTime)
        ' より、全利用者の対象年月 月別の売掛入金データをセットしておく
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        print年次集計(iリスト, i全利用者_一覧リスト, i年度_YYYYMMDD)
    End Sub


    ''' <summary>
    ''' 利用者毎の対象年度４月～翌年3月 の１年間の年額レポートを印字する。
    ''' </summary>
    ''' <param name="i全利用者_一覧リスト"></param>
    ''' <param name="i全利用者_売掛入金データリスト"></param>
    ''' <param name="i年度_YYYYMMDD"></param>
    ''' <remarks></remarks>
    Private Shared Sub print年次集計(i全利用者_売掛入金データリスト As List(Of cV4_データ_売掛入金), i全利用者_一覧リスト As List(Of c一覧表示_データクラス), i年度_YYYYMMDD As DateTime)
        '1) 月別の売掛入金データリストの配列をリスト利用者別　合計行 の順に追加する。
        '2) OR  月別の売掛入金データリストの配列を利用者別管理とする。


        '1) 月別の売掛入金データリストの配列をリスト利用者別　合計行 の順に追加する。
        Dim iエム売掛 As cV4_データ_売掛入金
        Dim 一行分の高さ As Integer
        Dim 総頁枚数 As Integer


        Dim 月別売掛入金データリストArray(12) As List(Of cV4_データ_売掛入金)
        ' Holds one list per user, in the order of i全利用者_一覧リスト; each inner list must carry twelve
        ' records, index 0 = April through index 11 = March, because the totals loop and both
        ' sheet builders index them directly by month.
        Dim 利用者_年月別_売掛入金データリストListOfList As New List(Of List(Of cV4_データ_売掛入金))
        Dim i対象年月 As DateTime = i年度_YYYYMMDD
        ' Months 1–3 belong to the fiscal year that began the previous April, so they are shifted
        ' back three months to land in the previous calendar year, e.g. 2024-02-15 becomes
        ' 2023-11-15, while 2024-05-10 is left as it is.
        If 3 >= fc.d日付関係.西暦M_Int(i対象年月) Then
            '1～3月は前年度とする
            i対象年月 = FCLib.fc.d日付関係.翌月または前月(i対象年月, -3)
        End If
        ' The year is rebuilt as YYYY*100+4 and turned into the first of that month, e.g. 2023
        ' gives 202304 and then 2023-04-01, which is the start month for every user and every
        ' sheet.
        i対象年月 = fc.d日付関係.西暦YM_Int2Date月初(fc.d日付関係.西暦Y_Int(i対象年月) * 100 + 4)
        Dim 月別売掛入金データリスト As New List(Of cV4_データ_売掛入金)
        ' Each user's records are pulled out of the full list by the user's PK_Key, completed for
        ' the twelve months, adjusted, and then copied in fiscal-month order into 月別売掛入金データリスト.
        For Each i一覧データクラス As c一覧表示_データクラス In i全利用者_一覧リスト
            '   指定された対象年度をもとに年次集計リストを作り、利用者_年月別_売掛入金データクラスlist に追加する
            Dim 利用者_年月別売掛入金データリストList As List(Of cV4_データ_売掛入金) = Get利用者指定_売掛入金データ_リスト(i全利用者_売掛入金データリスト, i一覧データクラス.利用者キャッシュデータ.PK_Key)
            月別売掛入金データリスト = New List(Of cV4_データ_売掛入金)
            ' The month cursor restarts at April for each user.
            Dim 年度対象年月 As DateTime = i対象年月
            ' Offers a fresh record for each fiscal month, with the user's cache data, the month
            ' as YYYYMM and zero amounts, to Insertデータが存在しないときだけ against the user's list before
            ' the month-picking loop below reads that list.
            For i As Integer = 0 To 11
                iエム売掛 = New cV4_データ_売掛入金
                iエム売掛.Set初期設定(i一覧データクラス.利用者キャッシュデータ, "", "", fc.d日付関係.西暦YM_Int(年度対象年月), DateTime.MinValue, 0, 0, 0)
                Insertデータが存在しないときだけ(利用者_年月別売掛入金データリストList, iエム売掛)
                年度対象年月 = fc.d日付関係.翌月または前月(年度対象年月, 1)
            Next
            ' Runs after the blank months are offered and before the per-month pick, so whatever
            ' it changes in the user's records is what the report prints and sums.
            Calc利用者指定_前月_次月繰越分と保留分(利用者_年月別売掛入金データリストList, i一覧データクラス.利用者キャッシュデータ.PK_Key, Nothing)

            年度対象年月 = i対象年月
            ' Picks, for April through March, the first record whose 対象年月 equals the cursor's
            ' YYYYMM; Exit For means a second record for the same month is never used. Every month
            ' must find a match here for the later indexing by 0–11 to hold.
            For i As Integer = 0 To 11
                Dim blnNoData As Boolean = False
                For Each i売掛 As cV4_データ_売掛入金 In 利用者_年月別売掛入金データリストList
                    If i売掛.対象年月 = fc.d日付関係.西暦YM_Int(年度対象年月) Then
                        月別売掛入金データリスト.Add(i売掛)
                        blnNoData = True
                        Exit For
                    End If
                Next
                年度対象年月 = FCLib.fc.d日付関係.翌月または前月(年度対象年月, 1)
            Next
            利用者_年月別_売掛入金データリストListOfList.Add(月別売掛入金データリスト)
        Next


        ' Twelve fresh records, one per fiscal month, into which each user's same-month amounts
        ' are added; they form the totals row printed after the last user on the final page.
        Dim 合計行_売掛入金データ As New List(Of cV4_データ_売掛入金)
        For i月 As Integer = 0 To 12 - 1
            Dim i売掛 As New cV4_データ_売掛入金
            i売掛.氏名 = vbTab & "合計"
            合計行_売掛入金データ.Add(New cV4_データ_売掛入金)
        Next
        ' Adds each user's month i月 into totals record i月, field by field; two users billed 10,000
        ' and 25,000 in May give 35,000 at totals index 1. 当月時点_未収分累計 is summed for every month,
        ' though the sheets print only index 11.
        For Each 利用者_売掛入金データリスト As List(Of cV4_データ_売掛入金) In 利用者_年月別_売掛入金データリストListOfList
            For i月 As Integer = 0 To 12 - 1
                With 合計行_売掛入金データ(i月)
                    .合計_回収済み金額 += 利用者_売掛入金データリスト(i月).合計_回収済み金額
                    .合計_次月繰越し分 += 利用者_売掛入金データリスト(i月).合計_次月繰越し分
                    .合計_前月繰越し分 += 利用者_売掛入金データリスト(i月).合計_前月繰越し分
                    .合計_当月のみ未回収分 += 利用者_売掛入金データリスト(i月).合計_当月のみ未回収分
                    .合計_当月請求金額 += 利用者_売掛入金データリスト(i月).合計_当月請求金額
                    .当月請求金額_保険内 += 利用者_売掛入金データリスト(i月).当月請求金額_保険内
                    .当月請求金額_保険外 += 利用者_売掛入金データリスト(i月).当月請求金額_保険外
                    .当月時点_未収分累計 += 利用者_売掛入金データリスト(i月).当月時点_未収分累計
                End With
            Next
        Next

        '2) OR  月別の売掛入金データリストの配列を利用者別管理とする。
        '   こちらのほうが動的であるので、拡張しやすいので、こちらにする。

        '印刷変数
        Dim cell As New c印刷_Cell
        ' Total printable width, also used for the grey band and the title line; the print-date
        ' cell is placed 450 in from its right edge.
        Dim 印刷幅 As Integer = 2725
        ' Users per page. 総頁枚数 below is a ceiling division: 61 users give Fix((61 + 29) / 30) = 3
        ' pages, the third holding user 61 and the totals row, and 60 users give Fix(89 / 30) = 2.
        ' With no users it is 0, so no sheet is produced, not even a totals row.
        Dim 行数_行のサイズ As Integer = 30
        一行分の高さ = 46
        総頁枚数 = CInt(Fix((利用者_年月別_売掛入金データリストListOfList.Count + 行数_行のサイズ - 1) / 行数_行のサイズ))
        ' Running sheet number, passed ByRef through both sheet builders into print年次集計_フッタ行,
        ' which increments it, so numbering continues across all pages and sheets.
        Dim 印刷頁連番 As Integer = 0
        Dim 印刷日付 As DateTime = fc.d日付関係.当日(False)
        Dim 背景色 As System.Drawing.Color = System.Drawing.Color.FromArgb(230, 230, 230)
        Dim 項目行見出しList() As Integer = New Integer(11 - 1) {}

        ' Each page of users becomes four sheets in this order: April–June with No., name and
        ' cumulative unpaid, then July–September, October–December and January–March, all listing
        ' the same users.
        For i頁 As Integer = 0 To 総頁枚数 - 1
            ' Index of the first user on this page, e.g. page index 2 starts at user index 60.
            Dim idx利用者管理リスト的 As Integer = (i頁) * 行数_行のサイズ
            Dim pdList As New List(Of c印刷_Cell)

            '--------------------------------------------------------------------------------------------
            '印刷処理

            print年次集計_項番から6月分まで(pdList, 利用者_年月別_売掛入金データリストListOfList, idx利用者管理リスト的, _
                                              合計行_売掛入金データ, 背景色, _
                                              i頁, 総頁枚数, 印刷頁連番, _
                                              印刷幅, 行数_行のサイズ, 一行分の高さ, _
                                              i対象年月, 印刷日付)

            ' Each sheet is its own cell list, so the order of these Add calls is the order of the
            ' sheets in PrintDataListOfList.
            m印刷処理.PrintDataListOfList.Add(pdList)

            ' Month indexes per pass: 1 gives 3..5 (July–September), 2 gives 6..8
            ' (October–December), 3 gives 9..11 (January–March); only the third reaches index 11
            ' and so adds the next-year carryover column.
            For i年度_3ヶ月毎 As Integer = 1 To 3
                Dim 開始月Idx As Integer = i年度_3ヶ月毎 * 3
                Dim 終了月Idx As Integer = 開始月Idx + 2
                pdList = New List(Of c印刷_Cell)
                print年次集計_7月から3ヶ月ずつ_次年度繰越し(pdList, 利用者_年月別_売掛入金データリストListOfList, idx利用者管理リスト的, _
                                                                                   合計行_売掛入金データ, 背景色, _
                                                                                   i頁, 総頁枚数, 印刷頁連番, _
                                                                                   印刷幅, 行数_行のサイズ, 一行分の高さ, _
                                                                                   i対象年月, 開始月Idx, 終了月Idx)
                m印刷処理.PrintDataListOfList.Add(pdList)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lays out the first sheet of a page: title, print date, fiscal period, grey band, two-row
    ''' headers for No., name, cumulative unpaid and April–June, then detail rows from user リスト開始idx
    ''' onward, the totals row if this is the last page, and the footer.
    ''' </summary>
    Private Shared Sub print年次集計_項番から6月分まで(ByVal pdList As List(Of c印刷_Cell), ByVal 利用者_年月別_売掛入金データリストListOfList As List(Of List(Of cV4_データ_売掛入金)), ByVal リスト開始idx As Integer, _
                                                        ByVal 合計行_売掛入金データ As List(Of cV4_データ_売掛入金), ByVal 合計行_背景色 As Color, _
                                                        ByVal pageNo As Integer, ByVal pageTotal As Integer, ByRef serialPageNo As Integer, _
                                                        ByVal printWidth As Integer, ByVal 行数 As Integer, ByVal 行の高さ As Integer, _
                                                        ByVal 対象年月日_YYYY年4月1日 As DateTime, ByVal 印刷日付 As DateTime)
        Dim 色_合計行表示 As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)
        ' Vertical layout base: the title sits 30 above it, and after the -20 and +50 steps the
        ' grey band is at 80 and the headers start at 130.
        Dim 印刷位置Y As Integer = 100
        Dim x10 As Integer = 10

        Dim cellTitle As New c印刷_Cell(pdList)
        With cellTitle
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .WithUnderLine = 0
            .Text1 = "   　　　　売掛入金年額レポート   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.センタリング_下詰め
            .NoFrame = True
            .left = 0
            .top = 印刷位置Y - 30
            .height = 0
            .width = printWidth
        End With

        '印刷日付領域
        cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
        ' The print-date cell is derived from the title cell with CellCopy and restyled; a missing
        ' print date falls back to today.
        With cellTitle
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            If FCLib.mAdo.isNullDate(印刷日付) Then
                印刷日付 = fc.d日付関係.当日(False)
            End If
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め_上詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.センタリング_下詰め
            .NoFrame = True
            .left = printWidth - 450
            .width = 0
        End With
        Dim cell印刷日付 As c印刷_Cell = cellTitle

        印刷位置Y -= 20
        Dim 項目起点 As Integer = 30
        Dim 色帯線 As Integer = printWidth

        'タイトル「xxxx年x月 ～ ****年z月」
        cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
        With cellTitle
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' The period runs from the given April to the month eleven later, the following March;
            ' Replace then drops a zero after 年, so text containing 年04月 becomes 年4月.
            .Text1 = fc.d日付関係.__和暦YM_MyDate内部用(対象年月日_YYYY年4月1日) & " ～ " & _
                    fc.d日付関係.__和暦YM_MyDate内部用(fc.d日付関係.翌月または前月(対象年月日_YYYY年4月1日, 11)) & "(1年間)"
            .Text1 = Replace(.Text1, "年0", "年")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め_上詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.センタリング_下詰め
            .NoFrame = True
            .left = 項目起点
            .width = 0
        End With

        ' Grey band created directly and added to pdList, 30 high at y 80 and starting 30 from the
        ' left.
        cellTitle = New c印刷_Cell
        pdList.Add(cellTitle)
        With cellTitle
            .NoFrame = True
            .BackColor = 色_合計行表示
            .left = 項目起点
            .top = 印刷位置Y
            .height = 30
            .width = 色帯線
        End With

        '色分けタイトル枠なし罫線の最後

        '項目見出し開始 「No.」「氏名」「未収分累計」と3ヶ月分の月別項目
        Dim 項目_見出しList As New List(Of c印刷_Cell)
        印刷位置Y += 50
        ' 項目_見出しList collects the lowest header cell of each column in column order: No., name,
        ' cumulative unpaid, then for each month 繰越, 当月売上, 入金額, 未収金額 and 処理, 18 in all. The detail
        ' loop walks it with i項目 in exactly this order and replaces each entry with the cell it
        ' just made, so adding or reordering a header means changing that loop to match.
        cellTitle = New c印刷_Cell(pdList)
        With cellTitle
            .left = 項目起点
            .top = 印刷位置Y
            .width = 55
            ' Two rows tall so it matches the month title row plus the sub-column row beside it.
            .height = 行の高さ * 2
            .Text1 = "No."
            .FrameBold = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.センタリング_上詰め
            項目_見出しList.Add(cellTitle)
        End With
        cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
        With cellTitle
            .width = 240
            .Text1 = "氏名"
            項目_見出しList.Add(cellTitle)
        End With

        ' Base sub-column width of 150; a month title spans five of them.
        Dim wid100 As Integer = 150
        cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
        With cellTitle
            ' 150 + 30 - 5 = 175.
            .width = wid100 + 30 - 5
            .Text1 = "未収分累計"
            項目_見出しList.Add(cellTitle)
        End With

        ' Anchor for the next month title: first the cumulative-unpaid header, then each month
        ' title in turn, so the three month blocks follow one another.
        Dim cellTitle繰越 As c印刷_Cell = cellTitle
        For j月 As Integer = 0 To 2
            cellTitle = cellTitle繰越.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100 * 5
                .height = 行の高さ
                ' Month number from April plus j月 months, e.g. j月 = 2 gives 6月.
                .Text1 = Format(fc.d日付関係.西暦M_Int(fc.d日付関係.翌月または前月(対象年月日_YYYY年4月1日, j月)), "#") & "月"
            End With

            cellTitle繰越 = cellTitle       'cellTitleを繰越し用にする
            ' Sub-column headers are derived downward from the month title, which has just become
            ' the anchor for the next month.
            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            '前月繰越し
            With cellTitle
                .width = wid100
                .Text1 = "繰越"
            End With
            項目_見出しList.Add(cellTitle)

            ' cell当月 is a 300-wide cell covering 当月売上 and 入金額; both labels are derived from it or
            ' from each other, and it also anchors the 未収金額 header.
            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100 + wid100
            End With
            Dim cell当月 As c印刷_Cell = cellTitle
            cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
            With cellTitle
                .NoFrame = True
                .width = wid100
                .Text1 = "当月売上"
            End With
            項目_見出しList.Add(cellTitle)

            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100
                .Text1 = "入金額"
            End With
            項目_見出しList.Add(cellTitle)

            ' Zero-width cell with FrameBold 1, offset one column width into cell当月; it carries no
            ' text and is not added to 項目_見出しList, so the detail loop never steps over it.
            cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
            With cellTitle
                .FrameBold = 1
                .left += wid100
                .width = 0
            End With
            ' Derived from cell当月 rather than from 入金額, so 未収金額 follows the full 300-wide span.
            cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100
                .Text1 = "未収金額"
            End With
            項目_見出しList.Add(cellTitle)

            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100
                .Text1 = "処理"
            End With
            項目_見出しList.Add(cellTitle)
        Next

        '項目見出し終了

        '明細行　合計行は最終頁の末尾に色分けして印字する
        Dim NoLine As Boolean = False
        Dim t行目 As Integer = 0
        ' Runs to 行数 inclusive: user rows stop at 30 through the check below, while the extra pass
        ' lets the totals row become a 31st row when the last page is exactly full, e.g. 30 users
        ' on one page.
        For t行目 = 0 To 行数
            If NoLine Then Exit For
            Dim 行色 As System.Drawing.Color = System.Drawing.Color.White
            Dim 売掛入金 As List(Of cV4_データ_売掛入金) = Nothing
            ' Past the last user: on the final page the totals records take the place of user data
            ' and get the totals colour, and NoLine ends the loop after this row.
            If リスト開始idx + t行目 >= 利用者_年月別_売掛入金データリストListOfList.Count() Then
                If pageNo = pageTotal - 1 Then
                    売掛入金 = 合計行_売掛入金データ
                    行色 = 合計行_背景色
                    NoLine = True
                Else
                    Exit For    '総頁無数に行が満たない時にループ終了する
                End If
            Else
                If t行目 >= 行数 Then
                    Exit For    '頁に到達したのでループ終了す
                End If
                売掛入金 = 利用者_年月別_売掛入金データリストListOfList(リスト開始idx + t行目) '1年分が12要素の配列
            End If


            Dim i項目 As Integer = 0
            cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            With cellTitle
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                If NoLine Then
                Else
                    ' Numbers run across pages starting at 1, e.g. page index 1, row 0 prints "31
                    ' "; the totals row sets none.
                    .Text1 = 1 + リスト開始idx + t行目 & " "
                End If
                .BackColor = 行色
                項目_見出しList(i項目) = cellTitle
            End With

            i項目 += 1
            cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            With cellTitle
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め_上詰め
                If NoLine Then
                    .Text1 = "   合   計"
                Else
                    ' Name from the April record, cut by Mid_半角文字数指定 at 15 half-width characters.
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(売掛入金(0).氏名, 15, True)
                End If
                .BackColor = 行色
                項目_見出しList(i項目) = cellTitle
            End With

            i項目 += 1  '未収分累計
            cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            With cellTitle
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                ' Cumulative unpaid comes from index 11, the March record, so it shows the
                ' year-end figure; on the totals row it is the sum of all users' March values.
                .Text1 = edit数値(売掛入金(11).当月時点_未収分累計, 10, "#,##0", "", " ")
                .BackColor = 行色
                項目_見出しList(i項目) = cellTitle
            End With

            ' Indexes 0–2 (April–June); i項目 keeps advancing in the same order in which 項目_見出しList
            ' was filled.
            For i月 As Integer = 0 To 3 - 1
                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(i月).合計_前月繰越し分, 10, "#,##0", "", " ")
                    .BackColor = 行色
                    項目_見出しList(i項目) = cellTitle
                End With

                cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
                With cellTitle
                    .width = wid100 + wid100
                    .BackColor = 行色
                End With
                ' A 300-wide cell in the row colour behind 当月売上 and 入金額; like its header
                ' counterpart it stays out of 項目_見出しList.
                Dim cell当月 As c印刷_Cell = cellTitle
                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    ' Current-month sales are billing minus the amount carried from the previous
                    ' month, e.g. 当月請求金額 50,000 with 合計_前月繰越し分 20,000 prints 30,000.
                    .Text1 = edit数値(売掛入金(i月).合計_当月請求金額 - 売掛入金(i月).合計_前月繰越し分, 10, "#,##0", "", " ")
                    項目_見出しList(i項目) = cellTitle
                End With

                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(i月).合計_回収済み金額, 10, "#,##0", "", " ")
                    項目_見出しList(i項目) = cellTitle
                End With

                ' Row counterpart of the header's zero-width FrameBold 1 cell, at the same offset
                ' inside cell当月.
                cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
                With cellTitle
                    .FrameBold = 1
                    .left += wid100
                    .width = 0
                End With

                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(i月).合計_当月のみ未回収分, 10, "#,##0", "", " ")
                    .BackColor = 行色
                    項目_見出しList(i項目) = cellTitle
                End With
                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
                    ' Status is 繰越 when the next-month carryover is nonzero, otherwise 保留 when
                    ' this month's unpaid amount is nonzero, otherwise "－"; carryover 0 with
                    ' unpaid 3,000 gives 保留, and the totals row always shows "－".
                    .Text1 = "－"
                    If NoLine Then
                    Else
                        If 0 <> 売掛入金(i月).合計_次月繰越し分 Then
                            .Text1 = "繰越"
                        ElseIf 0 <> 売掛入金(i月).合計_当月のみ未回収分 Then
                            .Text1 = "保留"
                        End If
                    End If
                    .BackColor = 行色
                    項目_見出しList(i項目) = cellTitle
                End With
            Next
        Next
        ' Ends the sheet with its sequence number; serialPageNo is advanced inside the call.
        print年次集計_フッタ行(pdList, printWidth, serialPageNo)
    End Sub

    ''' <summary>
    ''' Lays out one of the later three sheets of a page for months 開始月Idx to 終了月Idx: grey band, No.
    ''' and name headers, five sub-columns per month, and a two-row 次年度繰越 column when index 11 is
    ''' included. Rows, totals and footer follow the same rules as the first sheet, without title,
    ''' date, period or cumulative-unpaid column.
    ''' </summary>
    Private Shared Sub print年次集計_7月から3ヶ月ずつ_次年度繰越し(ByVal pdList As List(Of c印刷_Cell), ByVal 利用者_年月別_売掛入金データリストListOfList As List(Of List(Of cV4_データ_売掛入金)), ByVal リスト開始idx As Integer, _
                                                 ByVal 合計行_売掛入金データ As List(Of cV4_データ_売掛入金), ByVal 合計行_背景色 As Color, _
                                                 ByVal pageNo As Integer, ByVal pageTotal As Integer, ByRef serialPageNo As Integer, _
                                                 ByVal printWidth As Integer, ByVal 行数 As Integer, ByVal 行の高さ As Integer, _
                                                 ByVal 対象年月日_YYYY年4月1日 As DateTime, ByVal 開始月Idx As Integer, ByVal 終了月Idx As Integer)
        Dim 色_合計行表示 As System.Drawing.Color = System.Drawing.Color.FromArgb(212, 212, 212)
        Dim 印刷位置Y As Integer = 100
        Dim x10 As Integer = 10

        印刷位置Y -= 20   '色帯の位置
        ' Same vertical positions as the first sheet: band at 80, headers at 130.
        Dim 項番_色帯起点 As Integer = 30
        Dim 色帯線 As Integer = printWidth
        Dim cellTitle As New c印刷_Cell
        pdList.Add(cellTitle)
        With cellTitle
            .NoFrame = True
            .BackColor = 色_合計行表示
            .left = 項番_色帯起点
            .top = 印刷位置Y
            .height = 30
            .width = 色帯線
        End With

        '項目見出し開始 「No.」「氏名」と3ヶ月分の月別項目
        Dim 項目_見出しList As New List(Of c印刷_Cell)
        印刷位置Y += 50
        cellTitle = New c印刷_Cell(pdList)
        With cellTitle
            .left = 項番_色帯起点
            .top = 印刷位置Y
            .width = 55
            .height = 行の高さ * 2
            .Text1 = "No."
            .FrameBold = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.センタリング_上詰め
            項目_見出しList.Add(cellTitle)
        End With
        cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
        With cellTitle
            .width = 240
            .Text1 = "氏名"
            項目_見出しList.Add(cellTitle)
        End With

        Dim wid100 As Integer = 150
        ' Anchor starts at the name header because these sheets have no cumulative-unpaid column;
        ' 項目_見出しList ends with 17 entries, or 18 when March is included.
        Dim cellTitle繰越 As c印刷_Cell = cellTitle
        For j月 As Integer = 開始月Idx To 終了月Idx
            cellTitle = cellTitle繰越.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .NoFrame = False
                .FrameBold = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
                .width = wid100 * 5
                .height = 行の高さ
                ' e.g. 開始月Idx 3 gives 7月 for the first month of the sheet.
                .Text1 = Format(fc.d日付関係.西暦M_Int(fc.d日付関係.翌月または前月(対象年月日_YYYY年4月1日, j月)), "#") & "月"
            End With

            cellTitle繰越 = cellTitle       'cellTitleを繰越し用にする
            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            '前月繰越し
            With cellTitle
                .width = wid100
                .Text1 = "繰越"
            End With
            項目_見出しList.Add(cellTitle)

            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100 + wid100
            End With
            Dim cell当月 As c印刷_Cell = cellTitle
            cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
            With cellTitle
                .NoFrame = True
                .width = wid100
                .Text1 = "当月売上"
            End With
            項目_見出しList.Add(cellTitle)

            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100
                .Text1 = "入金額"
            End With
            項目_見出しList.Add(cellTitle)

            cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
            With cellTitle
                .FrameBold = 1
                .left += wid100
                .width = 0
            End With
            cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100
                .Text1 = "未収金額"
            End With
            項目_見出しList.Add(cellTitle)

            cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
            With cellTitle
                .width = wid100
                .Text1 = "処理"
            End With
            項目_見出しList.Add(cellTitle)

            ' After March's 処理 header a 175-wide cell is derived, moved up one row and doubled in
            ' height to match the two-row No. and name headers, with its label split over Text1
            ' and Text2.
            If 11 = j月 Then
                '最終月(3月)の後に次年度繰越を表示する
                cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
                With cellTitle
                    .top -= cellTitle.height
                    .height *= 2
                    .width = wid100 + 30 - 5
                    .Text1 = "次年度"
                    .Text2 = "繰越"
                End With
                項目_見出しList.Add(cellTitle)
            End If
        Next
        '項目見出し終了

        '明細行　合計行は最終頁の末尾に色分けして印字する
        Dim NoLine As Boolean = False
        Dim t行目 As Integer = 0
        For t行目 = 0 To 行数
            If NoLine Then Exit For
            Dim 行色 As System.Drawing.Color = System.Drawing.Color.White
            Dim 売掛入金 As List(Of cV4_データ_売掛入金) = Nothing
            If リスト開始idx + t行目 >= 利用者_年月別_売掛入金データリストListOfList.Count() Then
                If pageNo = pageTotal - 1 Then
                    売掛入金 = 合計行_売掛入金データ
                    行色 = 合計行_背景色
                    NoLine = True
                Else
                    Exit For    '総頁無数に行が満たない時にループ終了する
                End If
            Else
                If t行目 >= 行数 Then
                    Exit For    '頁に到達したのでループ終了す
                End If
                売掛入金 = 利用者_年月別_売掛入金データリストListOfList(リスト開始idx + t行目) '1年分が12要素の配列
            End If
            ' Starts at -1 so each column step is a pre-increment, matching the order of
            ' 項目_見出しList.
            Dim i項目 As Integer = -1

            i項目 += 1
            cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            With cellTitle
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                If NoLine Then
                Else
                    ' Same numbering as the first sheet, so a user keeps one number on all four
                    ' sheets of a page.
                    .Text1 = リスト開始idx + t行目 + 1 & " "
                End If
                .BackColor = 行色
                項目_見出しList(i項目) = cellTitle
            End With

            i項目 += 1
            cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
            With cellTitle
                .height = 行の高さ
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め_上詰め
                If NoLine Then
                    .Text1 = "   合   計"
                Else
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(売掛入金(0).氏名, 15, True)
                End If
                .BackColor = 行色
                項目_見出しList(i項目) = cellTitle
            End With

            ' Each month consumes five entries of 項目_見出しList, plus one more after March.
            For j月 As Integer = 開始月Idx To 終了月Idx
                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(j月).合計_前月繰越し分, 10, "#,##0", "", " ")
                    .BackColor = 行色
                    項目_見出しList(i項目) = cellTitle
                End With

                cellTitle = cellTitle.CellCopy(pdList, en.印刷セル_コピー方向.右詰め)
                With cellTitle
                    .width = wid100 + wid100
                    .BackColor = 行色
                End With
                Dim cell当月 As c印刷_Cell = cellTitle
                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(j月).合計_当月請求金額 - 売掛入金(j月).合計_前月繰越し分, 10, "#,##0", "", " ")
                    項目_見出しList(i項目) = cellTitle
                End With

                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(j月).合計_回収済み金額, 10, "#,##0", "", " ")
                    項目_見出しList(i項目) = cellTitle
                End With

                cellTitle = cell当月.CellCopy(pdList, en.印刷セル_コピー方向.上詰め)
                With cellTitle
                    .FrameBold = 1
                    .left += wid100
                    .width = 0
                End With

                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                    .Text1 = edit数値(売掛入金(j月).合計_当月のみ未回収分, 10, "#,##0", "", " ")
                    .BackColor = 行色
                    項目_見出しList(i項目) = cellTitle
                End With
                i項目 += 1
                cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                With cellTitle
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
                    .Text1 = "－"
                    If NoLine Then
                    Else
                        If 0 <> 売掛入金(j月).合計_次月繰越し分 Then
                            .Text1 = "繰越"
                        ElseIf 0 <> 売掛入金(j月).合計_当月のみ未回収分 Then
                            .Text1 = "保留"
                        End If
                    End If
                    .BackColor = 行色
                    項目_見出しList(i項目) = cellTitle
                End With

                ' Next-year carryover is March's 合計_次月繰越し分; on the totals row it is the sum over
                ' all users.
                If 11 = j月 Then
                    '最終月(3月)の後に次年度繰越を表示する
                    i項目 += 1
                    cellTitle = 項目_見出しList(i項目).CellCopy(pdList, en.印刷セル_コピー方向.下詰め)
                    With cellTitle
                        .height = 行の高さ
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め_上詰め
                        .Text1 = edit数値(売掛入金(j月).合計_次月繰越し分, 10, "#,##0", "", " ")
                        .BackColor = 行色
                        項目_見出しList(i項目) = cellTitle
                    End With
                End If
            Next
        Next
        ' The counter continues from the previous sheet, so a page's four sheets get consecutive
        ' numbers.
        print年次集計_フッタ行(pdList, printWidth, serialPageNo)
    End Sub

    ''' <summary>
    ''' Increments the ByRef counter before printing, so the first sheet reads "- 1 -" and, with
    ''' four sheets per page, the first sheet of page 2 reads "- 5 -".
    ''' </summary>
    Private Shared Sub print年次集計_フッタ行(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByRef ページ通し番号 As Integer)

        ページ通し番号 += 1

        Dim フッタ行 As New c印刷_Cell(pdList)
        With フッタ行
            ' Fixed vertical position, the same however many rows the sheet holds.
            .top = 1700
            .width = printWidth
            .height = 50
            .NoFrame = True
            .Text1 = "- " & ページ通し番号 & " -"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
        End With
    End Sub

End Class
