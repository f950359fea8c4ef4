' Builds the print cells for a one-page resident roster and holds the list-row record type that
' sorts usage data for another report. The header routine appends the print date, reference month,
' title, a grey band, a row of column headings, the page number and a footer with the office
' number and name. It returns through EndOfTop the y position just below the heading row. The
' detail routine is then called once per record with that value, and it appends one shaded row and
' moves EndOfTop down for the next row. Both routines take column widths and row heights from
' shared fields such as widNo and hgtHeader, so header and detail columns line up only while those
' fields stay common to both. i利用者_一覧データ orders its records by a concatenated text key picked by a
' shared sort mode.
Option Explicit On

Imports System.Windows.Forms
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.DataGridViewEnumItemColumn
Imports FCLib.fc.逆引きDictionary
Imports System.Data.SqlClient

Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス

    Partial Class c印刷_在所者集計表印刷
        Inherits cデータ_基本

        ''' <summary>
        ''' End date for the figures in the detail rows: age is computed as of this date and the
        ''' stay-day count runs up to it inclusively.
        ''' </summary>
        Dim getumatu As Date

        ''' <summary>
        ''' Every cell is appended to pageDataList in drawing order. EndOfTop is an output only, set
        ''' to the bottom of the heading row so the caller can start detail rows there.
        ''' </summary>
        Private Sub printHeader_在所者一覧表(pageDataList As List(Of c印刷_Cell), printWidth As Integer,
                                 id As cV4_施設実績管理_一覧.在所者集計データ,
                                 ByRef EndOfTop As Integer)

            Dim left As Integer = 0

            Dim p As c印刷_Cell
            Dim p2 As c印刷_Cell
            Dim a(0) As String
            Dim colHead As Color = mBrivariaModule.mPrintBackColor_Gray

            Dim top As Integer

            Dim s1 As String = ""
            Dim s2 As String = ""
            Dim s3 As String = ""

            p = New c印刷_Cell
            pageDataList.Add(p)

            With p
                .Copies = 1
                ' When the dialog's print date counts as null, the format string holds no date
                ' specifiers, so the blank year, month and day template prints as is, leaving room
                ' to write the date by hand. Otherwise the Japanese era date is printed.
                If FCLib.mAdo.isNullDate(PropRes.DlgPrintDate) Then
                    .Text1 = Format(PropRes.DlgPrintDate, "　　　　年   月   日")
                Else
                    .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate)
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
                .TextAlignV = en.印刷セル_テキスト印刷位置.下詰め
                ' Width 0 with left set to printWidth and right alignment pins the date's right
                ' end to the page's right edge. top is remembered so the month and title cells
                ' share the same baseline.
                .left = printWidth
                .top = 70
                top = .top
                .width = 0
                .height = 0
            End With

            p = New c印刷_Cell
            pageDataList.Add(p)

            With p
                ' The selected reference year-month is stored as an integer, so it is turned into
                ' the first day of that month before being formatted as an era year and month.
                .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月))
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
                .TextAlignV = en.印刷セル_テキスト印刷位置.下詰め
                .left = 10
                .top = top
                .width = 0
                .height = 0
            End With
            p = New c印刷_Cell
            pageDataList.Add(p)

            With p
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 13
                .FontBold = True
                ' The title spans the full print width and is centred. Its wording depends on
                ' Get在所Or入居.
                .Text1 = fc_.Get在所Or入居() + "者一覧表"
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.下詰め
                .NoFrame = True
                .left = 0
                .width = printWidth - .left
                .height = 0
                .top = top

            End With

            ' The copy inherits the title's geometry and 13-point bold font. It receives
            ' pageDataList and no separate Add follows, unlike the cells created with New. It is
            ' then reshaped into a full-width grey band 20 units high, pushed 10 further down.
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.下に追加, 1)

            With p
                .BackColor = colHead
                .NoFrame = True
                .left = left
                .height = 20
                .top = .top + 10
                .width = printWidth
            End With

            ' p2 keeps the band, so the heading row can be derived from it. The font is reset to
            ' 10-point regular because the copy would otherwise keep the title's bold 13-point.
            p2 = p

            p = p2.CellCopy(p2, pageDataList, en.印刷セル_コピー方向.下に追加, 1)

            With p
                ' Adding 20, the band's height, puts the headings directly under the band.
                .top = .top + 20
                .NoFrame = False
                .Text1 = "No"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                ' Each heading takes the same width field as its detail column. Right-hand copies
                ' are placed from the previous cell, so the left positions build up from these
                ' widths, and changing one width moves every column after it.
                .width = widNo
                .height = hgtHeader
                .BackColor = Color.White
            End With
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                ' vbCrLf splits the heading over two lines inside the hgtHeader-high cell. The
                ' same is done for the stay-days heading.
                .Text1 = "有効" & vbCrLf & "無効"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid有効無効
                .height = hgtHeader
                .BackColor = Color.White

            End With
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False

                .Text1 = "利用者名"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid利用者名
                .height = hgtHeader
                .BackColor = Color.White

            End With



            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = "性別"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid性別
                .height = hgtHeader
                .BackColor = Color.White

            End With


            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = "年齢"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid年齢
                .height = hgtHeader
                .BackColor = Color.White

            End With


            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = fc_.Get入所Or入居() + "日"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid入所日
                .height = hgtHeader
                .BackColor = Color.White

            End With

            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = fc_.Get在所Or入居() + vbCrLf & "日数"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid在所日数
                .height = hgtHeader
                .BackColor = Color.White

            End With


            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = "要介護度"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid要介護度
                .height = hgtHeader
                .BackColor = Color.White

            End With

            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = "申請区分"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid申請区分
                .height = hgtHeader
                .BackColor = Color.White

            End With
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = "保険者番号"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid保険者番号
                .height = hgtHeader
                .BackColor = Color.White

            End With
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = "保険者名"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid保険者名
                .height = hgtHeader
                .BackColor = Color.White

            End With
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .NoFrame = False
                .Text1 = fc_.Get入所Or入居() + "前の状況"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .TextAlignV = en.印刷セル_テキスト印刷位置.中央揃え
                .width = wid入所前の状況
                .height = hgtHeader
                .BackColor = Color.White
            End With
            ' Every heading shares the same top and hgtHeader, so the last cell's bottom is the
            ' bottom of the whole heading row.
            EndOfTop = p.top + p.height

            p = New c印刷_Cell
            pageDataList.Add(p)

            With p
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = True
                ' The page number comes from the shared mPage counter and is right-aligned to
                ' printWidth. Its negative top places it above the date line.
                .Text1 = mPage & "ページ"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右詰め
                .left = printWidth
                .width = 0
                .top = -20

            End With



            p = New c印刷_Cell
            pageDataList.Add(p)

            With p
                .BackColor = colHead
                .NoFrame = True
                ' The footer band starts at mFootTop and does not depend on how many detail rows
                ' were printed.
                .top = mFootTop
                .left = 0
                .width = printWidth - .left
                .height = 20
            End With

            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.下に追加, 1)

            With p
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .BackColor = Color.White
                ' The office number sits 50 units in from the band's left edge and 10 units below
                ' the band's top, in a 170-wide cell.
                .left = .left + 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
                .Text1 = c事業所情報.事業所番号
                .top += 10
                .height = 30
                .width = 170
            End With

            ' The office name is copied to the right of the number, so it inherits the white
            ' background, left alignment and footer height. Only the font size changes, to 9.
            p = p.CellCopy(p, pageDataList, en.印刷セル_コピー方向.右に追加, 1)

            With p

                .Fontsize = 9

                .Text1 = str事業所名

            End With

        End Sub

        ''' <summary>
        ''' Draws one record as a row of cells whose top is the incoming EndOfTop, then advances
        ''' EndOfTop by hgtDetail. gyosu is the row's position on the current page and sets both the
        ''' running number and the shading.
        ''' </summary>
        Private Sub printDetail_在所者一覧表(pdList As List(Of c印刷_Cell), printWidth As Integer,
                                 id As cV4_施設実績管理_一覧.在所者集計データ,
                                 ByRef EndOfTop As Integer, gyosu As Integer)

            Dim p As New c印刷_Cell
            Dim left As Integer = 0

            Dim penColor As Color

            ' Rows alternate in background: even gyosu gets light grey (F4F4F4) and odd gyosu gets
            ' white. penColor is used only as BackColor.
            If gyosu Mod 2 = 0 Then
                penColor = Color.FromArgb(&HF4, &HF4, &HF4)
            Else
                penColor = Color.White
            End If

            p = New c印刷_Cell
            pdList.Add(p)

            With p
                ' The number keeps counting across pages. For example, gyosu 5 on page 3 with
                ' mMaxGyo 20 prints 5 + 2 × 20 = 45.
                .Text1 = (gyosu + (mPage - 1) * mMaxGyo).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .left = left
                .top = EndOfTop
                .width = widNo
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                ' Only records that are not valid get a mark. A valid record leaves the cell
                ' blank. IIf returns an Object, which is assigned to Text1.
                .Text1 = IIf(id.Is有効 = True, "", "無効")
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid有効無効
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = id.氏名
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
                .top = EndOfTop
                .width = wid利用者名
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = id.性別
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid性別
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                ' Age is measured at getumatu rather than at today's date, so the figure matches
                ' the reporting period.
                .Text1 = fc.d日付関係.年齢(id.生年月日, getumatu).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid年齢
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = fc.d日付関係.和暦YMD(id.入所日)
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid入所日
                .height = hgtDetail
                .BackColor = penColor
            End With

            Dim t As Double

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                ' The count is inclusive of the admission day. For example, admission on the 1st
                ' and getumatu on the 30th of the same month gives 29 + 1 = 30. Admission one day
                ' after getumatu gives 0.
                t = DateDiff(DateInterval.Day, id.入所日, getumatu) + 1
                ' DateDiff returns a whole number of days, so the "0" format only removes the
                ' Double's decimal part.
                .Text1 = t.ToString("0")
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid在所日数
                .height = hgtDetail
                .BackColor = penColor
            End With


            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = id.要介護度
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid要介護度
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                ' fCut2 drops the first two characters of the application category before
                ' printing. The pre-admission situation column is treated the same way.
                .Text1 = fCut2(id.申請区分)
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
                .top = EndOfTop
                .width = wid申請区分
                .height = hgtDetail
                .BackColor = penColor
            End With
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = id.保険者番号
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央揃え
                .top = EndOfTop
                .width = wid保険者番号
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = id.保険者名
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
                .top = EndOfTop
                .width = wid保険者名
                .height = hgtDetail
                .BackColor = penColor
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右に追加, 1)

            With p
                .Text1 = fCut2(id.入所前の状況)
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰め
                .top = EndOfTop
                .width = wid入所前の状況
                .height = hgtDetail
                .BackColor = penColor
            End With

            ' The row's bottom becomes the next row's top. The caller must pass the updated value
            ' back in for rows to stack without overlapping.
            EndOfTop = p.top + p.height
        End Sub
        ''' <summary>
        ''' Null or empty input is returned unchanged. Strings of two characters or fewer are also
        ''' returned whole rather than cut to nothing. Longer ones lose their first two characters,
        ''' so "ABCD" becomes "CD".
        ''' </summary>
        Private Function fCut2(ByVal str As String) As String
            If Not String.IsNullOrEmpty(str) Then
                If str.Length > 2 Then
                    Return str.Substring(2)
                End If
            End If
            Return str
        End Function

    End Class

