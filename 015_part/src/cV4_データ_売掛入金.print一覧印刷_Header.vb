' Builds the printed receivables-and-collections list out of c印刷_Cell objects collected in pdList.
' print一覧印刷_Header lays out the title, print date, target month, an optional payment method, a
' gray band and a two-level column header. It hands back through pCellリスト one cell per column, 13
' in all, in the order the i_ indices expect. print一覧印刷_Detail is then called once per row with
' that list: it copies each column cell downward, fills it from one cV4_データ_売掛入金 record and writes
' the copy back, so each row lands under the previous one. edit数値 right-aligns formatted numbers
' to a fixed width.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.fc
Imports FCLib.mCash__
Imports FCLib.mAdo


Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

    '繰越し分

    Private Shared Sub print一覧印刷_Header(ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), printWidth As Integer, topOfdata As cV4_データ_売掛入金, is支払い方法印刷なし As Boolean, 印刷日付 As Date, pageCnt As Integer, ByRef pCellリスト As List(Of c印刷_Cell))
        Dim p見出し As New c印刷_Cell
        Dim gray212 As Color = Color.FromArgb(212, 212, 212)

        ' Vertical positions hang off top_base: the title sits at 70, and after the later
        ' decrement the gray band sits at 80 and the column headers at 130.
        Dim top_base As Integer = 100
        p見出し = New c印刷_Cell(pdList)
        With p見出し
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .WithUnderLine = 0
            .Text1 = "   　　　　売掛入金管理一覧表   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.中
            .TextAlignV = en.印刷セル_テキスト印刷位置.縦中央
            .NoFrame = True
            .left = 0
            .top = top_base - 30
            .height = 0
            .width = printWidth

        End With

        ' The date cell starts as a same-position copy of the title, so it inherits top 70 and
        ' height 0 and only overrides font, text and horizontal placement.
        Dim p上付き日時 As c印刷_Cell = p見出し
        p上付き日時 = p上付き日時.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p上付き日時
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' 印刷日付 is passed by value, so replacing an empty date with today affects only this
            ' printout.
            If isNullDate(印刷日付) Then 印刷日付 = d日付関係.当日(False)
            .Text1 = d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.縦中央
            .NoFrame = True
            .left = printWidth - 450
            .width = 0
        End With
        top_base -= 20


        '階層
        Dim kaisou_base As Integer = 30
        '幅
        Dim W開始位置 As Integer = printWidth
        p上付き日時 = p上付き日時.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p上付き日時
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "対象年月：" & d日付関係.__和暦YM_MyDate内部用(d日付関係.西暦YM_Int2Date月初(topOfdata.対象年月)) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.縦中央
            .NoFrame = True
            .left = kaisou_base
            .width = 0
        End With
        ' The payment method is read from topOfdata alone and placed 500 units right of the month
        ' text, so it describes the page only when every row shares that method.
        If Not is支払い方法印刷なし Then
            p上付き日時 = p上付き日時.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With p上付き日時
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "支払い方法：" & topOfdata._p支払い方法.ToString
                .TextAlignH = en.印刷セル_テキスト印刷位置.左
                .TextAlignV = en.印刷セル_テキスト印刷位置.縦中央
                .NoFrame = True
                .left = kaisou_base + 500
                .width = 0
            End With
        End If


        ' The band spans from left 30 to 30 + printWidth, the same right edge the 備考 column is
        ' stretched to below.
        Dim pBorder000Cell As New c印刷_Cell
        pdList.Add(pBorder000Cell)
        With pBorder000Cell
            .NoFrame = True
            .BackColor = gray212
            .left = kaisou_base
            .top = top_base
            .height = 30
            .width = W開始位置
        End With
        ' pCellリスト is replaced rather than appended to, and ends with exactly 13 cells in the i_
        ' index order used here and in print一覧印刷_Detail.
        pCellリスト = New List(Of c印刷_Cell)
        Dim p見出し_No As c印刷_Cell
        ' Every header cell is 80 high from top 130; later columns are right-copies, so they
        ' inherit top, height and alignment and change only width and text.
        p見出し_No = New c印刷_Cell(pdList)
        With p見出し_No
            .top = top_base + 50
            .left = kaisou_base
            .width = 50

            .height = 80
            .Text1 = "No"
            .NoFrame = True
            .FrameBold = 4
            .TextAlignH = en.印刷セル_テキスト印刷位置.中
        End With
        pCellリスト.Add(p見出し_No)

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = 240
            .Text1 = "利用者氏名"
        End With
        pCellリスト.Add(p見出し_No)

        Dim mw As Integer = 181

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = "未収分累計 "
        End With
        pCellリスト.Add(p見出し_No)

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = "前月繰越分 "
        End With
        pCellリスト.Add(p見出し_No)

        ' This and the next copy reserve the positions and widths of 介護保険分 and 保険外分; their labels
        ' come from the split cells built below.
        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw

        End With
        pCellリスト.Add(p見出し_No)

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw

        End With
        pCellリスト.Add(p見出し_No)

        ' h is half the header height (80 gives 40), used to split a column into an upper group
        ' label and a lower column label.
        Dim h As Integer = CInt(p見出し_No.height / 2)

        ' Count - 1 - 1 is index 4 here, the first reserved slot, so 当月 starts there and spans
        ' both slots (2 × 181 = 362).
        p見出し_No = pCellリスト(pCellリスト.Count - 1 - 1).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p見出し_No
            .height = h
            .width = mw * 2
            .Text1 = "当月"
        End With
        Dim pBorder当月Cell As c印刷_Cell = p見出し_No

        ' The lower labels are printed but not added to pCellリスト, so the list keeps the
        ' full-height slots at indices 4 and 5.
        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p見出し_No
            .width = mw
            .Text1 = "介護保険分"
        End With
        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = "保険外分"
        End With

        ' Copying from the list's last slot (index 5) puts 調整分 at index 6, straight after the
        ' reserved slots.
        p見出し_No = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = "調整分 "
        End With
        pCellリスト.Add(p見出し_No)

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = "【合　計】 "

        End With
        pCellリスト.Add(p見出し_No)


        ' Untitled slot 8 is labelled by the 当月 / 回収金額 pair stacked over it next.
        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = ""

        End With
        pCellリスト.Add(p見出し_No)

        p見出し_No = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p見出し_No
            .height = h
            .Text1 = "当月"
        End With
        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p見出し_No
            .Text1 = "回収金額"
        End With
        ' pBorder当月Cell, pBorder216Cell and pBorder288Cell are kept so the rules between their
        ' upper and lower labels can be drawn in the framing pass.
        Dim pBorder216Cell As c印刷_Cell = p見出し_No
        p見出し_No = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = mw
            .Text1 = ""
        End With
        pCellリスト.Add(p見出し_No)
        p見出し_No = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With p見出し_No
            .height = h
            .Text1 = "次月"
        End With

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p見出し_No
            .Text1 = "繰越分"
        End With
        Dim pBorder288Cell As c印刷_Cell = p見出し_No

        p見出し_No = pCellリスト(pCellリスト.Count - 1).CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = 120
            .Text1 = "状態"
        End With
        pCellリスト.Add(p見出し_No)
        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            .width = 180
            .Text1 = "振替結果"
        End With
        pCellリスト.Add(p見出し_No)

        p見出し_No = p見出し_No.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With p見出し_No
            ' Sizing 備考 to printWidth - left + 30 ends it at 30 + printWidth, matching the gray
            ' band's right edge.
            .width = printWidth - .left + kaisou_base
            .Text1 = "備　　　　考"
        End With
        pCellリスト.Add(p見出し_No)

        ' These indices mirror the order the 13 cells were added above; adding or removing a
        ' column means changing them here and in print一覧印刷_Detail.
        Dim i_No As Integer = 0
        Dim i_利用者氏名 As Integer = i_No + 1
        Dim i_未収分累計 As Integer = i_利用者氏名 + 1
        Dim i_前月繰越分計 As Integer = i_未収分累計 + 1
        Dim i_当月請求分_介護保険分 As Integer = i_前月繰越分計 + 1
        Dim i_当月請求分_保険外分 As Integer = i_当月請求分_介護保険分 + 1
        Dim i_調整分 As Integer = i_当月請求分_保険外分 + 1
        Dim i_当月合計 As Integer = i_調整分 + 1
        Dim i_今月合計_回収後 As Integer = i_当月合計 + 1
        Dim i_次月繰越分 As Integer = i_今月合計_回収後 + 1
        Dim i_状態 As Integer = i_次月繰越分 + 1
        Dim i_振替結果 As Integer = i_状態 + 1
        Dim i_備考 As Integer = i_振替結果 + 1

        ' The framing pass copies cells in place: FrameBold 8 boxes single columns or merged
        ' groups, while FrameBold 1 copies with zero width or height sit on column left edges or
        ' halfway down split headers as dividers.
        With pCellリスト(i_No).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .FrameBold = 8
            .NoFrame = False
        End With
        With pCellリスト(i_利用者氏名).CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            .FrameBold = 8
            .NoFrame = False
        End With
        With pCellリスト(i_未収分累計).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .FrameBold = 8
            .NoFrame = False

            ' Widening the copy to 調整分's right edge boxes 未収分累計 through 調整分 (five 181-wide
            ' columns, 905) as one block.
            .width = pCellリスト(i_調整分).left + pCellリスト(i_調整分).width - .left

            .FrameBold = 8
            .NoFrame = False
        End With
        With pCellリスト(i_前月繰越分計).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .width = 0

            .FrameBold = 1
            .NoFrame = False
        End With
        With pBorder当月Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            ' Moved down by h with height 0, this copy lies on the line between 当月 and the two
            ' labels beneath it.
            .top += h
            .height = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        With pCellリスト(i_当月請求分_介護保険分).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .width = 0
            .FrameBold = 1
            .NoFrame = False
        End With

        With pCellリスト(i_当月請求分_保険外分).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            ' Starting at the lower half, this divider between 介護保険分 and 保険外分 runs only beneath
            ' the shared 当月 label.
            .top += h
            .height = h
            .width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        With pCellリスト(i_調整分).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        With pCellリスト(i_当月合計).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .FrameBold = 8
            .NoFrame = False
        End With

        With pCellリスト(i_今月合計_回収後).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .FrameBold = 8
            .NoFrame = False
            ' Boxes the columns from 回収金額 through 振替結果 as one thick-framed block.
            .width = pCellリスト(i_振替結果).left + pCellリスト(i_振替結果).width - .left
            .FrameBold = 8
            .NoFrame = False
        End With

        With pBorder216Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .height = 0
            .FrameBold = 1
            .NoFrame = False
        End With

        With pCellリスト(i_次月繰越分).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        With pBorder288Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .height = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        With pCellリスト(i_状態).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .width = 0
            .FrameBold = 1
            .NoFrame = False
        End With
        With pCellリスト(i_振替結果).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .width = 0
            .FrameBold = 1
            .NoFrame = False
        End With

        With pCellリスト(i_備考).CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            .FrameBold = 8
            .NoFrame = False
        End With

    End Sub
    ''' <summary>
    ''' 項目リスト must start as the pCellリスト from print一覧印刷_Header; each column copy is stored back into
    ''' it, so the next call places its row below this one.
    ''' </summary>
    Private Shared Sub print一覧印刷_Detail(ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), printWidth As Integer, gyoHeight As Integer, 行番号 As Integer, data As cV4_データ_売掛入金, 項目リスト As List(Of c印刷_Cell))
        Dim p明細Cell As New c印刷_Cell
        Dim gray212 As Color = Color.FromArgb(212, 212, 212)
        ' The resident record, looked up by data.FK_利用者, supplies the name and the validity marker
        ' for 備考.
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(data.FK_利用者)
        Dim i_No As Integer = 0
        Dim i_利用者氏名 As Integer = i_No + 1
        Dim i_未収分累計 As Integer = i_利用者氏名 + 1
        Dim i_前月繰越分計 As Integer = i_未収分累計 + 1
        Dim i_当月請求分_介護保険分 As Integer = i_前月繰越分計 + 1
        Dim i_当月請求分_保険外分 As Integer = i_当月請求分_介護保険分 + 1
        Dim i_調整分 As Integer = i_当月請求分_保険外分 + 1
        Dim i_当月合計 As Integer = i_調整分 + 1
        Dim i_今月合計_回収後 As Integer = i_当月合計 + 1
        Dim i_次月繰越分 As Integer = i_今月合計_回収後 + 1
        Dim i_状態 As Integer = i_次月繰越分 + 1
        Dim i_振替結果 As Integer = i_状態 + 1
        Dim i_備考 As Integer = i_振替結果 + 1


        ' The row number is right-aligned in 4 characters; for example 7 gives "7 " and then "  7
        ' ".
        p明細Cell = 項目リスト(i_No).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(行番号, 4, "##0", "", " ")
        End With
        項目リスト(i_No) = p明細Cell

        p明細Cell = 項目リスト(i_利用者氏名).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Text1 = s文字関係.Mid_半角文字数指定(利用者.simei, 15, True)
        End With
        項目リスト(i_利用者氏名) = p明細Cell

        p明細Cell = 項目リスト(i_未収分累計).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            ' Amounts take 12 characters with a \ prefix and a trailing space; for example 12345
            ' gives "\12,345 ", padded with four spaces.
            .Text1 = edit数値(data.当月時点_未収分累計, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_未収分累計) = p明細Cell

        p明細Cell = 項目リスト(i_前月繰越分計).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.合計_前月繰越し分, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_前月繰越分計) = p明細Cell

        p明細Cell = 項目リスト(i_当月請求分_介護保険分).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.当月請求金額_保険内, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_当月請求分_介護保険分) = p明細Cell

        p明細Cell = 項目リスト(i_当月請求分_保険外分).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.当月請求金額_保険外, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_当月請求分_保険外分) = p明細Cell

        p明細Cell = 項目リスト(i_調整分).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.当月調整金額1, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_調整分) = p明細Cell

        p明細Cell = 項目リスト(i_当月合計).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.合計_当月請求金額, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_当月合計) = p明細Cell

        p明細Cell = 項目リスト(i_今月合計_回収後).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.合計_回収済み金額, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_今月合計_回収後) = p明細Cell

        p明細Cell = 項目リスト(i_次月繰越分).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = edit数値(data.合計_次月繰越し分, 12, "#,##0", "\", " ")
        End With
        項目リスト(i_次月繰越分) = p明細Cell

        p明細Cell = 項目リスト(i_状態).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            Dim col As System.Drawing.Color = Color.Black
            Dim s As String = ""
            ' The status text comes back through the ByRef argument s.
            data.Get状態_画面と印刷用_表示色も含む(s, col)
            .Text1 = "" & s
        End With
        項目リスト(i_状態) = p明細Cell

        p明細Cell = 項目リスト(i_振替結果).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            .Text1 = data._p振替結果_画面と印刷用
        End With
        項目リスト(i_振替結果) = p明細Cell

        p明細Cell = 項目リスト(i_備考).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With p明細Cell
            .height = gyoHeight
            ' 【無効】 is prefixed when the resident is not valid, and it counts toward the
            ' 44-character limit, leaving less room for 備考.
            .Text1 = s文字関係.Mid_半角文字数指定(CStr(IIf(利用者.IsYuko, "", "【無効】")) & data.備考, 44, True)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        項目リスト(i_備考) = p明細Cell

        ' This zero-height copy at the row's bottom is the row's underline; width is computed
        ' before left moves to the No column, so the right edge stays at 備考's right edge.
        With 項目リスト(i_備考).CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            .top += .height
            .height = 0
            .width = .left + .width - 項目リスト(i_No).left
            .left = 項目リスト(i_No).left

            .NoFrame = False
            .FrameBold = 1
        End With
    End Sub
    ''' <summary>
    ''' Pads prefix + Format(value, ptn) + suffix on the left with len spaces and keeps the
    ''' rightmost len characters, so longer text loses leading characters; for example, with len 12
    ''' the value 123456789 gives "\123,456,789 " (13 characters) and the \ is dropped.
    ''' </summary>
    Private Shared Function edit数値(value As Integer, len As Integer, Optional ptn As String = "#,##0", Optional prefix As String = "", Optional suffix As String = " ") As String
        Dim Result As String
        Result = prefix & Format(value, ptn) & suffix
        Result = Right(s文字関係.RepeatString(len, " ") + Result, len)
        Return Result
    End Function
End Class
