' Lays out the printed add-on service (付帯サービス) list as lists of c印刷_Cell, one list per page, and
' queues each finished list on m印刷処理.PrintDataListOfList. Each page builder calls PrintHeader when
' it starts a page, a body method once per record and a footer once after the last record. mPageNo
' picks the layout variant: 0 for per-date settings of all users, 1 for per-user settings, and 2
' or 3 for the monthly views. PrintHeader must run before any body row, because it sets
' Int付帯サービスLeft, the left edge of the ten service columns that body and footer cells use to size
' those columns. Body methods add to the 件数 of each displayed a表示_付帯サービスリスト entry, and the footers
' read those running counts for their totals.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cV4_実績管理_付帯サービス設定と表示
	Inherits c一覧表示_基本クラス

#Region "印刷処理"

    ''' <summary>
    ''' Puts 32 records on each page, counting rows in PageCount. Example: records 1 to 32 fill page
    ''' 1 and record 33 starts page 2 with a new header. PageNo and the unit-price list are not read
    ''' here. The service code and count lists are passed only to the footer.
    ''' </summary>
    Private Sub Print利用者別表示(PageNo As Integer, ByVal PrintWidth As Integer,
                        ByVal Selected分類 As String,
                        ByVal d対象年月日 As Date,
                        ByVal Selectedサービス種類 As String,
                        mSelected付帯サービスコードList() As String,
                        ByVal mSelected付帯サービス単価List() As Integer,
                        ByVal mSelected付帯サービス件数List() As Integer,
                        ByVal m利用者List() As c一覧_日常業務_日付別)

        Dim PageCount As Integer
        Dim pPrintDataList As New Generic.List(Of c印刷_Cell) '印刷対象のデータリスト
        Dim RefTop As Integer
        Dim pPageNo As Integer

        '--------------------------------------
        'PrintDataList作成
        '--------------------------------------
        PageCount = 1                                   'この行数になったら、改ページ

        For RecordNo = 0 To m利用者List.Length - 1

            '-----------------------------------------
            'ヘッダー部の作成
            '   分類：訪問看護
            '	年月：2007年11月
            '   サービス：訪看Ⅰ１（利用者付帯サービス一覧表）
            '   （利用者別設定）
            '-----------------------------------------
            If PageCount = 1 Then
                ' pPageNo counts the pages of this print run from 1, and the header prints it as
                ' "nページ".
                pPageNo += 1 'ページ番号
                RefTop = 0
                ' Each page needs a new list, because the previous list object is already queued
                ' on PrintDataListOfList.
                pPrintDataList = New Generic.List(Of c印刷_Cell)
                PrintHeader(PageNo, RefTop, pPrintDataList, PrintWidth, _
                Selected分類, d対象年月日, Selectedサービス種類, "", "", pPageNo)

                '-----------------------------------------
                '明細部の作成
                '-----------------------------------------
                PrintBody利用者別表示(RecordNo + 1, RefTop, pPrintDataList, PrintWidth, m利用者List(RecordNo))

            ElseIf PageCount = 32 Then
                '-----------------------------------------
                '明細部の作成
                '-----------------------------------------
                PrintBody利用者別表示(RecordNo + 1, RefTop, pPrintDataList, PrintWidth, m利用者List(RecordNo))
                ' The 32nd row closes the page. Setting PageCount to 0 lets the increment below
                ' return it to 1, so the next record opens a new page.
                m印刷処理.PrintDataListOfList.Add(pPrintDataList)
                PageCount = 0

            Else
                '-----------------------------------------
                '明細部の作成
                '-----------------------------------------
                PrintBody利用者別表示(RecordNo + 1, RefTop, pPrintDataList, PrintWidth, m利用者List(RecordNo))
            End If
            PageCount += 1      'LoopでIntCountLineを一つづつ増やす
        Next RecordNo

        ' With no records nothing is queued, not even a header page.
        If Not m利用者List.Length = 0 Then
            '合計部の書き出し
            PrintFooter利用者別表示(RefTop, pPrintDataList, PrintWidth, m利用者List.Length, mSelected付帯サービスコードList, mSelected付帯サービス件数List)
            ' PageCount is 1 here only when the last row closed a full page, as with 64 records.
            ' In that case the footer cells went into the list object that is already queued, so
            ' it is not added a second time.
            If PageCount <> 1 Then
                m印刷処理.PrintDataListOfList.Add(pPrintDataList)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Adds the page header cells to PrintDataList and returns RefTop as the y position where the
    ''' first body row starts. Most cells are built by CellCopy from the cell before them, with only
    ''' the properties set here changed, so their order matters. The header also sets Int付帯サービスLeft
    ''' for the body and footer methods. PageNo and Selected利用者名 are not read.
    ''' </summary>
    Private Sub PrintHeader(PageNo As Integer,
                                    ByRef RefTop As Integer,
                                    ByVal PrintDataList As Generic.List(Of c印刷_Cell),
                                    ByVal PrintWidth As Integer,
                                    ByVal Selected分類 As String,
                                    ByVal d対象年月日 As Date,
                                    ByVal Selectedサービス種類 As String,
                                    ByVal Selected利用者名 As String,
                                    ByVal Selected基準年月 As String,
                                    ByVal ページ番号 As Integer)

        'Page
        '0--------------------------------------------------------------------------------------------------------------------
        '1                         　　　　　　利用者付帯サービス一覧表（2018年07月）（（2018年07月01日（日））					
        '2                                                    　　　　　　印刷：2018年07月13日（金）					
        '2分類：訪問介護 　　　　　　　　　　　　　														
        '3                   　　　　　　　　　　（利用者別設定：基準年月） 															
        '4利用者名：利用者Ａ 　              　 　　　				                    （日付） (1)	(2)	(3)	(4)	(5)	(6)	
        '						　　　　　	全身介助―20		常食		臥床解除	体位転換	身体整容	全身清拭	入浴介助	排便介助
        '6	8月16日（月）							 　　　2	 　　　3	 　　　4	 　　　5	 　　　6	 　　　7↑	 　　　8	 　　　9
        '					１	訪問介護サービス	Ⅱ２　自宅	◯	◯			◯					◯		
        '--------------------------------------------------------------------------------------------------------------------
        Dim LineColor As Color = mPrintBackColor_Gray
        Dim ValX As Integer
        Dim ValY As Integer
        Dim Space As String = ""
        Dim strBaseDate As String = ""
        Dim strCaption As String = ""

        'TOP
        Dim cell印刷日時 As New c印刷_Cell
        PrintDataList.Add(cell印刷日時)
        With cell印刷日時
            .NoFrame = True
            ' The print date is Now in Japanese-era format, right-aligned at the page's right
            ' edge.
            .Text1 = "印刷：" & fc.d日付関係.和暦YMD(Now, False)
            .FontName = ("ＭＳ ゴシック")
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .left = PrintWidth
            .top = 0
            ValY = .top
            .width = 0
            .height = 40
        End With
        ' The page number sits under the print date and is pushed a further 10 down.
        Dim cellページ番号 As c印刷_Cell = cell印刷日時.CellCopy(cell印刷日時, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cellページ番号
            .top += 10
            .Text1 = ページ番号 & "ページ"
        End With

        '-----------------------------------------------------------------------
        '左上：表示期間と曜日　　（表示内容【"対象期間","基準日"、"月"】で変化）"
        '-----------------------------------------------------------------------
        Dim cell分類 As New c印刷_Cell
        PrintDataList.Add(cell分類)
        With cell分類
            .Text1 = "分類：" & Selected分類
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .left = 0
            .top = ValY
            .width = 0
            .height = 40
        End With

        Dim cell対象年月日 As c印刷_Cell = cell分類.CellCopy(cell分類, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell対象年月日
            ' In mode 0 this line shows the target date and weekday. In mode 1 it shows the name
            ' of the user held in mFirstCare_共通情報.Selected利用者Key, looked up through mCashManager.
            If mPageNo = 0 Then
                .Text1 = fc.d日付関係.和暦YMD(d対象年月日, False) & "：" & fc.d日付関係.曜日_String(d対象年月日)
            ElseIf mPageNo = 1 Then
                .Text1 = "利用者名：" & mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei

            End If
        End With

        ' The monthly and per-user modes (mPageNo 1 and up) add the base month 500 to the right on
        ' the same line.
        If 1 <= mPageNo Then
            Dim cell基準年月 As c印刷_Cell = cell対象年月日.CellCopy(cell対象年月日, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell基準年月
                .left += 500
                .Text1 = Selected基準年月
            End With
        End If

        '-----------------------------------------------------------------------
        '------------          右上（ページNo）            ---------------
        '-----------------------------------------------------------------------
        Dim cell利用者名目 As c印刷_Cell = cell分類.CellCopy(cell分類, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell利用者名目
            .Fontsize = 9
            .FontBold = False
            .FontColor = System.Drawing.Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .left = 1110
            .width = PrintWidth - .left
            .height = 40
        End With


        '-----------------------------------------------------------------------
        '上段2タイトル　     （サービス種類名）
        '-----------------------------------------------------------------------
        Dim cell利用者付帯サービス一覧表 As c印刷_Cell = cell利用者名目.CellCopy(cell利用者名目, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell利用者付帯サービス一覧表
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = c請求_基本.Getサービス種類名称(Selectedサービス種類, en.Getサービス種類名称_オプション.短縮名)
            ' Option居宅予防 = 2 prefixes the service type name with 介護予防 (preventive care).
            If Option居宅予防 = 2 Then
                .Text1 = "介護予防" & .Text1
            End If
            .Text1 = .Text1 & " 利用者付帯サービス一覧表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .NoFrame = True
            .left = 0
            .width = PrintWidth
            .height = 50
        End With

        ' Direction なし puts this cell on the title row itself, shifted 1000 to the right, to show
        ' which view mode is printed.
        Dim cell表示 As c印刷_Cell = cell利用者付帯サービス一覧表.CellCopy(cell利用者付帯サービス一覧表, PrintDataList, en.印刷セル_コピー方向.なし, 1)
        With cell表示
            .Fontsize = 10
            .FontBold = False
            .left += 1000
            If mPageNo = 0 Then
                .Text1 = "（日付別設定：全利用者）"
            ElseIf mPageNo = 1 Then
                .Text1 = "（利用者別設定：基準年月）"
            ElseIf mPageNo = 2 Then
                .Text1 = "（月別表示：日付毎）"
            ElseIf mPageNo = 3 Then
                .Text1 = "（月別表示：利用者毎）"
            End If
        End With

        '-----------------------------------------------------------------------
        '灰色背景
        '-----------------------------------------------------------------------
        Dim cell背景 As c印刷_Cell = cell利用者付帯サービス一覧表.CellCopy(cell利用者付帯サービス一覧表, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell背景
            .BackColor = LineColor
            .NoFrame = True
            ' ValX is never assigned, so this band starts at x = 0.
            .left = ValX
            .height = 20
            .width = PrintWidth
        End With
        '-----------------------------------------------------------------------
        '太線で区切る（欄外）
        '-----------------------------------------------------------------------
        Dim cell見出し As c印刷_Cell = cell背景.CellCopy(cell背景, PrintDataList, en.印刷セル_コピー方向.Y, 1)

        With cell見出し
            .top += 30
            .left += 50
            .Fontsize = 10
            .FontBold = False
            .BackColor = Color.White
            ' The first heading column is the user name in modes 0 and 3, and the date in modes 1
            ' and 2.
            If mPageNo = 0 Or mPageNo = 3 Then
                .Text1 = "利用者氏名"
            ElseIf mPageNo = 1 Or mPageNo = 2 Then
                .Text1 = "月日"
            End If

            .width = 240
            .height = 40

        End With

        Dim cell最終 As c印刷_Cell = cell見出し

        ' Modes 0 and 1 head the fixed columns as service name, kind count and amount. Facility
        ' services (Is施設系サービス) also get a start-end time column. Modes 2 and 3 head them as users
        ' or uses, count, kinds and amount instead.
        If mPageNo = 0 Or mPageNo = 1 Then
            If Is施設系サービス = True Then
                Dim cell実施時間_月 As c印刷_Cell = cell最終.CellCopy(cell最終, PrintDataList, en.印刷セル_コピー方向.X, 1)
                With cell実施時間_月
                    .Text1 = "開始-終了"
                End With
                cell最終 = cell実施時間_月
            End If

            Dim cell介護保険サービス名称_月 As c印刷_Cell = cell最終.CellCopy(cell最終, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell介護保険サービス名称_月
                .Text1 = "介護保険サービス名称"
                .width = 450
            End With

            Dim cell回数_月 As c印刷_Cell = cell介護保険サービス名称_月.CellCopy(cell介護保険サービス名称_月, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell回数_月
                .Text1 = "種類数"
                .width = 150
            End With

            Dim cell単位_月 As c印刷_Cell = cell回数_月.CellCopy(cell回数_月, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell単位_月
                .Text1 = "金額"
                .width = 150
            End With
            cell最終 = cell単位_月
        ElseIf mPageNo = 2 Or mPageNo = 3 Then
            Dim cell利用回数_実績 As c印刷_Cell = cell最終.CellCopy(cell最終, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell利用回数_実績
                If mPageNo = 2 Then
                    .Text1 = "利用者数"
                ElseIf mPageNo = 3 Then
                    .Text1 = "利用回数"
                End If
                .width = 200
            End With

            Dim cell内実績数_実績 As c印刷_Cell = cell利用回数_実績.CellCopy(cell利用回数_実績, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell内実績数_実績
                .Text1 = "件数※"
            End With

            Dim cell内種類数_実績 As c印刷_Cell = cell内実績数_実績.CellCopy(cell内実績数_実績, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell内種類数_実績
                .Text1 = "種類数"
                .width = 220
            End With
            Dim cell合計金額 As c印刷_Cell = cell内種類数_実績.CellCopy(cell内種類数_実績, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell合計金額
                .Text1 = "金額"
                .width = 150
            End With
            cell最終 = cell合計金額
        End If

        ' Everything to the right of the last fixed column is shared by the ten service columns.
        Int付帯サービスLeft = cell最終.left + cell最終.width

        ' Prints ten service columns from index Int付帯カウント onward. a表示_付帯サービスリスト must therefore
        ' hold at least Int付帯カウント + 10 entries.
        For holidayNo As Integer = Int付帯カウント To (Int付帯カウント + 9)

            Dim 事業所コード As String = a表示_付帯サービスリスト(holidayNo).サービスコード
            '（訪問看護の場合Ⅰ３までⅡ４以降があるから）
            'サービスコードで検索する
            Dim 列Cell As c印刷_Cell = cell最終.CellCopy(cell最終, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With 列Cell
                .NoFrame = True

                Dim s() As String
                ' Charge names longer than 10 characters use font 6 and are broken every 6
                ' characters. Shorter names use font 7 and are broken every 5.
                If mCashManager.Get保険外サービス情報(事業所コード).課金名称 IsNot Nothing AndAlso mCashManager.Get保険外サービス情報(事業所コード).課金名称.Length > 10 Then
                    .Fontsize = 6
                    s = m印刷処理.MakeSentence(mCashManager.Get保険外サービス情報(事業所コード).課金名称, 6, vbNewLine, False)
                Else
                    .Fontsize = 7
                    s = m印刷処理.MakeSentence(mCashManager.Get保険外サービス情報(事業所コード).課金名称, 5, vbNewLine, False)
                End If
                ' ReDim Preserve forces exactly four elements, so s(1) to s(3) can be read whether
                ' MakeSentence returned fewer lines or more. Only those three lines are printed.
                ReDim Preserve s(3)

                .Text1 = s(1)
                .Text2 = s(2)
                .Text3 = s(3)
                ' Each service column gets a tenth of the remaining width. Example: PrintWidth
                ' 2000 with Int付帯サービスLeft 1000 gives columns 100 wide.
                .width = CInt((PrintWidth - Int付帯サービスLeft) / 10)
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            End With

            ' A price line such as "(\1,200)" appears under the name only when the service's price
            ' is not zero.
            If mCashManager.Get保険外サービス情報(事業所コード).金額 <> 0 Then
                Dim cell部位 As c印刷_Cell = 列Cell.CellCopy(列Cell, PrintDataList, en.印刷セル_コピー方向.Y, 1)
                With cell部位
                    .Fontsize = 7
                    .top += 10
                    .Text1 = "(\" & Format(mCashManager.Get保険外サービス情報(事業所コード).金額, "#,##0") & ")"
                End With
            End If
            ' The chain continues from the name cell, not the price cell, so the price line never
            ' shifts the next column.
            cell最終 = 列Cell
        Next

        ' Body rows start 40 below the bottom of the last column heading, where the rule line is
        ' drawn.
        RefTop = cell最終.top + cell最終.height + 40

        '罫線
        Dim cell罫線 As c印刷_Cell = cell最終.CellCopy(cell最終, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell罫線
            .left = 0
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With

    End Sub

    ''' <summary>
    ''' Prints one row for a single record in the per-date or per-user layout, and moves RefTop down
    ''' by one row height (45). For each displayed service column it counts how often that service
    ''' code appears in the record, and adds that count to the service's running 件数. The footer
    ''' reads those counts, so every row must go through here first.
    ''' </summary>
    Private Sub PrintBody利用者別表示(ByVal 通しNo As Integer, ByRef RefTop As Integer,
                      ByVal PrintDataList As Generic.List(Of c印刷_Cell),
                      ByVal PrintWidth As Integer,
                      ByVal i利用者データ As cV4_実績管理_付帯サービス設定と表示.c一覧_日常業務_日付別)

        Dim 合計金額 As Integer
        Dim cell As New c印刷_Cell
        PrintDataList.Add(cell)
        Dim cell金額 As c印刷_Cell
        Dim 種類数 As Integer
        Dim sqlサービスコード As cSqlString
        Dim 該当数 As Integer
        Dim Is該当 As Boolean

        With cell
            .top = RefTop
            ' Mode 0 starts the row with the serial number. The other modes start with the service
            ' date and the first character of its weekday.
            If mPageNo = 0 Then
                .width = 80
                .Text1 = 通しNo
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            Else
                .left = 80
                .width = 250
                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                .Text1 = fc.d日付関係.和暦MD(i利用者データ.サービス日, False) & "(" & Mid(fc.d日付関係.曜日_String(i利用者データ.サービス日), 1, 1) & ")"
            End If
            .AttrLine = False
            .NoFrame = True
            .height = 45
        End With
        ' RefTop moves to the next row now, while the rest of this row is chained sideways from
        ' this cell.
        RefTop = cell.top + cell.height

        '利用者氏名
        If mPageNo = 0 Then
            cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                .Text1 = i利用者データ.cr.simei
                .width = 250
            End With
        End If

        '開始-終了
        If Is施設系サービス = True Then
            ' Facility services get the start-end time column, matching the extra header column.
            cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell
                .Text1 = サービス日付String(i利用者データ)
                .width = 240
            End With
        End If

        '介護保険サービス名称
        cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            ' Service names of 12 or more characters drop to font 7 so they fit in 450.
            If i利用者データ.サービス名称.Length >= 12 Then
                .Fontsize = 7
            Else
                .Fontsize = 9
            End If
            .Text1 = i利用者データ.サービス名称
            .width = 450
        End With

        種類数 = 0
        合計金額 = 0
        sqlサービスコード = New cSqlString
        ' "---" entries are placeholders and are skipped. 合計金額 adds the price once per occurrence:
        ' codes {A, A, ---} with A at 300 give 600. The kind count shown is then taken from the
        ' entries held in sqlサービスコード, not from the loop counter.
        For Each サービスコード As String In i利用者データ.付帯_サービスコードList
            If サービスコード <> "---" Then
                種類数 += 1
                合計金額 += mCashManager.Get保険外サービス情報(サービスコード).金額
                sqlサービスコード.Add(サービスコード, True, "'", ",", "")
            End If
        Next サービスコード
        種類数 = sqlサービスコード.List.Length

        '種類数
        cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell
            .Fontsize = 10
            ' A count of zero leaves the cell blank rather than printing "0 種".
            If 種類数 <> 0 Then
                .Text1 = 種類数 & " 種"
            End If
            .width = 90
        End With

        '金額
        cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
            .width = 170
        End With
        ' The amount is placed inside the 170-wide right-aligned cell without moving along, and is
        ' padded to a fixed width of 6 half-width characters. It is printed only when it is not
        ' zero.
        cell金額 = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.なし, 1)
        With cell金額
            .width = 140
            If 合計金額 <> 0 Then
                .Text1 = "\" & fc.s文字関係.To文字列_半角文字数桁固定(Format(合計金額, "#,##0"), 6, False)
            End If
        End With

        '付帯サービス毎の該当
        For holidayNo As Integer = Int付帯カウント To (Int付帯カウント + 9)
            ' One cell per displayed service column. 該当数 is how many times that column's code
            ' appears in this record, ignoring "---".
            cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.X, 1)
            該当数 = 0
            Is該当 = False
            With cell
                .NoFrame = True
                For Each 該当コード As String In i利用者データ.付帯_サービスコードList
                    If 該当コード <> "---" Then
                        If 該当コード = a表示_付帯サービスリスト(holidayNo).サービスコード Then
                            該当数 += 1
                        End If
                    End If
                Next 該当コード
                If 該当数 <> 0 Then
                    .Text1 = "該当"
                    ' Repeats are shown as a count. Two matches print "該当(2)", and one match
                    ' prints only "該当".
                    If 該当数 > 1 Then
                        .Text1 &= String.Format("({0})", 該当数)
                    End If
                    ' This running total is what PrintFooter利用者別表示 prints under each column.
                    a表示_付帯サービスリスト(holidayNo).件数 += 該当数
                Else
                    .Text1 = ""
                End If
                ' Same width rule as the header, so the cells line up with the headings.
                .width = CInt((PrintWidth - Int付帯サービスLeft) / 10)
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            End With
        Next holidayNo

        '罫線
        cell = cell.CellCopy(cell, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell
            .left = 0
            .AttrLine = True
            .width = PrintWidth
            .height = 0
        End With
    End Sub

    ''' <summary>
    ''' 【付帯サービス】
    ''' </summary>
    Private Sub PrintFooter利用者別表示(ByRef RefTop As Integer,
                       ByVal PrintDataList As Generic.List(Of c印刷_Cell),
                       ByVal PrintWidth As Integer,
                       ByVal 利用者数 As Integer,
                       ByVal mSelected付帯サービスコードList() As String,
                       ByVal mSelected付帯サービス件数List() As Integer)

        ' Prints the totals block below the last row: a rule line, the user or service count, the
        ' grand total amount and count, and a count and subtotal under each service column.
        Dim Val対象月合計_実施件数 As Integer

        Dim cell罫線 As New c印刷_Cell
        PrintDataList.Add(cell罫線)
        With cell罫線
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With
        '次の行へ位置を設定
        Dim cell合計 As c印刷_Cell = cell罫線.CellCopy(cell罫線, PrintDataList, en.印刷セル_コピー方向.なし, 1)
        ' The totals start 4 below the rule line.
        With cell合計
            .top += 4

        End With

        '次の行へ
        Dim cell利用者数 As c印刷_Cell = cell合計.CellCopy(cell合計, PrintDataList, en.印刷セル_コピー方向.Y, 1)

        With cell利用者数
            .AttrLine = False
            .NoFrame = True
            .left = 160
            .height = 45
            .width = 80
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央

            ' Mode 0 counts users. The other modes count rows as insurance service records.
            If mPageNo = 0 Then
                .Text1 = "利用者数：" & 利用者数 & "名"
            Else
                .Text1 = "介護保険サービス件数：" & 利用者数 & "件"

            End If

        End With

        ' The grand totals cover every entry of a表示_付帯サービスリスト, not only the ten columns on the
        ' page. Each entry adds price × 件数, so a 300 price with 件数 4 adds 1,200. They are stored
        ' in fields rather than locals.
        Me.m対象月合計金額 = 0
        Me.m対象月合計件数 = 0
        For Each wサービス As c付帯サービスリスト In Me.a表示_付帯サービスリスト
            Me.m対象月合計金額 = Me.m対象月合計金額 + (mCashManager.Get保険外サービス情報(wサービス.サービスコード).金額 * wサービス.件数)
            Me.m対象月合計件数 = Me.m対象月合計件数 + (wサービス.件数)
        Next wサービス

        Dim cell合計金額 As c印刷_Cell = cell利用者数.CellCopy(cell利用者数, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell合計金額
            .left = 800
            .Text1 = "合計："
            .width = 100
        End With

        Dim cell合計額 As c印刷_Cell = cell合計金額.CellCopy(cell合計金額, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell合計額
            ' The amount goes under "合計：" and the count goes to its right.
            .Text1 = "計 \ " & Format(Me.m対象月合計金額, "###,##0")

        End With


        Dim cell回数_課金合計明細 As c印刷_Cell = cell合計金額.CellCopy(cell合計金額, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell回数_課金合計明細
            .Text1 = Me.m対象月合計件数 & " 件"
        End With

        '次の行へ
        Dim cell直前 As c印刷_Cell = cell回数_課金合計明細
        Val対象月合計_実施件数 = 0
        For holidayNo As Integer = Int付帯カウント To (Int付帯カウント + 9)
            '件数×単価＝サービス毎の小計
            Dim cell実績件数 As c印刷_Cell = cell直前.CellCopy(cell直前, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell実績件数
                If Me.a表示_付帯サービスリスト(holidayNo).件数 <> 0 Then
                    .Text1 = Me.a表示_付帯サービスリスト(holidayNo).件数 & "件"
                Else
                    .Text1 = ""
                End If
                .width = CInt((PrintWidth - Int付帯サービスLeft) / 10)
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央

                ' Only the first column is placed at Int付帯サービスLeft explicitly. Each later one
                ' follows the previous count cell.
                If Val対象月合計_実施件数 = 0 Then
                    .left = Int付帯サービスLeft
                End If

            End With
            Dim cell合計金額明細 As c印刷_Cell = cell実績件数.CellCopy(cell実績件数, PrintDataList, en.印刷セル_コピー方向.Y, 1)
            With cell合計金額明細

                If Me.a表示_付帯サービスリスト(holidayNo).件数 <> 0 Then
                    ' Each column's subtotal is 件数 × unit price, for example 3 × 500 printed as "計
                    ' \1,500". Zero-count columns stay blank.
                    .Text1 = "計 \" & Format((Me.a表示_付帯サービスリスト(holidayNo).件数 * mCashManager.Get保険外サービス情報(Me.a表示_付帯サービスリスト(holidayNo).サービスコード).金額), "###,##0")
                End If
                .FontName = ("ＭＳ ゴシック")
                .Fontsize = 8

            End With
            cell直前 = cell実績件数
            Val対象月合計_実施件数 += 1
        Next holidayNo
    End Sub

    ''' <summary>
    ''' Prints the monthly per-date view. Every record goes into one cell list: PageCount only
    ''' decides that the header is drawn before the first record, and there is no page break. The
    ''' monthly total fields are reset first, then filled by the body method.
    ''' </summary>
    Private Sub Print月別表示日付毎(PageNo As Integer, ByVal PrintWidth As Integer,
                                      ByVal Selected分類 As String,
                                      ByVal d基準年月 As String,
                                      ByVal selected利用者 As String,
                                      ByVal Selectedサービス種類 As String,
                                      ByVal mSelected付帯サービスコードList() As String,
                                      ByVal mSelected付帯サービス単価List() As Integer,
                                      ByVal mSelected付帯サービス件数List() As Integer,
                                      ByVal m日付List() As cV4_実績管理_付帯サービス設定と表示.c一覧_日常業務_月別表示_日付毎用)

        Dim PageCount As Integer
        Dim pPrintDataList As New Generic.List(Of c印刷_Cell) '印刷対象のデータリスト
        Dim RefTop As Integer
        Dim pPageNo As Integer

        ' These totals build up across PrintBody月別表示日付毎 calls, so they must start at zero for each
        ' print.
        m月別表示日付毎_合計利用者数 = 0
        m月別表示日付毎_合計件数 = 0
        m月別表示日付毎_合計金額 = 0
        '--------------------------------------
        'PrintDataList作成
        '--------------------------------------
        PageCount = 1                                   'この行数になったら、改ページ

        For RecordNo = 0 To m日付List.Length - 1
            '-----------------------------------------
            'ヘッダー部の作成
            '	年月：2007年11月
            '   サービス：訪看Ⅰ１（利用者付帯サービス一覧表）
            '   （利用者別設定）
            '--------------------------------------
            If PageCount = 1 Then
                ' No date is passed here, because the date line in the header is used only in mode
                ' 0.
                pPageNo += 1 'ページ番号
                RefTop = 0
                pPrintDataList = New Generic.List(Of c印刷_Cell)
                PrintHeader(PageNo, RefTop, pPrintDataList, PrintWidth, _
                Selected分類, Nothing, Selectedサービス種類, selected利用者, d基準年月, pPageNo)

                '-----------------------------------------
                '明細部の作成
                '-----------------------------------------
                PrintBody月別表示日付毎(RecordNo + 1, RefTop, pPrintDataList, PrintWidth, m日付List(RecordNo), mSelected付帯サービスコードList)

            Else
                '-----------------------------------------
                '明細部の作成
                '-----------------------------------------
                PrintBody月別表示日付毎(RecordNo + 1, RefTop, pPrintDataList, PrintWidth, m日付List(RecordNo), mSelected付帯サービスコードList)
            End If

            PageCount += 1      'LoopでIntCountLineを一つづつ増やす

        Next RecordNo

        ' The footer is added and the single list is queued only when there are records.
        If Not m日付List.Length = 0 Then
            '合計部の書き出し
            PrintFooter月別表示日付毎(RefTop, pPrintDataList, PrintWidth, m日付List.Length, mSelected付帯サービスコードList, mSelected付帯サービス件数List)
            m印刷処理.PrintDataListOfList.Add(pPrintDataList)
        End If

    End Sub

    ''' <summary>
    ''' Prints one date row: the date, the user count, the service count, the number of kinds and
    ''' the amount. It then adds the user count, service count and amount to the monthly total
    ''' fields. For each of the ten service columns, it looks up that day's count for the service
    ''' and adds it to the service's running 件数.
    ''' </summary>
    Private Sub PrintBody月別表示日付毎(ByVal 通しNo As Integer, ByRef RefTop As Integer,
                      ByVal PrintDataList As Generic.List(Of c印刷_Cell),
                      ByVal PrintWidth As Integer,
                      ByVal i日付毎データ As cV4_実績管理_付帯サービス設定と表示.c一覧_日常業務_月別表示_日付毎用,
                      ByVal mSelected付帯サービスコードList() As String)

        'Page
        '------------------------------------------------------------------------------------------
        '   1	6/1(木) 	 1　名	6　件 	10　種		
        '						訪I①a同1		300		
        '------------------------------------------------------------------------------------------

        Dim cell罫線 As New c印刷_Cell
        PrintDataList.Add(cell罫線)
        With cell罫線
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With


        ' The rule line goes above the row, and the date cell is copied below it.
        Dim cell日付 As c印刷_Cell = cell罫線.CellCopy(cell罫線, PrintDataList, en.印刷セル_コピー方向.Y, 1)
        With cell日付
            .AttrLine = False
            .NoFrame = True
            .height = 45
            .width = 270
            .left = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Text1 = fc.d日付関係.和暦MD(i日付毎データ.サービス年月日, False) & "(" & Mid(fc.d日付関係.曜日_String(i日付毎データ.サービス年月日), 1, 1) & ")"

        End With
        ' RefTop moves to the next row before the other cells of this row are chained sideways.
        RefTop = cell日付.top + cell日付.height

        Dim cell利用者数 As c印刷_Cell = cell日付.CellCopy(cell日付, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell利用者数
            ' The user count is padded to 2 half-width characters so that the columns line up.
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i日付毎データ.利用者リスト.Count, 2, False) & " 名"
            .width = 200
        End With

        '月毎の合計用変数
        Me.m月別表示日付毎_合計利用者数 = Me.m月別表示日付毎_合計利用者数 + i日付毎データ.利用者リスト.Count

        'Col1 = 件数--------------------------------------------------------
        Dim 件数 As Integer = 0
        Dim 金額 As Integer = 0
        ' 件数 and 金額 start at zero and are handed to Calc日付単位の合計. Whatever they hold afterwards is
        ' printed and added to the monthly totals.
        i日付毎データ.Calc日付単位の合計(件数, 金額)

        Dim cell総種類数合計_件数 As c印刷_Cell = cell利用者数.CellCopy(cell利用者数, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell総種類数合計_件数
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(件数, 2, False) & " 件"
            .width = 200
        End With
        '月毎の合計用変数
        Me.m月別表示日付毎_合計件数 = Me.m月別表示日付毎_合計件数 + 件数

        Dim cell種類数_付帯 As c印刷_Cell = cell総種類数合計_件数.CellCopy(cell総種類数合計_件数, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell種類数_付帯
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i日付毎データ.付帯サービスリスト.Count, 2, False) & " 種"
            .width = 150
        End With


        ''Col4.5 合計金額
        Dim cell付帯合計_金額 As c印刷_Cell = cell種類数_付帯.CellCopy(cell種類数_付帯, PrintDataList, en.印刷セル_コピー方向.X, 1)
        With cell付帯合計_金額
            .Text1 = "\" & fc.s文字関係.To文字列_半角文字数桁固定(Format(金額, "#,##0"), 6, False)
            .width = 200
        End With

        Me.m月別表示日付毎_合計金額 = Me.m月別表示日付毎_合計金額 + 金額

        Dim cell直前 As c印刷_Cell = cell付帯合計_金額
        ' The count for each service is found by position. 付帯サービスリスト and 付帯サービス件数 are read as
        ' parallel lists in the same order.
        For holidayNo As Integer = Int付帯カウント To (Int付帯カウント + 9)

            Dim 付帯利用数 As Integer = 0
            Dim 付帯実施件数 As Integer = 0

            ' After this loop, 付帯利用数 is the position of the column's code in 付帯サービスリスト, or that
            ' list's length when the code is absent.
            For Each 単サービス As String In i日付毎データ.付帯サービスリスト
                If Me.a表示_付帯サービスリスト(holidayNo).サービスコード = 単サービス Then
                    Exit For
                End If
                付帯利用数 = 付帯利用数 + 1
            Next 単サービス

            ' Example: services {A, B} with counts {2, 5}. Column B finds position 1 and prints 5
            ' 件. Column C ends at position 2, which is past the last count, so it prints "---".
            If 付帯利用数 <= (i日付毎データ.付帯サービス件数.Count - 1) Then
                付帯実施件数 = i日付毎データ.付帯サービス件数(付帯利用数)
                Me.a表示_付帯サービスリスト(holidayNo).件数 = Me.a表示_付帯サービスリスト(holidayNo).件数 + 付帯実施件数
            End If


            Dim cell予定件数 As c印刷_Cell = cell直前.CellCopy(cell直前, PrintDataList, en.印刷セル_コピー方向.X, 1)
            With cell予定件数
                ' Only the column whose index leaves remainder 1 when divided by 10 is placed at
                ' Int付帯サービスLeft explicitly. Each other column follows the previous cell.
                If holidayNo Mod 10 = 1 Then
                    .left = Int付帯サービスLeft
                End If
                ' Services with no count on this day print "---" instead of a number.
                If 付帯実施件数 <> 0 Then
                    .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(付帯実施件数, 3, False) & " 件"
                Else
                    .Text1 = "---"
                End If
                .width = CInt((PrintWidth - Int付帯サービスLeft) / 10)
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央

            End With
            cell直前 = cell予定件数
        Next holidayNo
    End Sub

#End Region
End Class