End Class

''' <summary>
''' One row of a usage list, with public fields filled by the caller. The fields are grouped by
''' service (the S51, S32, S33 and S7X prefixes) along with flag-like text fields and billing
''' amounts. IComparable lets a list of these rows be sorted with CompareTo.
''' </summary>
Public Class i利用者_一覧データ
    Implements IComparable

    Public FK_利用者 As String
    Public 利用者名 As String
    Public 状態 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 住所 As String
    Public TEL As String
    Public 支援事業所番号 As String
    Public 開始時間 As DateTime
    Public 終了時間 As DateTime
    Public サービス種類 As String
    Public サービスコード As String
    Public サービス名称 As String
    Public 事業所名 As String

    Public 訓練 As String
    Public 送迎 As String
    Public 入浴 As String
    Public リハビリ As String
    Public 短期14 As String
    Public 短期16 As String
    Public 認知症 As String
    Public 栄養加算 As String

    Public 口腔機能 As String
    Public 運動器 As String
    Public アクティビティ As String
    Public 事業所評価 As String
    Public 商品種類 As String
    Public 商品価格 As Long
    Public 商品コード As String

    Public 療養食 As String
    Public 居住 As String
    Public 居住提供 As String
    Public 食事_朝 As String
    Public 食事_昼 As String
    Public 食事_夜 As String
    Public 夜間看護 As String
    Public 受け入れ As String

    Public S51_経口移行 As String
    Public S51_栄養管理 As String
    Public S51_外泊 As String
    Public S51_外泊無効 As String
    Public S51_初期加算 As String
    Public S51_訪問援助 As String
    Public S51_相談援助 As String
    Public S51_相互利用 As String
    Public S51_復帰支援 As String
    Public S51_連携 As String
    Public S51_除外_居住費 As String

    Public S32_夜間 As String
    Public S32_初期加算 As String
    Public S32_連携加算 As String

    Public S33_訓練 As String
    Public S33_外泊 As String
    Public S33_看護 As String

    Public S7X_初期加算 As String
    Public S7X_サービス区分 As String

    Public 担当者名() As String

    Public 課金名称リスト() As String
    Public 課金金額リスト() As Long

    Public 交通費送迎費 As Long

    ''' <summary>
    ''' Any object that is not an i利用者_一覧データ throws ArgumentException. Otherwise both rows get a
    ''' text key built according to the shared mソート種類 and Isソート名前順 settings, and the keys are
    ''' compared as strings, following the project's Option Compare setting.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements _
    System.IComparable.CompareTo
        If Not (TypeOf o Is i利用者_一覧データ) Then
            Throw New ArgumentException( _
                "o must be of type 'MyType'")
        End If

        Dim o2 As i利用者_一覧データ = CType(o, i利用者_一覧データ)

        ' Start times are converted to text so they can be joined into the key. Rows that match on
        ' name or numbers are therefore ordered by start time, and then by product code.
        Dim w_date As String = fc.d日付関係.西暦YMDHMS(開始時間)

        Dim o2_date As String = fc.d日付関係.西暦YMDHMS(o2.開始時間)

        Select Case c印刷_実績一覧印刷.mソート種類

            ' Mode 1 sorts per user. The user is identified either by kana surname plus given
            ' name, or by insurer number plus insured number when name order is off.
            Case 1 '利用者順
                Dim str1 As String
                Dim str2 As String
                If c印刷_実績一覧印刷.Isソート名前順 Then
                    ' Kana names come from mCashManager using each row's FK_利用者. The lookup runs
                    ' twice per row for every comparison.
                    str1 = mCashManager.Get利用者情報(FK_利用者).KanaSei + mCashManager.Get利用者情報(FK_利用者).KanaMei + w_date + 商品コード
                    str2 = mCashManager.Get利用者情報(o2.FK_利用者).KanaSei + mCashManager.Get利用者情報(o2.FK_利用者).KanaMei + o2_date + o2.商品コード
                Else
                    str1 = 保険者番号 & 被保険者番号 & w_date & 商品コード
                    str2 = o2.保険者番号 & o2.被保険者番号 & o2_date & o2.商品コード
                End If
                ' These three branches cover every pair of strings, so within modes 1 and 2 the
                ' final Return 0 is never reached.
                If str1 = str2 Then
                    Return 0
                ElseIf str1 < str2 Then
                    Return -1
                ElseIf str1 > str2 Then
                    Return 1
                End If

            ' Mode 2 uses the same keys but puts the support office number first, so rows are
            ' grouped by office before user and time.
            Case 2 '詳細名順

                Dim str1 As String
                Dim str2 As String

                If c印刷_実績一覧印刷.Isソート名前順 Then
                    str1 = 支援事業所番号 + mCashManager.Get利用者情報(FK_利用者).KanaSei +
                    mCashManager.Get利用者情報(FK_利用者).KanaMei + w_date + 商品コード

                    str2 = o2.支援事業所番号 + mCashManager.Get利用者情報(o2.FK_利用者).KanaSei +
                    mCashManager.Get利用者情報(o2.FK_利用者).KanaMei + o2_date + o2.商品コード

                Else
                    str1 = 支援事業所番号 & 保険者番号 & 被保険者番号 & w_date & 商品コード
                    str2 = o2.支援事業所番号 & o2.保険者番号 & o2.被保険者番号 & o2_date & o2.商品コード
                End If
                If str1 = str2 Then
                    Return 0
                ElseIf str1 < str2 Then
                    Return -1
                ElseIf str1 > str2 Then
                    Return 1
                End If

        End Select

        ' Any mode other than 1 or 2 treats every pair as equal, so sorting imposes no order of
        ' its own.
        Return 0

    End Function

End Class
