' Holds one daily work-log header record and its detail rows, and turns them into printable page
' cells. LoadData reads the header through the base class and then loads the detail rows, matching
' them on the template number in template mode and on the registration sequence otherwise. On a
' new save, the numbers are assigned inside SaveData_Lock直後. SaveData then saves the header,
' deletes the removed rows and saves each detail row with the header's keys copied in. Printing
' runs PrintKeikakusyoTate, which calls Header, then Body once per row, then Footer for each page;
' Header sets the shared 内容width field that Body reads.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports FCLib
Imports FCLib.en
Public Class cデータ_日常業務_日誌_基本
    Inherits cデータ_基本
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public 職員コード As String
    Public 姓名 As String
    Public 年月日 As Date
    Public 作成番号 As Integer
    Public 登録Seq番号 As Integer
    Public ひな型番号 As Integer
    Public 認証欄名1 As String
    Public 認証欄名2 As String
    Public 認証欄名3 As String
    Public ひな型名 As String
    Public 項目 As String

    Private _詳細_日常業務_日誌行データ() As cデータ_日常業務_日誌_詳細
    Public Property 詳細_日常業務_日誌行データ() As cデータ_日常業務_日誌_詳細()
        Get
            Return _詳細_日常業務_日誌行データ
        End Get
        Set(ByVal value As cデータ_日常業務_日誌_詳細())
            _詳細_日常業務_日誌行データ = value
        End Set
    End Property
    Private _削除行データ As List(Of cデータ_基本) '// -- 削除データ  -- //
    Public Property 削除行データ As List(Of cデータ_基本)
        Get
            Return _削除行データ
        End Get
        Set(value As List(Of cデータ_基本))
            _削除行データ = value
        End Set
    End Property

    Private 項目width As Integer = 500
    Private 内容width As Integer

    Public Sub New()
        ' The parameterless constructor binds the record to the header table with no item list.
        Me.New(Nothing, "T_日常業務_業務日誌_基本")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        '----------------------------------
        Me.ModifyList("職員コード")
        Me.ModifyList("姓名")
        Me.ModifyList("年月日")
        Me.ModifyList("作成番号")
        Me.ModifyList("登録Seq番号")
        Me.ModifyList("ひな型番号")
        Me.ModifyList("ひな型名")
        Me.ModifyList("項目")
    End Sub

    Public Overloads Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        ' The base load runs first so that ひな型番号 and 登録Seq番号 hold the loaded header's values
        ' before they are used in the detail filters below.
        Dim ret As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)

        Dim date_find_str As String = ""
        ' The extra filter applies only when the view mode is 計画より出力 and the creation mode is なし,
        ' keeping only detail rows whose 項目 contains 行動予定; template mode ignores it.
        If m日誌閲覧モード = enums.en_印刷ページモード.計画より出力 And m日誌作成モード = enums.en_日誌作成モード.なし Then
            date_find_str = " And [項目] Like '%行動予定%'"
        End If
        If mIs日誌_ひな型作成モード Then
            ' Both filters quote the integer key as a string literal and order rows by 詳細番号.
            Me.詳細_日常業務_日誌行データ = MakeList(Of cデータ_日常業務_日誌_詳細)("T_日常業務_業務日誌_詳細", "[ひな型番号] = '" & Me.ひな型番号 & "'", "[詳細番号]", "")
        Else
            Me.詳細_日常業務_日誌行データ = MakeList(Of cデータ_日常業務_日誌_詳細)("T_日常業務_業務日誌_詳細", "[登録Seq番号] = '" & Me.登録Seq番号 & "'" & date_find_str, "[詳細番号]", "")
        End If
        Return ret
    End Function

    Public Overrides Sub ClearData()
        MyBase.ClearData()
        ' The first pass, ReDim Preserve to index 0, truncates any longer array, so the result is
        ' always exactly four new detail rows, indexes 0 to 3; a previous array of 10 rows ends
        ' with 4.
        For i As Integer = 0 To 3
            ReDim Preserve _詳細_日常業務_日誌行データ(i)
            _詳細_日常業務_日誌行データ(i) = New cデータ_日常業務_日誌_詳細
        Next
    End Sub

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        ' Numbers are assigned only for new records; updates keep the numbers they already have.
        If isNew Then
            '// --セキュリティロックされている関係上　SaveData_Ado内でSQL使うと裏でロックされていない時間ができる
            If mIs日誌_ひな型作成モード = True Then
                '// --採番 ロックであるためここで採番必須 
                Me.ひな型番号 = Get最大_計画基準番号_改(adoObj, "T_日常業務_業務日誌_基本", "ひな型番号", True, "")
            Else
                ' Outside template mode the template number is set to Integer.MinValue, and the
                ' registration sequence is numbered across the whole table.
                Me.ひな型番号 = Integer.MinValue
                '// --採番 ロックであるためここで採番必須 
                Me.登録Seq番号 = Get最大_計画基準番号_改(adoObj, "T_日常業務_業務日誌_基本", "登録Seq番号", True, "")
                ' 作成番号 is numbered only among rows that match the selected staff key and 年月日. The
                ' key comes from the shared selection, not from Me.職員コード, and its single quotes
                ' are doubled for the SQL literal.
                Me.作成番号 = Get最大_計画基準番号_改(adoObj, "T_日常業務_業務日誌_基本", "作成番号", False, String.Format("[職員コード] = '{0}' And [年月日] = '{1}'", Replace(mFirstCare_共通情報.Selected職員Key, "'", "''"), 年月日))
            End If
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        ' When the base save fails, the staff management information is not updated.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        End If

        ' The same adoObj is passed on, so the staff management update uses the connection the
        ' header save used.
        mCashManager.Update管理情報_職員情報(adoObj)


        Return True
    End Function

    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        ' No extra work is done here, and the caller is always told to treat the save as an
        ' update.
        isUpdate = True
        Return True
    End Function

    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        ' Deleted rows and detail rows are handled only after the header save succeeds, so a
        ' failed header leaves its rows untouched.
        Dim ret As Boolean = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If ret Then
            '--削除されてしまったデータを削除
            If Not 削除行データ Is Nothing Then
                For Each data As cデータ_基本 In 削除行データ
                    ' Rows with an empty 更新キー were never stored, so they are dropped from the list
                    ' without a delete.
                    If data.更新キー <> "" Then
                        data.DeleteData("", "")
                    End If
                Next
                削除行データ.Clear()
            End If

            ' The header keys are copied into every row before it is saved, which links each row
            ' to the number assigned in SaveData_Lock直後.
            For Each dat As cデータ_日常業務_日誌_詳細 In Me.詳細_日常業務_日誌行データ
                If mIs日誌_ひな型作成モード Then
                    dat.ひな型番号 = ひな型番号
                Else
                    dat.姓名 = 姓名
                    dat.職員コード = 職員コード
                    dat.登録Seq番号 = 登録Seq番号
                End If

                ' For a new header every row's key is cleared, so all rows are inserted rather
                ' than updated.
                If isNew Then dat.更新キー = ""
                ' A row with a key is saved as an update (isNew False); a row without one is
                ' inserted.
                If Not dat.更新キー = "" Then
                    dat.SaveData(False, "", "")
                Else
                    dat.SaveData(True, "", "")
                End If
            Next
        End If
        Return ret
    End Function

    '--------------------------------------------------------------------
    '   ＤＢ削除
    '--------------------------------------------------------------------
    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean
        ' This mirrors SaveData_Ado: the staff management update runs only after the base delete
        ' succeeds.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_職員情報(adoObj)
        Return True
    End Function

    Public Sub PrintKeikakusyoTate(printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim Alllist As New List(Of List(Of m印刷処理.c複数行))
        Dim list1 As New List(Of m印刷処理.c複数行)
        Dim strline As New m印刷処理.c複数行

        Dim MaxLines As Integer = 0
        Dim ysize() As Integer
        ' Each detail row becomes a two-cell list: 項目 wrapped at 11 and 内容 wrapped at 40. ysize
        ' keeps the wrapped line count of each.
        For Each Yoteikanri As cデータ_日常業務_日誌_詳細 In Me.詳細_日常業務_日誌行データ
            ReDim ysize(1)
            MaxLines = 0

            list1 = New List(Of m印刷処理.c複数行)
            strline = New m印刷処理.c複数行
            strline.本文 = m印刷処理.MakeSentence(vbCrLf & Yoteikanri.項目, 11, vbCrLf, False)
            ysize(0) = strline.本文.Length

            ReDim Preserve strline.見出し(strline.行数)
            ReDim Preserve strline.本文(strline.行数)
            list1.Add(strline)

            strline = New m印刷処理.c複数行
            strline.本文 = m印刷処理.MakeSentence(Yoteikanri.内容, 40, vbCrLf, False)
            ysize(1) = strline.本文.Length

            ReDim Preserve strline.見出し(strline.行数)
            ReDim Preserve strline.本文(strline.行数)

            list1.Add(strline)
            ' MaxLines is the larger of the two counts, so both columns of a row get the same
            ' height.
            For Each Y As Integer In ysize
                If MaxLines < Y Then
                    MaxLines = Y
                End If
            Next
            For Each St As m印刷処理.c複数行 In list1
                ' 行数 is one less than the longest line count; for example, 3 lines of 項目 and 9 of
                ' 内容 give MaxLines 9 and 行数 8.
                St.行数 = MaxLines - 1
            Next
            For Each St As m印刷処理.c複数行 In list1
                ' The arrays are padded to at least index 6. With 2 and 4 lines, 行数 stays 3 but
                ' the arrays still reach index 6, so Body's reads up to 行数 always fall inside
                ' them.
                If MaxLines - 1 < 6 Then
                    ReDim Preserve St.見出し(6)
                    ReDim Preserve St.本文(6)
                Else

                    ReDim Preserve St.見出し(MaxLines - 1)
                    ReDim Preserve St.本文(MaxLines - 1)
                End If
            Next
            Alllist.Add(list1)
        Next

        ' Alllist holds one entry per detail row; the result is grouped as pages of rows.
        Dim Chlist As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(Alllist, 52, 52)


        Dim printWidth As Short = m印刷処理.PrintableSize.Width

        Dim pdList As New List(Of c印刷_Cell)
        Dim RefTop As Integer = 0
        Dim PageNo As Integer = 0
        ' For each page, a new cell list is built and RefTop is reset, so each page lays out from
        ' its own header.
        For Each Sheet As List(Of List(Of m印刷処理.c複数行)) In Chlist 'ページごとに印刷するために１ページをリスト化

            PageNo += 1
            RefTop = 0
            Dim GyouNO As Integer = 0
            pdList = New List(Of c印刷_Cell)
            PrintKeikakusyoTateHeader(printType, PageNo, pdList, RefTop, printWidth)

            For Each strlist As List(Of m印刷処理.c複数行) In Sheet
                GyouNO += 1
                PrintKeikakusyoTateBody(printType, pdList, RefTop, strlist, GyouNO, PageNo, printWidth)

            Next
            ' The page number is derived from the number of pages already in PrintDataListOfList
            ' before this one is added, so numbering continues after any pages the caller put
            ' there earlier.
            PrintKeikakusyoTateFooter(printType, pdList, PrintDataListOfList.Count, printWidth)
            PrintDataListOfList.Add(pdList)
        Next


    End Sub

    ''' <summary>
    ''' The header must run before Body because it sets 内容width, which Body reads.
    ''' </summary>
    Private Sub PrintKeikakusyoTateHeader(printType As Integer, PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, printWidth As Integer)

        Dim R As Integer = 10
        Dim Top As Integer = 30
        内容width = printWidth - 項目width
        Dim kouCell As c印刷_Cell
        Dim kouCC As c印刷_Cell
        Dim kou4 As c印刷_Cell

        'ひな形タイトル
        Dim Hinata As New c印刷_Cell
        pdList.Add(Hinata)
        With Hinata
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = ひな型名
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央
            .NoFrame = True
            .left = 0
            .top = 70
            .height = 0
            .width = printWidth
        End With
        '報告者名
        Dim CellHokokusha As New c印刷_Cell
        pdList.Add(CellHokokusha)
        With CellHokokusha
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "報告者名"
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央
            .left = 40
            .top = 150
            .width = 670

            ' R and Top record the label's position (40, 150), and the date and underline cells
            ' are placed from them.
            R = .left
            Top = .top
        End With
        Dim CellHokokushaNamae As c印刷_Cell = CellHokokusha
        ' The name is family name, one space, given name, looked up in the cache by the record's
        ' 職員コード.
        Dim Name1 As String = mCashManager.Get職員情報(Me.職員コード).Sei + " " + mCashManager.Get職員情報(Me.職員コード).Mei
        CellHokokushaNamae = CellHokokushaNamae.CellCopy(CellHokokushaNamae, pdList, 印刷セル_コピー方向.単体, 1)
        With CellHokokushaNamae
            Dim Index As Integer
            If Len(Name1) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8

            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If

            .Text1 = Name1
            ' Names longer than 8 characters print at size 8 and split at the first space: "山田太郎兵衛
            ' 花子" gives Text1 "山田太郎兵衛 " and Text2 "花子".
            If Len(Name1) > 8 Then
                If InStr(Name1, " ") > 0 Then
                    Index = InStr(Name1, " ")
                Else
                    Index = 8
                End If
                .Text1 = Mid(Name1, 1, Index)
                .Text2 = Mid(Name1, Index + 1)
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .left += 240                               '\_______先頭の空白７文字が実際にはないにも関わらず７文字分空白を入れたデータになっているため
            .width = 0
        End With


        '報告者名入力欄
        kou4 = CellHokokushaNamae.CellCopy(CellHokokushaNamae, pdList, 印刷セル_コピー方向.単体, 1)
        With kou4
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .left += 330
        End With

        '報告者名下線
        kou4 = kou4.CellCopy(CellHokokusha, pdList, 印刷セル_コピー方向.単体, 1)
        With kou4
            .AttrLine = True
            .FrameBold = 4                               '印刷用のセル設定
            .top = Top + 6
            .height = 0
        End With
        '作成年月日
        Dim CellKanriday As New c印刷_Cell
        pdList.Add(CellKanriday)
        With CellKanriday
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "作成年月日"
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央
            .left = R
            .width = 1200
            ' The date row sits 100 below the reporter row, so it is at 250, and Top moves to it
            ' for the date underline.
            .top = Top + 100

            Top = .top
        End With
        Dim CellBack As c印刷_Cell = CellKanriday
        Dim strKanriday As String
        CellKanriday = CellKanriday.CellCopy(CellKanriday, pdList, 印刷セル_コピー方向.単体, 1)
        With CellKanriday
            .Fontsize = 11
            ' When no date is set, blank era/month/day placeholders are printed instead of the
            ' Japanese-era date with the weekday.
            If FCLib.mAdo.isNullDate(Me.年月日) = True Then
                strKanriday = "　　　年　　月　　日"
            Else
                strKanriday = FCLib.fc.d日付関係.和暦YMD(Me.年月日, False) & "(" & FCLib.fc.d日付関係.曜日_String(Me.年月日) & ")"
            End If
            .Text1 = strKanriday
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .left += 200
            .width = 0
        End With

        '作成年月日下線
        CellKanriday = CellKanriday.CellCopy(CellBack, pdList, 印刷セル_コピー方向.単体, 1)
        With CellKanriday
            .AttrLine = True
            .FrameBold = 4                               '印刷用のセル設定
            .width = 670
            .top = Top + 6
            .height = 0
        End With


        '認証欄タイトル
        kouCell = New c印刷_Cell
        pdList.Add(kouCell)
        With kouCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = False
            ' Certification titles 1 and 3 are cut to 10 characters; title 2 is printed in full.
            .Text1 = Mid(Me.認証欄名1, 1, 10)
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
            .width = 350
            .left = 740
            .top = 100
            .height = 60

        End With
        ' The box below the first title is 100 high; it is copied right twice so there are three
        ' empty stamp boxes, one under each title.
        kouCC = kouCell.CellCopy(kouCell, pdList, 印刷セル_コピー方向.下方向, 1)
        With kouCC
            .height = 100
        End With
        kouCC = kouCC.CellCopy(kouCC, pdList, 印刷セル_コピー方向.右方向, 1)
        kouCC = kouCC.CellCopy(kouCC, pdList, 印刷セル_コピー方向.右方向, 1)               '\_______空コピー
        kou4 = kouCell.CellCopy(kouCell, pdList, 印刷セル_コピー方向.右方向, 1)
        With kou4
            .Text1 = Me.認証欄名2
        End With
        kou4 = kou4.CellCopy(kou4, pdList, 印刷セル_コピー方向.右方向, 1)
        With kou4
            .Text1 = Mid(Me.認証欄名3, 1, 10)
        End With

        '項　目
        kouCell = New c印刷_Cell
        pdList.Add(kouCell)
        With kouCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "項　目"
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
            .width = 項目width
            .left = 0
            .top = 330
            .height = 50
        End With
        ' Each column heading gets an empty framed cell 2340 high below it, which frames the body
        ' area.
        kouCC = kouCell.CellCopy(kouCell, pdList, 印刷セル_コピー方向.下方向, 1)
        With kouCC
            .height = 2340
        End With
        kouCell = kouCell.CellCopy(kouCell, pdList, 印刷セル_コピー方向.右方向, 1)          '\_______項目コピー
        With kouCell
            .Text1 = "内　容"
            .width = 内容width
        End With
        kouCC = kouCell.CellCopy(kouCell, pdList, 印刷セル_コピー方向.下方向, 1)           '\_______空コピー
        With kouCC
            .height = 2340
        End With
        ' Body rows start at the bottom of the heading row: 330 + 50 = 380.
        RefTop = kouCell.top + kouCell.height

    End Sub

    Private Sub PrintKeikakusyoTateBody(printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer,
                      StrList As List(Of m印刷処理.c複数行), GyoKaisu As Integer, PageNo As Integer, printWidth As Integer)

        Dim Start As Integer = 0
        Dim Index1 As Integer
        Dim sLine1 As m印刷処理.c複数行 '一行分格納用
        Dim sLine2 As m印刷処理.c複数行 '一行分格納用

        sLine1 = StrList(0)
        sLine2 = StrList(1)
        Dim sCell1 As c印刷_Cell
        Dim sCell2 As c印刷_Cell
        Dim sCell3 As c印刷_Cell


        sCell1 = New c印刷_Cell
        pdList.Add(sCell1)
        With sCell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False                             '太文字

            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .top = RefTop
            .left = Start
            ' The framed row height is 45 per line of 行数; for example, 行数 8 gives 360. RefTop
            ' moves down by that amount for the next row.
            .height = sLine1.行数 * 45
            .width = 項目width
            ' Rows with 強調表示 set are drawn with bold text and a heavier frame.
            If sLine1.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        RefTop = sCell1.top + sCell1.height
        ' The text lines are separate frameless cells 40 high, copied downward from the framed
        ' cell. Printing starts at 本文(1), so index 0 is never printed.
        sCell2 = sCell1.CellCopy(sCell1, pdList, 印刷セル_コピー方向.単体, 1)
        With sCell2

            .TextAlignH = 印刷セル_テキスト印刷位置.中央
            .NoFrame = True
            .height = 40
            .Text1 = sLine1.本文(1)

        End With

        For Index1 = 2 To sLine1.行数
            sCell2 = sCell2.CellCopy(sCell2, pdList, 印刷セル_コピー方向.下方向, 1)

            With sCell2
                .Text1 = sLine1.本文(Index1)
            End With
        Next
        ' The 内容 column is the framed cell copied to the right and widened to the 内容width set by
        ' Header.
        sCell3 = sCell1.CellCopy(sCell1, pdList, 印刷セル_コピー方向.右方向, 1)

        With sCell3
            .width = 内容width
        End With
        sCell2 = sCell3.CellCopy(sCell3, pdList, 印刷セル_コピー方向.単体, 1)
        With sCell2
            .Fontsize = 9
            .NoFrame = True
            .height = 40
            .Text1 = sLine2.本文(1)
        End With
        ' 内容 lines print at size 9 and run to the same 行数 as 項目, so short text leaves blank line
        ' cells.
        For Index1 = 2 To sLine2.行数
            sCell2 = sCell2.CellCopy(sCell2, pdList, 印刷セル_コピー方向.下方向, 1)
            With sCell2
                .Text1 = sLine2.本文(Index1)
            End With
        Next
    End Sub

    Private Sub PrintKeikakusyoTateFooter(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), PageCount As Integer, printWidth As Integer)
        Dim Fooder As c印刷_Cell
        Dim Fooder2 As c印刷_Cell
        Dim jigyosyo As cCashJigyosyo

        Fooder = New c印刷_Cell
        pdList.Add(Fooder)
        With Fooder                               '印刷用のセル設定
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False                             '太文字
            Dim temp1 As String
            ' Facility-type sites print the facility name that the lookup returns through temp1;
            ' other sites print entry 43 of the company's office-name list.
            If fc.Is施設系 = True Then
                temp1 = ""
                jigyosyo = Get_BRIVARIA_施設系_自社事業所情報(temp1)
                .Text1 = "介護保険施設名：" & temp1
            Else
                .Text1 = "居宅介護支援事業所：" & mCashManager.Get自社情報().自己_事業所名称リスト(43)           '\_______複数事業所対応
            End If
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.左
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央
            .left = 0
            ' Both footer lines sit at fixed heights (2800 and 2850), below the 2340-high body
            ' frame that starts at 380.
            .top = 2800
            .width = printWidth

        End With

        Fooder2 = New c印刷_Cell
        pdList.Add(Fooder2)
        With Fooder2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' The page number is PageCount + 1, implicitly converted to text because Option Strict
            ' is Off.
            .Text1 = PageCount + 1
            .NoFrame = True
            .TextAlignH = 印刷セル_テキスト印刷位置.中央
            .TextAlignV = 印刷セル_テキスト印刷位置.上下中央
            .left = 0
            .top = 2850
            .width = printWidth

        End With

    End Sub

End Class

''' <summary>
''' One detail line of a daily log, used both for registered logs (linked by 登録Seq番号) and for
''' templates (linked by ひな型番号).
''' </summary>
Public Class cデータ_日常業務_日誌_詳細
    Inherits cデータ_基本
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public 職員コード As String
    Public 姓名 As String
    Public 登録Seq番号 As Integer
    Public 詳細番号 As Integer
    Public ひな型番号 As Integer
    Public 項目 As String
    Public 内容 As String

    Public Sub New()
        Me.New(Nothing, "T_日常業務_業務日誌_詳細")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        '----------------------------------
        Me.ModifyList("職員コード")
        Me.ModifyList("姓名")
        Me.ModifyList("登録Seq番号")
        Me.ModifyList("詳細番号")
        Me.ModifyList("ひな型番号")
    End Sub

End Class
