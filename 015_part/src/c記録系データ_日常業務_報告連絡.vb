' Loads, saves and prints daily report-and-contact records on top of the shared record base class.
' Loading adds the decoded content, time, display category and display colour to the fields the
' base reads, and saving writes every field by column name. Printing keeps only the records in
' 詳細行リスト dated on 対象年月日 and wraps each one into four column line arrays padded to the same length.
' It then splits them into pages and builds one cell list per page from a header, one body row per
' record and a footer. The header and body share a running vertical position passed ByRef, so the
' header must run first on each page.
Imports FCLib
Imports FCLib.mBase
Public Class c記録系データ_日常業務_報告連絡
    Inherits cデータ_記録系クラス_基本
    ''' <summary>
    ''' Printed in the header after the 作成者 label.
    ''' </summary>
    Public 計画作成者 As String
    ''' <summary>
    ''' Shown as the print date in the header only when it is not a null date.
    ''' </summary>
    Public 作成年月日 As DateTime
    Public 利用者氏名 As String
    ''' <summary>
    ''' Used both to filter which records are printed and as the date shown in the header.
    ''' </summary>
    Public 対象年月日 As DateTime

    ''' <summary>
    ''' Column widths shared by the header and body. 年月日width sizes the 時刻 column, 時刻width sizes the
    ''' 報告者 column, and the other two match their names. Together they span 1810 units from left 0.
    ''' </summary>
    Dim Tate年月日width As Integer = 150
    Dim Tate時刻width As Integer = 300
    Dim Tate分類width As Integer = 380
    Dim Tate内容width As Integer = 980

    ''' <summary>
    ''' Lets the base read the common fields first, then fills the columns specific to
    ''' report-and-contact on the same record object.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As FCLib.cAdo, ByVal n As Integer) As c記録系_基本
        Dim rec As c記録系_基本
        rec = MyBase.InvokeLoadInf(adoobj, n)

        ' The stored content goes through DecodeChar before it is kept in 内容.
        rec.内容 = fc.s文字関係.DecodeChar(adoobj.GetString("報告連絡内容"), True)
        rec.時刻 = adoobj.GetDate("時刻")


        rec.表示区分 = adoobj.GetString("表示区分")
        rec.表示色 = adoobj.GetString("表示色")

        Return rec
    End Function
    ''' <summary>
    ''' Writes by column name, including the display category and colour, so a later InvokeLoadInf
    ''' can read the same names back.
    ''' </summary>
    Public Overrides Sub InvokeSaveInf(ByRef adoobj As FCLib.cAdo, ByVal DataS As c記録系_基本)

        adoobj.SetString("FK_利用者", DataS.FK_利用者)
        adoobj.SetString("姓名", DataS.姓名)
        adoobj.SetInt("Seq番号", DataS.Seq番号)
        adoobj.SetString("分類", DataS.分類)
        adoobj.SetString("報告者", DataS.報告者)
        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetDate("時刻", DataS.時刻)

        adoobj.SetString("表示区分", DataS.表示区分)
        adoobj.SetString("表示色", DataS.表示色)

        adoobj.SetString("報告連絡内容", DataS.内容)
    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function
    ''' <summary>
    ''' Appends one cell list per printed page to PrintDataListOfList. Earlier entries in that list
    ''' are kept, and page numbering continues from their count.
    ''' </summary>
    Public Sub Print報告連絡(ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        Dim StrList As New List(Of List(Of m印刷処理.c複数行))
        Dim buf1 As New List(Of m印刷処理.c複数行)
        Dim ks As New m印刷処理.c複数行
        Dim StrListListPage As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim i As Integer
        Dim pdList As List(Of c印刷_Cell)
        Dim printWidth As Short
        Dim PrintStr As String
        Dim PrintStr1 As String
        Dim mn As Integer = 0
        printWidth = m印刷処理.PrintableSize.Width

        For Each rec As c記録系_基本 In 詳細行リスト
            ' Compares dates through their 西暦YMD form, so the time of day does not matter. Records
            ' on any other day are skipped.
            If fc.d日付関係.西暦YMD(Me.対象年月日) <> fc.d日付関係.西暦YMD(rec.年月日) Then
                Continue For
            End If
            ' Seven slots but only indexes 0–3 are filled. The rest stay 0 and never raise the
            ' maximum.
            Dim mx(6) As Integer
            mn = 0
            buf1 = New List(Of m印刷処理.c複数行)
            PrintStr = mCashManager.Get職員情報(rec.報告者).Sei + " " + mCashManager.Get職員情報(rec.報告者).Mei
            ks = New m印刷処理.c複数行
            ' The numbers given to MakeSentence (5, 9, 11, 28) follow the same column order as the
            ' widths 150, 300, 380 and 980.
            ks.本文 = m印刷処理.MakeSentence(fc.d日付関係.時間HM(rec.時刻, True), 5, vbCrLf, False)
            mx(0) = ks.本文.Length
            buf1.Add(ks)
            ks = New m印刷処理.c複数行
            ks.本文 = m印刷処理.MakeSentence(PrintStr, 9, vbCrLf, False)
            mx(1) = ks.本文.Length
            buf1.Add(ks)
            ks = New m印刷処理.c複数行
            ks.本文 = m印刷処理.MakeSentence(rec.分類, 11, vbCrLf, False)
            mx(2) = ks.本文.Length
            buf1.Add(ks)
            PrintStr1 = ""
            ' A user block with a heading, the full name and a blank line is put before the
            ' content only when the user's Sei is non-empty.
            If mCashManager.Get利用者情報(rec.FK_利用者).Sei <> "" Then
                PrintStr1 = "【利用者】" + vbNewLine + mCashManager.Get利用者情報(rec.FK_利用者).Sei + " " + mCashManager.Get利用者情報(rec.FK_利用者).Mei + vbNewLine + vbNewLine
            Else
                PrintStr1 = ""
            End If
            ks = New m印刷処理.c複数行
            ks.本文 = m印刷処理.MakeSentence(PrintStr1 + rec.内容, 28, vbCrLf, False)
            mx(3) = ks.本文.Length
            buf1.Add(ks)

            For Each kk As Integer In mx
                If kk > mn Then
                    mn = kk
                End If
            Next
            ' Turns the longest column array length into the upper bound used for padding. A
            ' length of 6 gives 5. Lengths of 0 to 2 all give 3, so each row has at least upper
            ' bound 3.
            If mn <= 2 Then
                mn = 3
            Else
                mn = mn - 1
            End If

            ' Resizing every column to the same upper bound gives all four arrays equal length, so
            ' a row's columns line up. ReDim Preserve keeps the existing lines.
            For Each km As m印刷処理.c複数行 In buf1
                ReDim Preserve km.見出し(mn)
                ReDim Preserve km.本文(mn)
            Next

            StrList.Add(buf1)
        Next
        ' Groups the record rows into pages. Each page is a list of rows, and each row is the
        ' four-column list built above.
        StrListListPage = m印刷処理.ChangePageList(StrList, 60, 60)

        Dim pageNo As Integer = 0
        pdList = New List(Of c印刷_Cell)
        i = 0

        For Each page As List(Of List(Of m印刷処理.c複数行)) In StrListListPage
            pageNo += 1
            i = 0
            Dim GNo As Integer = 0
            pdList = New List(Of c印刷_Cell)
            ' Header resets i to the bottom of the column headings. Each body call then moves i
            ' down past its own row.
            Print報告連絡Header(pageNo, pdList, i, printWidth)
            For Each gyo As List(Of m印刷処理.c複数行) In page
                GNo += 1
                Print報告連絡Body(pdList, i, gyo, GNo, pageNo, printWidth)
            Next
            ' The list count before adding this page gives the footer's page number. With an empty
            ' list, the first page prints 1.
            Print報告連絡Footer(pdList, PrintDataListOfList.Count, printWidth)
            PrintDataListOfList.Add(pdList)

        Next
    End Sub
    ''' <summary>
    ''' Lays out the title, print date, target date and author fields with their underlines, plus
    ''' the four column headings. Under each heading it adds a copied frame 2400 high. RefTop
    ''' returns the bottom of the headings.
    ''' </summary>
    Private Sub Print報告連絡Header(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim cell As c印刷_Cell
        Dim datacell As c印刷_Cell
        Dim StartLeft As Integer = 10
        Dim StartTop As Integer = 30
        Dim DatacellWidth As Integer
        Dim DatacellTop As Integer
        Dim cArray(0) As String
        Dim cTmpColor As Long

        cTmpColor = RGB(212, 212, 212)


        ' Title centred across the full printable width.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "報告連絡一覧"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .NoFrame = True
            .left = 0
            .top = 70
            .height = 0
            .width = printWidth

        End With
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' Without a valid creation date the print date cell is still added but keeps no text.
            If Not isNullDate(作成年月日) Then
                .Text1 = "印刷日：" & fc.d日付関係.和暦YMD(作成年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .width = 570
            .left = printWidth - .width
            .top = 0
            .height = 50
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "対象年月日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .left = 40
            .top = 150
            .width = 630
            ' The label's left, width and top are saved so later cells can align with them.
            ' DatacellWidth is set here but not read later.
            StartLeft = .left
            DatacellWidth = .width
            DatacellTop = .top
        End With

        datacell = cell
        ' Date value at left 40+240=280. When no date is set, a blank date template is printed
        ' instead.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If isNullDate(対象年月日) Then
                .Text1 = "　　　年　　月　　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(対象年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = .left + 240
            .width = 0
        End With

        ' An empty cell copied to 280+330=610.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = .left + 330
        End With
        ' Copied from the label cell rather than the last copy, so the underline starts at left 40
        ' with the label's width. It sits at top 156 with height 0 and only the bottom rule.
        cell = cell.CellCopy(datacell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = en.罫線.下
            .top = DatacellTop + 6
            .height = 0
        End With




        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "作成者　氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            ' Author label at 40+740=780, on the same top as the target date label. The name
            ' follows at 780+400=1180.
            .left = StartLeft + 740
            .width = 1200
            .top = DatacellTop
        End With

        datacell = cell
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .Fontsize = 11
            .Text1 = 計画作成者
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .left = .left + 400
            .width = 0
        End With
        cell = cell.CellCopy(datacell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cell
            .AttrLine = True
            .FrameBold = en.罫線.下
            ' Stretches from 780 to the right edge of the printable width.
            .width = printWidth - .left
            .top = DatacellTop + 6
            .height = 0
        End With


        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "時刻"
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            ' Heading row at top 206, height 50, starting at left 0. Each later heading is copied
            ' to the right with only its text and width changed.
            .width = Tate年月日width
            .left = 0
            .top = 206
            .height = 50
        End With
        ' The copy made downward with height 2400 forms the tall frame of this column's data area.
        datacell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With datacell
            .height = 2400
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "報告者"
            .width = Tate時刻width
        End With
        datacell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With datacell
            .height = 2400
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "分類"
            .width = Tate分類width
        End With
        datacell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With datacell
            .height = 2400
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "内　　　容"
            .width = Tate内容width
        End With

        ' Taken before the last downward copy, which gives 206+50=256. This becomes the first body
        ' row's top.
        RefTop = cell.top + cell.height
        datacell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With datacell
            .height = 2400
        End With
    End Sub


    ''' <summary>
    ''' Prints one record row at RefTop and advances RefTop by the row height. StrList must hold the
    ''' time, reporter, category and content columns in that order, as Print報告連絡 builds them.
    ''' </summary>
    Private Sub Print報告連絡Body(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                      ByVal StrList As List(Of m印刷処理.c複数行), _
                                      ByVal GyoKaisu As Integer, _
                                      ByVal PageNo As Integer, _
                                      ByVal printWidth As Integer)

        Dim StartLeft As Integer
        Dim i As Integer
        Dim cell As c印刷_Cell
        Dim dataLine As c印刷_Cell
        Dim datacell As c印刷_Cell
        Dim dNaiyou As m印刷処理.c複数行
        Dim dKubun As m印刷処理.c複数行

        Dim dJikoku9 As m印刷処理.c複数行 = StrList(0)
        Dim dKousin As m印刷処理.c複数行 = StrList(1)
        dKubun = StrList(2)
        dNaiyou = StrList(3)

        Dim AllHeight As Integer = RefTop

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .top = RefTop
            ' StartLeft is never set in this method, so it stays 0 and the row starts at left 0,
            ' as the header's first column does.
            .left = StartLeft
            ' Row height is 40 per line, taken from the time column's 行数. The other columns are
            ' copied from this cell, with only their width changed here. For example, 行数 4 gives
            ' height 160, moving RefTop from 256 to 416.
            .height = dJikoku9.行数 * 40
            .width = Tate年月日width
            If dJikoku9.強調表示 Then
                .FontBold = True
                .FrameBold = en.罫線.全部
            End If
        End With
        RefTop = cell.top + cell.height

        datacell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Lines print from index 1, so 本文(0) is never output. The first line cell uses the framed
        ' cell's position with height 40 and no frame. Each further line is copied downward up to
        ' 行数.
        If dJikoku9.本文.Length >= 2 Then
            With datacell
                .NoFrame = True
                .height = 40
                .Text1 = dJikoku9.本文(1)
                If dJikoku9.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To dJikoku9.行数
                datacell = datacell.CellCopy(datacell, pdList, en.印刷セル_コピー方向.下, 1)
                With datacell
                    .Text1 = dJikoku9.本文(i)
                    If dJikoku9.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If

        ' Each next column is copied to the right of the previous one. Emphasis makes both the
        ' text and all frame edges bold.
        dataLine = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With dataLine
            .width = Tate時刻width
            If dKousin.強調表示 Then
                .FontBold = True
                .FrameBold = en.罫線.全部
            End If
        End With
        If dKousin.本文.Length >= 2 Then
            datacell = dataLine.CellCopy(dataLine, pdList, en.印刷セル_コピー方向.同位置, 1)
            With datacell
                .NoFrame = True
                .height = 40
                .Text1 = dKousin.本文(1)
                If dKousin.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To dKousin.行数
                datacell = datacell.CellCopy(datacell, pdList, en.印刷セル_コピー方向.下, 1)
                With datacell
                    .Text1 = dKousin.本文(i)
                    If dKousin.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If

        dataLine = dataLine.CellCopy(dataLine, pdList, en.印刷セル_コピー方向.右, 1)
        With dataLine
            .width = Tate分類width
            If dKubun.強調表示 Then
                .FontBold = True
                .FrameBold = en.罫線.全部
            End If
        End With
        If dKubun.本文.Length >= 2 Then
            datacell = dataLine.CellCopy(dataLine, pdList, en.印刷セル_コピー方向.同位置, 1)
            With datacell
                .NoFrame = True
                .height = 40
                .Text1 = dKubun.本文(1)
                If dKubun.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To dKubun.行数
                datacell = datacell.CellCopy(datacell, pdList, en.印刷セル_コピー方向.下, 1)
                With datacell
                    .Text1 = dKubun.本文(i)
                    If dKubun.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If

        dataLine = dataLine.CellCopy(dataLine, pdList, en.印刷セル_コピー方向.右, 1)
        With dataLine
            .width = Tate内容width
            If dNaiyou.強調表示 Then
                .FontBold = True
                .FrameBold = en.罫線.全部
            End If
        End With
        If dNaiyou.本文.Length >= 2 Then
            datacell = dataLine.CellCopy(dataLine, pdList, en.印刷セル_コピー方向.同位置, 1)
            With datacell
                .NoFrame = True
                .height = 40
                .Text1 = dNaiyou.本文(1)
                If dNaiyou.強調表示 Then
                    .FontBold = True
                End If
            End With
            For i = 2 To dNaiyou.行数
                datacell = datacell.CellCopy(datacell, pdList, en.印刷セル_コピー方向.下, 1)
                With datacell
                    .Text1 = dNaiyou.本文(i)
                    If dNaiyou.強調表示 Then
                        .FontBold = True
                    End If
                End With
            Next
        End If

    End Sub


    ''' <summary>
    ''' Adds the organisation line at top 2700 and the page number at 2750, both spanning the
    ''' printable width.
    ''' </summary>
    Private Sub Print報告連絡Footer(ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)
        Dim cell As c印刷_Cell

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' Facility-type use prints the facility name returned through 自社そしき情報. Otherwise the
            ' name comes from the own-office name list.
            If fc.Is施設系 Then
                Dim 自社そしき情報 As String = ""
                Dim 自社施設情報 As cCashJigyosyo
                自社施設情報 = Get_BRIVARIA_施設系_自社事業所情報(自社そしき情報)
                .Text1 = "介護保険施設名：" & 自社そしき情報
            Else
                .Text1 = "居宅介護支援事業所：" & mCashManager.Get自社情報().自己_事業所名称リスト(43)
            End If
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Left
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .left = 0
            .top = 2700
            .width = printWidth
        End With
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' PageCount is the number of pages already in the list, so this page shows
            ' PageCount+1.
            .Text1 = PageCount + 1
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.Center
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .left = 0
            .top = 2750
            .width = printWidth
        End With
    End Sub

End Class
