' Builds the print cell layouts for the monthly extra-service report, and the per-day row data
' behind it. Print月別表示利用者毎 splits users into pages of 30 rows and calls PrintHeader once per page
' and PrintBody月別表示利用者毎 once per user. It then calls PrintFooter月別表示利用者毎 once after the last row,
' and each page's cell list is queued in m印刷処理.PrintDataListOfList. The body adds each user's
' figures to class fields and to the 件数 of a表示_付帯サービスリスト, and the footers print those sums and
' averages. So totals must be zeroed before the first body, and every body must run before the
' footer. c一覧_日常業務_日付別.Add利用者 appends one row per qualifying day to a caller-sized array and keeps
' the filled count in a shared field.
Imports FCLib.fc.d日付関係
Imports FCLib.fc.n数値関係
Imports FCLib.fc.k共通鍵
Imports FCLib.fc.s文字関係
Imports FCLib.fc.f画面関係
Imports FCLib.mAdo
Imports FCLib
Imports 施設版.cV4_提供票_月間DB_データ
Imports 施設版.cCashHokensyo

Partial Public Class cV4_実績管理_付帯サービス設定と表示
    Inherits c一覧表示_基本クラス

    '---------------------------------------------------------------------------------------
    ' 付帯サービスリスト
    '---------------------------------------------------------------------------------------
    Private Int付帯サービスLeft As Integer
    ''' <summary>
    ''' Start index into a表示_付帯サービスリスト of the 10 extra-service columns printed per row and footer;
    ''' the loops read indexes Int付帯カウント through Int付帯カウント + 9. Int付帯サービスLeft, the field above, is
    ''' the x position where those columns begin.
    ''' </summary>
    Private Int付帯カウント As Integer

    ''' <summary>
    ''' Grand totals printed by PrintFooter月別表示日付毎; each is printed as is on the upper line and
    ''' divided by サービス件数 for the lower average line.
    ''' </summary>
    Private m月別表示日付毎_合計利用者数 As Integer
    Private m月別表示日付毎_合計件数 As Integer
    Private m月別表示日付毎_合計金額 As Integer

    ''' <summary>
    ''' Running totals for the per-user report; Print月別表示利用者毎 zeroes them, each PrintBody call adds
    ''' one user's figures, and the footer prints them.
    ''' </summary>
    Private m月別表示利用者毎_合計利用回数 As Integer
    Private m月別表示利用者毎_合計件数 As Integer
    Private m月別表示利用者毎_合計金額 As Integer

    ''' <summary>
    ''' Lays out the footer of the per-day report: a double rule, then a two-line block (upper line
    ''' totals, lower line averages) for people, count and amount, then a note line and 10
    ''' extra-service columns with count above and amount below. RefTop is only read here, so the
    ''' caller's position is not advanced.
    ''' </summary>
    Private Sub PrintFooter月別表示日付毎(ByRef RefTop As Integer, _
                                      ByVal PrintDataList As List(Of c印刷_Cell), _
                                      ByVal PrintWidth As Integer, _
                                      ByVal サービス件数 As Integer, _
                                      ByVal mSelected付帯サービスコードList() As String, _
                                      ByVal mSelected付帯サービス件数List() As Integer)
        Dim i As Integer
        Dim PrintCell As New c印刷_Cell
        Dim PrintCell1 As c印刷_Cell
        Dim li As Integer

        ' The first cell is a zero-height full-width line, drawn as a rule at the current vertical
        ' position.
        PrintDataList.Add(PrintCell)
        With PrintCell
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With

        ' A second rule 4 units lower, giving a double line above the totals.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.して, 1)
        With PrintCell
            .top += 4
        End With

        ' Label cells: the copy placed below holds the averages caption, matching the two-line
        ' layout of every value column.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell
            .AttrLine = False
            .NoFrame = True
            .left = 80
            .height = 45
            .width = 175
            .FontBold = True
            .TextAlignH = 0
            .Text1 = "上段：延べ"
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            .Text1 = "下段：平均"
        End With


        ' Each value column is a pair: the cell copied right holds the total, and the copy placed
        ' below it holds the average.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .left = 265
            .Text1 = Format(m月別表示日付毎_合計利用者数, "##,##0") & " 名"
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            ' Int floors the floating-point quotient, e.g. 100 people over 3 services gives 33.33,
            ' printed as 33.
            .Text1 = Int(m月別表示日付毎_合計利用者数 / サービス件数) & " 名"
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .left = 465
            .Text1 = Format(m月別表示日付毎_合計件数, "##,##0") & " 件"
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            .Text1 = Int(m月別表示日付毎_合計件数 / サービス件数) & " 件"
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .left = 875
            .Text1 = "\ " & Format(m月別表示日付毎_合計金額, "#,####,##0")
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            ' The amount average uses the same floor, e.g. 10000 over 3 gives 3333.33, printed as
            ' 3,333; this cell is then set to the alignment code 0.
            .Text1 = "\ " & Format(Int(m月別表示日付毎_合計金額 / サービス件数), "#,####,##0")
            .TextAlignH = 0
        End With

        ' The note spans the whole width 40 units lower and is right-aligned. Its cell is not used
        ' as the base for the columns below, which keep copying from the amount cell.
        PrintCell1 = PrintCell1.CellCopy(PrintCell1, PrintDataList, en.印刷セル_コピー方向.して, 1)
        With PrintCell1
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .Text1 = "※介護保険サービス件数"
            .left = 0
            .width = PrintWidth
            .top += 40
        End With

        li = 0
        ' Ten columns, one per entry of a表示_付帯サービスリスト starting at Int付帯カウント; a zero count prints
        ' blank in both the count and amount cells.
        For i = Int付帯カウント To Int付帯カウント + 9
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
            With PrintCell
                If a表示_付帯サービスリスト(i).件数 <> 0 Then
                    .Text1 = a表示_付帯サービスリスト(i).件数 & "件"
                Else
                    .Text1 = ""
                End If
                ' Each column gets an equal share of the space right of Int付帯サービスLeft, e.g.
                ' PrintWidth 2000 and left 1000 give 100 per column. Assigning the quotient to the
                ' Integer width rounds it.
                .width = (PrintWidth - Int付帯サービスLeft) / 10
                .TextAlignH = 1
                If li = 0 Then
                    .left = Int付帯サービスLeft
                End If
            End With
            PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
            With PrintCell1
                If a表示_付帯サービスリスト(i).件数 <> 0 Then
                    ' The amount is the accumulated count times the unit 金額 of that service code
                    ' from mCashManager, e.g. 3 uses at 500 prints \1,500.
                    .Text1 = "\" & Format(a表示_付帯サービスリスト(i).件数 * mCashManager.Get保険外サービス情報(a表示_付帯サービスリスト(i).サービスコード).金額, "###,##0")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = 0
            End With
            li += 1
        Next

    End Sub

    '---------------------------------------------------------------------------------------
    ' 印刷処理　月別表示利用者毎
    '---------------------------------------------------------------------------------------
    Private Sub Print月別表示利用者毎(ByVal PageNo As Integer, _
                                ByVal PrintWidth As Integer, _
                                ByVal Selected分類 As String, _
                                ByVal d基準年月 As String, _
                                ByVal selected利用者 As String, _
                                ByVal Selectedサービス種類 As String, _
                                ByVal mSelected付帯サービスコードList() As String, _
                                ByVal mSelected付帯サービス単価List() As Integer, _
                                ByVal mSelected付帯サービス件数List() As Integer, _
                                ByVal m利用者List() As c一覧_日常業務_月別表示_利用者毎用)
        Dim i As Integer
        Dim m利用者Count As Integer

        Dim PrintDataList As List(Of c印刷_Cell)

        Dim PageCount As Integer
        Dim CntOfPage As Integer

        PrintDataList = New List(Of c印刷_Cell)

        ' Totals are zeroed here because every PrintBody call adds to them and the footer prints
        ' them.
        m月別表示利用者毎_合計利用回数 = 0
        m月別表示利用者毎_合計件数 = 0
        m月別表示利用者毎_合計金額 = 0
        ' m利用者Count is the row's position on its page, 1 to 30. When 1, a new page list is started
        ' with a header; when 30, the page is queued and the counter wraps back to 1 after the
        ' increment below.
        m利用者Count = 1

        ' Trace with 45 users: rows 1 to 30 are queued when i = 29; rows 31 to 45 form page 2; the
        ' counter ends at 16, so the footer goes on page 2 and page 2 is queued after the loop.
        For i = 0 To m利用者List.Length - 1
            If m利用者Count = 1 Then
                PageCount += 1
                CntOfPage = 0
                PrintDataList = New List(Of c印刷_Cell)
                ' CntOfPage is reset to 0 for a new page and passed by reference, so the header
                ' and each body continue from the vertical position the previous call left.
                PrintHeader(PageNo, CntOfPage, PrintDataList, PrintWidth, Selected分類, Nothing, Selectedサービス種類, selected利用者, d基準年月, PageCount)
                Call PrintBody月別表示利用者毎(i + 1, CntOfPage, PrintDataList, PrintWidth, m利用者List(i), mSelected付帯サービスコードList)
            ElseIf m利用者Count = 30 Then
                Call PrintBody月別表示利用者毎(i + 1, CntOfPage, PrintDataList, PrintWidth, m利用者List(i), mSelected付帯サービスコードList)
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
                m利用者Count = 0
            Else
                Call PrintBody月別表示利用者毎(i + 1, CntOfPage, PrintDataList, PrintWidth, m利用者List(i), mSelected付帯サービスコードList)
            End If
            m利用者Count += 1
        Next

        ' With no users, nothing is queued: no header, no footer and no empty page. The footer
        ' averages are divided by the user count.
        If m利用者List.Length <> 0 Then
            PrintFooter月別表示利用者毎(CntOfPage, PrintDataList, PrintWidth, m利用者List.Length, _
                                   mSelected付帯サービスコードList, mSelected付帯サービス件数List)
            ' When the count is a multiple of 30, the last page is already in the list.
            If m利用者Count <> 1 Then
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
            End If
        End If

    End Sub

    '---------------------------------------------------------------------------------------
    ' 印刷処理　月別表示利用者毎　本文
    '---------------------------------------------------------------------------------------
    Private Sub PrintBody月別表示利用者毎(ByVal 通しNo As Integer, _
                                ByRef RefTop As Integer, _
                                ByVal PrintDataList As List(Of c印刷_Cell), _
                                ByVal PrintWidth As Integer, _
                                ByVal i利用者毎データ As c一覧_日常業務_月別表示_利用者毎用, _
                                ByVal mSelected付帯サービスコードList() As String)
        ' Prints one user's row: serial number, name, use count, extra-service count, kinds,
        ' amount, then 10 extra-service columns and a separator line. It also adds the user's
        ' figures to the class totals and the per-column 件数 read by the footer.
        Dim PrintCell As New c印刷_Cell

        Dim li As Integer
        Dim i回数 As Integer
        Dim ii As Integer
        Dim str As String
        Dim i付帯サービス回数 As Integer
        Dim 付帯件数 As Integer

        '----------------
        ' 通し番号
        '----------------
        PrintDataList.Add(PrintCell)
        With PrintCell
            .top = RefTop
            .AttrLine = False
            .NoFrame = True
            .height = 45
            .width = 80
            .TextAlignH = 1
            .Text1 = 通しNo
        End With
        ' Advances the caller's vertical position by one row height (45), so the next row or the
        ' footer starts below this one.
        RefTop = PrintCell.top + PrintCell.height

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .TextAlignH = 0
            .Text1 = i利用者毎データ.cr.simei     '--氏名
            .width = 270
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .Text1 = To文字列_半角文字数桁固定(i利用者毎データ.利用回数, 2, False) & " 件"
            .width = 200
        End With
        m月別表示利用者毎_合計利用回数 = m月別表示利用者毎_合計利用回数 + i利用者毎データ.利用回数

        i回数 = 0
        付帯件数 = 0
        ' 付帯件数 and i回数 are zeroed first, and the values they hold after Calc利用者単位の合計 are printed.
        ' i回数 is used as the amount: it is shown with a yen sign and added to 合計金額.
        i利用者毎データ.Calc利用者単位の合計(付帯件数, i回数)
        '-------------------------------------
        ' 延回数
        '----------------------------------------
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .Text1 = To文字列_半角文字数桁固定(付帯件数, 2, False) & " 件"
            .width = 200
        End With
        m月別表示利用者毎_合計件数 = m月別表示利用者毎_合計件数 + 付帯件数

        '-------------------------------------
        ' 付帯サービスの件数
        '----------------------------------------
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .Text1 = To文字列_半角文字数桁固定(i利用者毎データ.付帯サービスリスト.Count, 2, False) & " 種"
            .width = 150
        End With

        '---------------------------------
        ' 延金額
        '--------------------------------
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .Text1 = "\" & To文字列_半角文字数桁固定(Format(i回数, "#,##0"), 6, False)
            .width = 200
        End With
        m月別表示利用者毎_合計金額 = m月別表示利用者毎_合計金額 + i回数

        '------------------
        ' 付帯サービス
        '------------------
        For li = Int付帯カウント To Int付帯カウント + 9
            i付帯サービス回数 = 0
            ii = 0
            ' Linear search for the column's service code in the user's 付帯サービスリスト. If found,
            ' i付帯サービス回数 is its index; if not found, it ends equal to the list's Count.
            For Each str In i利用者毎データ.付帯サービスリスト
                If a表示_付帯サービスリスト(li).サービスコード = str Then Exit For
                i付帯サービス回数 = i付帯サービス回数 + 1
            Next
            ' The count is taken from 付帯サービス件数 at the same index, so the two lists must stay
            ' parallel. E.g. codes {A, B} with counts {3, 1} and column code B gives 1. With code
            ' C the index is 2, which fails this test, so the cell prints ---.
            If i付帯サービス回数 <= i利用者毎データ.付帯サービス件数.Count - 1 Then
                ii = i利用者毎データ.付帯サービス件数(i付帯サービス回数)
                ' Adds to the shared column total that the footer prints, so the footer shows the
                ' sum over every printed row.
                a表示_付帯サービスリスト(li).件数 += ii
            End If
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
            With PrintCell
                If li Mod 10 = 1 Then
                    .left = Int付帯サービスLeft
                End If
                If ii <> 0 Then
                    .Text1 = To文字列_半角文字数桁固定(ii, 3, False) & " 件"
                Else
                    .Text1 = "---"
                End If
                .width = (PrintWidth - Int付帯サービスLeft) / 10
                .TextAlignH = 1
            End With


        Next

        ' Zero-height full-width line placed below the row as its separator; it adds nothing to
        ' RefTop.
        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell
            .left = 0
            .AttrLine = True
            .width = PrintWidth
            .height = 0
        End With

    End Sub

    ''' <summary>
    ''' Same layout as the per-day footer, but it prints the per-user totals, and the first value is
    ''' a use count in 回. サービス件数 is the number of users, so each lower line is a per-user average
    ''' floored by Int.
    ''' </summary>
    Private Sub PrintFooter月別表示利用者毎(ByRef RefTop As Integer, _
                                      ByVal PrintDataList As List(Of c印刷_Cell), _
                                      ByVal PrintWidth As Integer, _
                                      ByVal サービス件数 As Integer, _
                                      ByVal mSelected付帯サービスコードList() As String, _
                                      ByVal mSelected付帯サービス件数List() As Integer)
        Dim i As Integer
        Dim PrintCell As New c印刷_Cell
        Dim PrintCell1 As c印刷_Cell
        Dim li As Integer

        PrintDataList.Add(PrintCell)
        With PrintCell
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.して, 1)
        With PrintCell
            .top += 4
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell
            .AttrLine = False
            .NoFrame = True
            .left = 80
            .height = 45
            .width = 175
            .FontBold = True
            .TextAlignH = 0
            .Text1 = "上段：延べ"
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            .Text1 = "下段：平均"
        End With


        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .left = 265
            .Text1 = Format(m月別表示利用者毎_合計利用回数, "##,##0") & " 回"
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            ' E.g. 95 uses over 30 users gives 3.16, printed as 3 回.
            .Text1 = Int(m月別表示利用者毎_合計利用回数 / サービス件数) & " 回"
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .left = 465
            .Text1 = Format(m月別表示利用者毎_合計件数, "##,##0") & " 件"
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            .Text1 = Int(m月別表示利用者毎_合計件数 / サービス件数) & " 件"
        End With

        PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
        With PrintCell
            .left = 875
            .Text1 = "\ " & Format(m月別表示利用者毎_合計金額, "#,####,##0")
        End With
        PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
        With PrintCell1
            .Text1 = "\ " & Format(Int(m月別表示利用者毎_合計金額 / サービス件数), "#,####,##0")
            .TextAlignH = 0
        End With


        PrintCell1 = PrintCell1.CellCopy(PrintCell1, PrintDataList, en.印刷セル_コピー方向.して, 1)
        With PrintCell1
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .Text1 = "※介護保険サービス件数"
            .left = 0
            .width = PrintWidth
            .top += 40
        End With

        li = 0
        For i = Int付帯カウント To Int付帯カウント + 9
            PrintCell = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.右へ, 1)
            With PrintCell
                If a表示_付帯サービスリスト(i).件数 <> 0 Then
                    .Text1 = a表示_付帯サービスリスト(i).件数 & "件"
                Else
                    .Text1 = ""
                End If
                .width = (PrintWidth - Int付帯サービスLeft) / 10
                .TextAlignH = 1
                If li = 0 Then
                    .left = Int付帯サービスLeft
                End If
            End With
            PrintCell1 = PrintCell.CellCopy(PrintCell, PrintDataList, en.印刷セル_コピー方向.下へ, 1)
            With PrintCell1
                If a表示_付帯サービスリスト(i).件数 <> 0 Then
                    .Text1 = "\" & Format(a表示_付帯サービスリスト(i).件数 * mCashManager.Get保険外サービス情報(a表示_付帯サービスリスト(i).サービスコード).金額, "###,##0")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = 0
            End With
            li += 1
        Next

    End Sub


    ''' <summary>
    ''' Picks the date text by row type. Equipment rows show a day range using 日付D with a 日 suffix,
    ''' 通院乗降 rows show only the start time, and all others show start and end times joined by a
    ''' dash.
    ''' </summary>
    Private Function サービス日付String(ByVal d As c一覧_日常業務_日付別) As String
        If d.Is福祉用具 Then
            Return 日付D(d.開始時間) & "日 ― " & 日付D(d.終了時間) & "日"
        ElseIf d.Is通院乗降 Then
            Return 時間HM(d.開始時間, False)
        Else
            Return 時間HM(d.開始時間, False) & "―" & 時間HM(d.終了時間, False)
        End If
    End Function

    '=====================================================
    '  一覧表データ
    '=====================================================
    Public Class c一覧_日常業務_日付別
        ''' <summary>
        ''' One listing row: a user's service on one day, with the 付帯 codes used that day. Add利用者
        ''' creates these rows.
        ''' </summary>
        Public FK_利用者 As String
        Public cr As cCashRiyosya
        Public 保険証情報 As cCashHokensyo
        Public サービス日 As Date
        Public 開始時間 As Date
        Public 終了時間 As Date
        Public サービスコード6桁 As String
        Public サービス名称 As String
        Public 訪問介護_介護内容区分 As String

        '------------------
        ' 付帯サービスコード、件数
        '-----------------
        Public 付帯_サービスコードList As String()
        ''' <summary>
        ''' Set from SqlStr.List.Length after each filled 付帯 slot has been passed to SqlStr.Add.
        ''' </summary>
        Public サービス種類数 As Integer

        ''' <summary>
        ''' Copied from the month record's 更新キー, so a row can be traced back to the record it came
        ''' from.
        ''' </summary>
        Public 更新キー As String
        Private mIs更新あり As Boolean

        Public ReadOnly Property Is福祉用具 As Boolean
            Get
                ' Checks the first two characters of サービスコード6桁, which Add利用者 builds with strサービス種類
                ' as its prefix.
                Return "17" = Mid(サービスコード6桁, 1, 2) OrElse "67" = Mid(サービスコード6桁, 1, 2)
            End Get
        End Property

        Public ReadOnly Property Is通院乗降 As Boolean
            Get
                ' True when the first character of 訪問介護_介護内容区分 is 2; サービス日付String then shows only
                ' the start time.
                Return "2" = Mid(訪問介護_介護内容区分, 1, 1)
            End Get
        End Property
        Public ReadOnly Property a氏名 As String
            Get
                If cr IsNot Nothing Then
                    Return cr.simei
                Else
                    Return ""
                End If
            End Get
        End Property

        ''' <summary>
        ''' Shared by all instances: the index of the last filled slot in the array Add利用者 fills, so
        ''' Count is that index plus one and -1 means empty. It is set again from the array on each
        ''' Add利用者 call.
        ''' </summary>
        Private Shared mBound As Integer = -1
        Public Shared ReadOnly Property Count As Integer
            Get
                Return mBound + 1
            End Get
        End Property

        '----------------------------------------
        ' プロパティ設定の手順
        ' 1. Reset_Is更新あり
        ' 2. Add
        ' 3. 先頭確定
        '----------------------------------------

        Property Is更新あり As Boolean
            Get
                Return mIs更新あり
            End Get
            Set(value As Boolean)
                mIs更新あり = value
            End Set
        End Property

        ''' <summary>
        ''' Clears the flag on every element, so each slot of ioList must be non-Nothing when this
        ''' runs.
        ''' </summary>
        Public Shared Sub Reset_Is更新あり(ByVal ioList() As c一覧_日常業務_日付別)
            Dim i As c一覧_日常業務_日付別
            For Each i In ioList
                i.Is更新あり = False
            Next
        End Sub
        ''' <summary>
        ''' Appends rows for one month record to ioList, starting at its first Nothing slot, with
        ''' one row per qualifying day from i開始日 to i終了日. ioList must have a free slot for each day
        ''' added, or the assignment throws IndexOutOfRangeException. If there is no Nothing slot,
        ''' nothing is added and mBound is left unchanged.
        ''' </summary>
        Public Shared Sub Add利用者(ByVal ioList() As c一覧_日常業務_日付別,
            ByVal md As cV4_提供票_月間DB_データ,
            ByVal i開始日 As Date, ByVal i終了日 As Date)
            Dim i As Integer
            Dim cr As c一覧_日常業務_日付別
            Dim d As Integer
            Dim SqlStr As cSqlString
            Dim hi As cCashHokensyo
            Dim j As Integer
            Dim サービス As String
            Dim fuku As cデータ_登録_保険外サービス
            Dim k As Integer
            Dim d回数分 As Integer

            For i = 0 To ioList.Length - 1
                If ioList(i) Is Nothing Then
                    ' Resyncs the shared bound from the array: e.g. 5 filled slots put mBound at
                    ' 4, so the first new row lands in slot 5.
                    mBound = i - 1

                    For d = 日付D_Int(i開始日) To 日付D_Int(i終了日)
                        If d = 6 AndAlso "8d9a3b8c-490c-43f5-86d3-5bca042092e9" = md.更新キー Then
                            Debug.Print("更新キー：" & md.更新キー)
                        End If

                        ' A day is skipped only when all of these hold: it has no actual service,
                        ' the service kind is the 特養版 kind or 52 or 55, and none of the four day
                        ' charges apply. Days of any other service kind always get a row, even
                        ' with no service.
                        If md.Get実績_日付(d, -1) = 0 AndAlso
                            (CStr(特養版_サービス種類) = md.strサービス種類 OrElse
                            "52" = md.strサービス種類 OrElse
                            "55" = md.strサービス種類) AndAlso
                            md.Get日付(en.プランまたは実績.実績, d, cV4_月間スケジュール51_福祉施設.Code外泊時費用) = 0 AndAlso
                            md.is外泊時在宅サービス利用費用_対象日に算定(
                                en.プランまたは実績.実績, d) = False AndAlso
                            md.Is試行的退所サービス費_対象日に算定(
                                en.プランまたは実績.実績, d) = False AndAlso
                            md.Is他科受診時費用_対象日に算定(
                                en.プランまたは実績.実績, d) = False Then
                            'サービス回数がゼロで保険外サービスの場合
                            Continue For
                        End If

                        cr = New c一覧_日常業務_日付別
                        With cr
                            .更新キー = md.更新キー
                            .FK_利用者 = md.FK_利用者
                            .cr = mCashManager.Get利用者情報(.FK_利用者)
                            If Not isNullDate(md.開始時間) Then .開始時間 = DateJp.CDate(md.開始時間)
                            If Not isNullDate(md.終了時間) Then .終了時間 = DateJp.CDate(md.終了時間)

                            .サービス日 = 西暦YM_Int2Date日指定(md.対象年月, d)
                            ' With no actual service, the day's code comes from the day charge
                            ' that applies. The order of priority is 外泊時在宅, then 試行的退所, then 他科受診,
                            ' with 外泊時費用 last. Its name is read from the master for i開始日; a day
                            ' with service uses the record's own code and name.
                            If 0 = md.Get実績_日付(d, -1) Then
                                If md.is外泊時在宅サービス利用費用_対象日に算定(en.プランまたは実績.実績, d) Then
                                    .サービスコード6桁 = md.strサービス種類 & md.get外泊時在宅サービス利用費用Code()
                                ElseIf md.Is試行的退所サービス費_対象日に算定(en.プランまたは実績.実績, d) Then
                                    .サービスコード6桁 = md.strサービス種類 & md.Get試行的退所サービス費Code()
                                ElseIf md.Is他科受診時費用_対象日に算定(en.プランまたは実績.実績, d) Then
                                    .サービスコード6桁 = md.strサービス種類 & md.Get他科受診時費用Code()
                                Else
                                    .サービスコード6桁 = md.strサービス種類 & cV4_月間スケジュール51_福祉施設.Code外泊時費用
                                End If
                                Dim dName As String = ""
                                Dim dTanni As Integer = 0
                                ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(i開始日, .サービスコード6桁, dName, dTanni)
                                .サービス名称 = dName
                            Else
                                .サービスコード6桁 = md.strサービス種類 & md.サービスコード
                                .サービス名称 = md.サービスコード名称
                            End If

                            ' Insurance card information is looked up for the end of the service
                            ' month, and only when the user key is non-empty.
                            If "" <> .cr.PK_Key Then
                                hi = .cr.GetHokensyoInf(月末(.サービス日), False, "")
                                .保険証情報 = hi
                            End If

                            '----------
                            '  初期化
                            '-----------
                            ReDim .付帯_サービスコードList(8)
                            ' Nine slots marked --- as empty; the fill loop below looks for the
                            ' first slot with this marker.
                            For j = 0 To .付帯_サービスコードList.Length - 1
                                .付帯_サービスコードList(j) = "---"
                            Next
                        End With

                        mBound += 1
                        ioList(mBound) = cr

                        '--------------------------
                        ' すべての付帯_サービスコード
                        '-------------------------
                        SqlStr = New cSqlString
                        ' Only codes with a non-empty 課金コード that were used at least once that day
                        ' are placed. Each use takes its own slot, e.g. A used twice and B once
                        ' gives A, A, B, then six --- slots.
                        For Each サービス In md.Get付帯_サービスコード_リスト(False)
                            fuku = mCashManager.Get保険外サービス情報(サービス)
                            If "" = fuku.課金コード Then Continue For

                            d回数分 = md.Get日付_付帯サービス(en.プランまたは実績.実績, d, サービス)
                            If 0 < d回数分 Then
                                For k = 0 To cr.付帯_サービスコードList.Length - 1
                                    If "---" = cr.付帯_サービスコードList(k) Then
                                        ' Fills consecutive free slots, one per use, changing the
                                        ' loop variable k directly. It stops when the ninth slot
                                        ' is filled, and once all nine are taken, later codes add
                                        ' nothing.
                                        For j = 1 To md.Get日付_付帯サービス(en.プランまたは実績.実績, 日付D_Int(cr.サービス日), サービス)
                                            cr.付帯_サービスコードList(k) = サービス
                                            SqlStr.Add(サービス, True, "'", ",", "")
                                            k += 1
                                            If k = cr.付帯_サービスコードList.Length Then
                                                Exit For
                                            End If
                                        Next

                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                        cr.サービス種類数 = SqlStr.List.Length

                    Next


                    Exit Sub
                End If
            Next

        End Sub

        ''' <summary>
        ''' Counts filled slots whose service is flagged as 居住費, so repeated uses of one code count
        ''' separately: two slots of the same 居住費 code return True.
        ''' </summary>
        Public Function is居住費_重複算定() As Boolean
            Dim 件数 As Integer

            件数 = (From d
                    In Me.付帯_サービスコードList
                    Where d <> "---" AndAlso
                          mCashManager.Get保険外サービス情報(d)._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.居住費).Count()
            Return 2 <= 件数

        End Function

    End Class

    '========================================================
    ' 月別表示　利用者毎用一覧表データ
    '========================================================
    Partial Public Class c一覧_日常業務_月別表示_利用者毎用
        ''' <summary>
        ''' One row of the per-user monthly report, consumed by PrintBody月別表示利用者毎.
        ''' </summary>
        Public FK_利用者 As String
        Public cr As cCashRiyosya
        Public 被保番号 As String
        Public サービス年月_1日 As Date
        '----------
        ' 月計
        '----------
        Public 利用回数 As Integer
        '-------------
        ' 付帯サービス
        '-------------
        Public 付帯サービスリスト As List(Of String)
        ''' <summary>
        ''' Parallel to 付帯サービスリスト: the count at each index belongs to the code at the same index.
        ''' </summary>
        Public 付帯サービス件数 As List(Of Integer)
        Public 更新キー As String
    End Class

End Class
