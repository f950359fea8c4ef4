' Builds the print-cell pages for a list of users' billing amounts and adds them to
' m印刷処理.PrintDataListOfList. Exec利用者請求一覧表_印刷 walks the calculation results, either as one list or
' split into consecutive runs with the same payment method. For each user it looks up the invoice
' data and emits a header per page, a detail row per user, and subtotal or grand-total footers.
' The three private helpers share a running vertical position passed ByRef: the header sets it,
' and each detail row and footer moves it down.
Imports FCLib
Public Class c印刷_利用者請求_一覧表
    ''' <summary>
    ''' Shared creation date printed in the header; when mAdo.isNullDate reports it as empty,
    ''' today's date is printed instead.
    ''' </summary>
    Public Shared 印刷_請求日 As Date
    ''' <summary>
    ''' Shared switch that Exec and the header both read, so it must be set before Exec runs: True
    ''' splits the list by payment method with subtotals, False prints one list with only a grand
    ''' total.
    ''' </summary>
    Public Shared Is支払方法_対応 As Boolean

    Private m請求計算結果_利用者リスト As List(Of cV4_請求_利用者情報)
    Private m請求書データ_リスト As List(Of cデータ_請求_利用者請求書)

    ''' <summary>
    ''' Rows per page before a new page and header start; with a 47-unit row pitch, 50 rows take
    ''' 2350 units below the header.
    ''' </summary>
    Private mページ内行数 As Integer = 50

    ''' <summary>
    ''' Every page is a List(Of c印刷_Cell) appended to PrintDataListOfList. The loop index i is
    ''' rewritten inside the loop so that each pass handles one whole payment-method run.
    ''' </summary>
    Public Sub Exec利用者請求一覧表_印刷(ByVal i対象年月_Int As Integer, ByVal i請求書データ_リスト As List(Of cデータ_請求_利用者請求書), ByVal i請求計算結果_利用者リスト As List(Of cV4_請求_利用者情報))
        '帳票レイアウトの初期化
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim page_cnt As Integer '帳票の行数カウント
        Dim total_riyosya_cnt3 As Integer '率全体の利用者カウント
        Dim top各ページ頭位置 As Integer

        Dim Print_top As Integer

        Dim kingaku_保険1 As Integer = 0
        Dim kingaku_自費1 As Integer = 0
        Dim kingaku_付帯1 As Integer = 0
        Dim kingaku_請求1 As Integer = 0

        Dim kingaku_保険3 As Integer = 0
        Dim kingaku_自費3 As Integer = 0
        Dim kingaku_付帯3 As Integer = 0
        Dim kingaku_請求3 As Integer = 0

        Dim 請求書データ As cデータ_請求_利用者請求書


        ' This value goes to the helpers as their printWidth argument: it is the right edge for
        ' the date and page number, and the base for the rule widths (printWidth - 50).
        top各ページ頭位置 = 1650 '1ページ当たりの一覧の
        Print_top = 0
        page_cnt = 1

        total_riyosya_cnt3 = 0

        For i As Integer = 0 To i請求計算結果_利用者リスト.Count - 1
            Dim i次の_利用者リスト = New List(Of cV4_請求_利用者情報)
            'この行から連続している利用者データを収集する。
            Dim w支払い方法 As String

            w支払い方法 = i請求計算結果_利用者リスト(i).利用者請求書_お支払い方法

            If Is支払方法_対応 Then
                Dim k As Integer = 0
                ' Takes entries from i onward while the payment method matches entry i, stopping
                ' at the first difference, so only adjacent entries are grouped and the input
                ' order decides the groups.
                For k = i To i請求計算結果_利用者リスト.Count - 1
                    If i請求計算結果_利用者リスト(i).利用者請求書_お支払い方法 <> i請求計算結果_利用者リスト(k).利用者請求書_お支払い方法 Then Exit For
                    i次の_利用者リスト.Add(i請求計算結果_利用者リスト(k))
                Next

                'コントロールブレーク
                i = k - 1
                '改頁
                total_riyosya_cnt3 = total_riyosya_cnt3 + 1
            Else
                ' Without grouping, every user goes into a single pass, and the outer loop is left
                ' after this first pass.
                For Each cV4利用者情報 In i請求計算結果_利用者リスト
                    i次の_利用者リスト.Add(cV4利用者情報)
                Next
            End If

            Dim 改行 As Boolean = True
            Dim 出力あり As Boolean = False
            Dim pdList As New List(Of c印刷_Cell)

            Dim i次の_請求書データ As New List(Of cデータ_請求_利用者請求書)

            ' Starts at -1 so that the first matched invoice is row 0; row numbers and page breaks
            ' restart for each run.
            Dim w利用者_カウント As Integer = -1
            For Each 利用者情報 In i次の_利用者リスト
                請求書データ = cデータ_請求_利用者請求書.Find(利用者情報, i請求書データ_リスト)
                ' Users with no matching invoice get no row number, no row and no share of the
                ' totals.
                If 請求書データ Is Nothing Then Continue For
                i次の_請求書データ.Add(請求書データ)
                w利用者_カウント += 1

                ' Rows 0–49 go on the current page; row 50 (and 100, and so on) closes that page,
                ' and a fresh page with its own header and page number follows.
                If w利用者_カウント > 0 AndAlso w利用者_カウント Mod mページ内行数 = 0 Then
                    m印刷処理.PrintDataListOfList.Add(pdList)
                    出力あり = False
                    page_cnt = page_cnt + 1
                    改行 = True
                End If

                ' Besides drawing the header, this resets Print_top through its ByRef argument to
                ' the first detail line under the column headings.
                If 改行 Then
                    pdList = New List(Of c印刷_Cell)
                    print_利用者請求一覧表_Header(pdList, w支払い方法, top各ページ頭位置, Print_top, page_cnt, 利用者情報.請求年月_月初)
                    改行 = False
                End If

                print_利用者請求一覧表_Detail(pdList, 請求書データ, top各ページ頭位置, w利用者_カウント, Print_top)

                ' The "1" sums are the current run's subtotal and are cleared after each subtotal
                ' is printed; the "3" sums run across all runs for the grand total.
                kingaku_保険1 += 請求書データ.合計_利用者負担額_保険請求分
                ' The self-pay column adds full self-pay and non-insurance charges, the same sum
                ' the detail row prints.
                kingaku_自費1 += 請求書データ.合計_利用者負担額_全額自費分 + 請求書データ.合計_利用者_保険外課金分
                kingaku_付帯1 += 請求書データ.合計_利用者_付帯サービス
                kingaku_請求1 += 請求書データ.合計_請求額

                kingaku_保険3 += 請求書データ.合計_利用者負担額_保険請求分
                kingaku_自費3 += 請求書データ.合計_利用者負担額_全額自費分 + 請求書データ.合計_利用者_保険外課金分
                kingaku_付帯3 += 請求書データ.合計_利用者_付帯サービス
                kingaku_請求3 += 請求書データ.合計_請求額


                出力あり = True


                FCLib.fc._DoEvents()
            Next

            If 出力あり Then
                If Is支払方法_対応 Then

                    ' When the whole list is one run, the subtotal would equal the grand total, so
                    ' only the grand total is printed.
                    If i = i請求計算結果_利用者リスト.Count - 1 AndAlso 1 = total_riyosya_cnt3 Then
                        '小計は出力しない。
                    Else
                        print_利用者請求一覧表_Footer(pdList, top各ページ頭位置, Print_top, "　小計", kingaku_保険1, kingaku_自費1, kingaku_付帯1, kingaku_請求1)
                        kingaku_保険1 = 0
                        kingaku_自費1 = 0
                        kingaku_付帯1 = 0
                        kingaku_請求1 = 0
                    End If

                    ' The grand total comes only after the last run, below that run's subtotal on
                    ' the same page.
                    If i = i請求計算結果_利用者リスト.Count - 1 Then
                        print_利用者請求一覧表_Footer(pdList, top各ページ頭位置, Print_top, "総合計", kingaku_保険3, kingaku_自費3, kingaku_付帯3, kingaku_請求3)
                    End If

                Else
                    print_利用者請求一覧表_Footer(pdList, top各ページ頭位置, Print_top, "総合計", kingaku_保険3, kingaku_自費3, kingaku_付帯3, kingaku_請求3)
                End If

                ' A page is added only when the run produced a row; page_cnt then moves on,
                ' because the next run always opens on a new page.
                m印刷処理.PrintDataListOfList.Add(pdList)
                page_cnt = page_cnt + 1
            ElseIf Is支払方法_対応 AndAlso i = i請求計算結果_利用者リスト.Count - 1 AndAlso m印刷処理.PrintDataListOfList.Count > 0 Then
                ' The last group had no rows, so the grand total goes onto the last page already printed.
                print_利用者請求一覧表_Footer(m印刷処理.PrintDataListOfList(m印刷処理.PrintDataListOfList.Count - 1), top各ページ頭位置, Print_top, "総合計", kingaku_保険3, kingaku_自費3, kingaku_付帯3, kingaku_請求3)
            End If
            If Is支払方法_対応 = False Then Exit For
        Next

    End Sub

    ''' <summary>
    ''' Adds one row of cells at endOfTop and returns in endOfTop the top of the next row.
    ''' </summary>
    Private Sub print_利用者請求一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書, ByVal printWidth As Integer, ByVal riyosyaCnt As Integer, ByRef endOfTop As Integer)
        Dim grey2 As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        Dim print_left As Integer = 50
        Dim sholderList(0) As String

        Dim print_top As Integer
        Dim cell As c印刷_Cell

        print_top = endOfTop

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            ' riyosyaCnt is zero-based, so the printed number starts at 1, and the "##,###" format
            ' never leaves it blank.
            .Text1 = "" & Format(riyosyaCnt + 1, "##,###")
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 09
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央
            .NoFrame = True
            .left = print_left
            .top = print_top
            .width = 70
            .height = 37
        End With


        ' Each later column starts as a CellCopy of the previous cell, and then only the differing
        ' properties are set; the +30 and -50 left adjustments fine-tune where columns begin.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .NoFrame = True
            .width = 450
            .left = .left + 30
            ' Names longer than 8 characters are cut to their first 8; a 10-character name prints
            ' only its first 8.
            If Len(seikyusyoData.氏名) > 8 Then
                .Text1 = Mid(seikyusyoData.氏名, 1, 8)
            Else
                .Text1 = seikyusyoData.氏名
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            ' Printed when either number is present; if only the insured number "123" is set, the
            ' cell shows "・123".
            If Not (String.IsNullOrWhiteSpace(seikyusyoData.保険者番号) And String.IsNullOrWhiteSpace(seikyusyoData.被保険者番号)) Then
                .Text1 = seikyusyoData.保険者番号 & "・" & seikyusyoData.被保険者番号
            End If
            .width = 100
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .left = .left - 50
            .Text1 = Format(seikyusyoData.合計_利用者負担額_保険請求分, "#,###,##0") & "円"
            .width = 250
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .Text1 = Format(seikyusyoData.合計_利用者負担額_全額自費分 + seikyusyoData.合計_利用者_保険外課金分, "#,###,##0") & "円"
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .width = .width - 30
            .Text1 = Format(seikyusyoData.合計_利用者_付帯サービス, "#,###,##0") & "円"
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = .width + 60
            .Text1 = Format(seikyusyoData.合計_請求額, "#,###,##0") & "円"
        End With

        '明細ヘッダー下線の描画
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下へ, 1)
        With cell
            .NoFrame = True
            .AttrLine = True
            .BackColor = Color.FromArgb(0, 0, 1)
            .left = print_left
            .width = printWidth - 50
            .top = .top + .height
            print_top = .top
            .height = 0
        End With


        ' The rule has height 0 and sits at the row's top + 37, so the next row starts 47 units
        ' below this one (for example, 300 becomes 347).
        endOfTop = print_top + cell.height + 10

    End Sub

    ''' <summary>
    ''' Draws a thick rule and then one labelled row of the four totals, and advances endOfTop by
    ''' 60.
    ''' </summary>
    Private Sub print_利用者請求一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByRef endOfTop As Integer, ByVal midasi As String, ByVal kingaku1 As Long, ByVal kingaku2 As Long, ByVal kingaku3 As Long, ByVal kingaku4 As Long)
        Dim grey2 As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        Dim print_left As Integer = 50
        Dim sholderList(0) As String

        Dim print_top As Integer
        Dim cell As c印刷_Cell

        ' Example: endOfTop = 1000 puts the 4-unit bar at 1010–1014 and the label row at
        ' 1024–1054.
        print_top = endOfTop - 30
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = True
            .BackColor = Color.FromArgb(0, 0, 1)
            .left = print_left
            .top = print_top + 40
            .height = 4
            print_top = .top + .height + 10

            .width = printWidth - 50
        End With


        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .Text1 = ""
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 09
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央
            .NoFrame = True
            .left = print_left
            .top = print_top
            .width = 70
            .height = 30
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .NoFrame = True
            .width = 550
            .left = .left + 30
            .Text1 = midasi
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .left = .left - 50
            .FontBold = True

            .Text1 = Format(kingaku1, "##,###,##0") & "円"
            .width = 250
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .Text1 = Format(kingaku2, "##,###,##0") & "円"
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .width = .width - 30
            .Text1 = Format(kingaku3, "##,###,##0") & "円"
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .width = .width + 60
            .Text1 = Format(kingaku4, "##,###,##0") & "円"

        End With

        ' Advances from the incoming endOfTop rather than from the cells drawn, so 1000 returns
        ' 1060, just past the 1054 row bottom.
        endOfTop = endOfTop + 60

    End Sub

    ''' <summary>
    ''' Draws the creation date, title, billing month, page number, optional payment-method line and
    ''' column headings, then sets endOfTop to where the first detail row goes.
    ''' </summary>
    Private Sub print_利用者請求一覧表_Header(ByVal pdList As List(Of c印刷_Cell), ByVal shiharai As String, ByVal printWidth As Integer, ByRef endOfTop As Integer, ByVal PageNo As Integer, ByRef TaisyoNengetu As Date)

        Dim grey2 As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        Dim print_left As Integer = 50
        Dim sholderList(0) As String

        Dim cell As c印刷_Cell
        Dim print_top As Integer = 100
        ' Starts 30 units higher when grouping, to leave room for the extra payment-method line.
        If Is支払方法_対応 Then print_top = 70
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .Copies = 1
            .Text1 = "作成日："
            If mAdo.isNullDate(印刷_請求日) Then
                .Text1 = .Text1 & fc.d日付関係.和暦YMD(fc.d日付関係.当日(False), False)
            Else
                .Text1 = .Text1 & fc.d日付関係.和暦YMD(印刷_請求日, False)
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央
            .NoFrame = True
            .left = printWidth
            .top = print_top
            .width = 0
        End With
        cell = New c印刷_Cell
        pdList.Add(cell)


        With cell
            .Text1 = "利用者請求一覧表"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央
            .NoFrame = True
            .left = print_left + 0
            .top = print_top + 50
            .width = printWidth - 100
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下へ, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = False
            ' The billing month is printed in Japanese era form from the first row's 請求年月_月初 on
            ' the page.
            .Text1 = "（ " & fc.d日付関係.和暦YM(TaisyoNengetu, False) & "分 ）   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
            .left = print_left + 100
            .width = 0
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下へ, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 09
            .FontBold = False
            .Text1 = "" & Format(PageNo, "###") & " ページ  "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
            .left = printWidth
            .width = 0
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = True
            .BackColor = grey2
            .left = print_left
            .top = print_top + 50
            ' print_top now follows the grey band, and each later block is placed relative to it,
            ' so shifting the band moves everything below.
            print_top = .top
            .height = 20
            .width = printWidth - 50
        End With

        ' With grouping, the payment-method line is placed 25 below the band and moves print_top
        ' down by 35 in total.
        If Is支払方法_対応 Then
            cell = New c印刷_Cell(pdList)
            With cell
                .NoFrame = True

                .left = print_left
                .top = print_top + 25
                .height = 30
                print_top = .top + 10
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め

                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = True
                ' An empty payment method prints as ＜未指定＞, so a run of users without one is still
                ' labelled.
                .Text1 = "支払方法：" & CStr(IIf("" = shiharai, "＜未指定＞", shiharai))
            End With
        End If

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = True

            .left = print_left + 100
            .top = print_top + 30
            print_top = .top
            .height = 40
            .width = 450
            .Text1 = "利用者氏名"
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .Text1 = "保険者・被保険者番号"
            .width = 100
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .left = .left - 50
            .Text1 = "保険対象分"
            .width = 250
            .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell

            .Text1 = "保険対象外"
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .width = .width
            .Text1 = "付帯サービス"
        End With


        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右へ, 1)
        With cell
            .width = .width + 10
            .Text1 = "請 求 額 "
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = True
            .BackColor = Color.FromArgb(0, 0, 1)
            .left = print_left
            .top = print_top + 40
            .height = 4
            .width = printWidth - 50
        End With

        ' Example without grouping: print_top 100 puts the band at 150, headings at 180 and the
        ' bar at 220, so endOfTop becomes 250; with grouping (70) it becomes 255.
        endOfTop = cell.top + 30

    End Sub

End Class
