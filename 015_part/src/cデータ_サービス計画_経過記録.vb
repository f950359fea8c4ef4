' Defines the record type for care-support progress notes: it reads and writes the note's extra
' columns through the base record class, and lays the notes out as print cells. In portrait form,
' PrintKeikakusyoTate wraps each record in 詳細行リスト into four parallel columns (date/time, place,
' category, content) and pads them to a common line count. It then splits the rows into pages with
' ChangePageList and, for each page, calls the Tate header, body and footer builders in that
' order, adding one cell list per page to the caller's list. PrintKeikakusyoYoko does the same in
' landscape form with two columns per record. It puts two logical pages on each sheet: odd pages
' fill the left half and even pages the right half. The builders share the RefTop cursor by
' reference: each header leaves it at 256, and each body call moves it down by the rows it draws.
Imports FCLib

''' <summary>
''' Extends the base record class with the extra progress-note columns. 計画作成者 and 予防タイトル must be set
''' before printing, because the header builders read them.
''' </summary>
Public Class cデータ_サービス計画_経過記録
    Inherits cデータ_記録系クラス_基本
    ''' <summary>
    ''' Printed after the plan-creator label in both header layouts.
    ''' </summary>
    Public 計画作成者 As String
    Public FK_利用者 As String
    Public 作成年月日 As Date
    Public 利用者氏名 As String
    ''' <summary>
    ''' Only consulted in home-care support mode. It switches the title between the preventive and
    ''' the ordinary support-progress heading.
    ''' </summary>
    Public 予防タイトル As Boolean
    ''' <summary>
    ''' Landscape column widths. One record pair is 380 + 1000 = 1380 wide, and even pages are
    ''' shifted right by exactly that sum so they print in the right half of the sheet.
    ''' </summary>
    Private Yoko年月日width As Integer = 380
    Private Yoko内容width As Integer = 1000

    ''' <summary>
    ''' Portrait column widths, used left to right for date/time, place, category and content.
    ''' Together they span 300 + 150 + 380 + 980 = 1810.
    ''' </summary>
    Private Tate年月日width As Integer = 300
    Private Tate時刻width As Integer = 150
    Private Tate分類width As Integer = 380
    Private Tate内容width As Integer = 980

    ''' <summary>
    ''' Lets the base class create and fill the common fields first, then copies the progress-note
    ''' columns onto the same object before returning it.
    ''' </summary>
    Public Overrides Function InvokeLoadInf(ByRef adoobj As FCLib.cAdo, n As Integer) As c記録系_基本
        Dim ext As c記録系_基本 = MyBase.InvokeLoadInf(adoobj, n)

        ext.サービス名称 = adoobj.GetString("サービス名称")
        ' The stored content text goes through DecodeChar, so it is kept in an encoded form in the
        ' database and decoded on load.
        ext.内容 = fc.s文字関係.DecodeChar(adoobj.GetString("支援経過内容"), True)
        ext.時刻 = adoobj.GetDate("時刻")
        ext.印刷オプション = adoobj.GetString("印刷オプション")
        ext.強調印字オプション = adoobj.GetString("強調印字オプション")
        ext.場所 = adoobj.GetString("場所")
        ext.Is入所 = adoobj.GetString("Is入所")
        ext.Is短期 = adoobj.GetString("Is短期")
        ext.Is通所 = adoobj.GetString("Is通所")
        ext.写真バイナリキー = adoobj.GetString("写真バイナリキー")
        ext.写真あり = adoobj.GetString("写真あり")
        ext.情報公開 = adoobj.GetString("情報公開")
        Return ext
    End Function
    ''' <summary>
    ''' Writes the columns one by one onto adoobj. The photo-key step below also changes DataS
    ''' itself, so the caller's object carries the key that was saved.
    ''' </summary>
    Public Overrides Sub InvokeSaveInf(ByRef adoobj As FCLib.cAdo, DataS As c記録系_基本)
        adoobj.SetString("更新キー", DataS.更新キー)
        adoobj.SetString("FK_利用者", DataS.FK_利用者)
        adoobj.SetString("姓名", DataS.姓名)
        adoobj.SetInt("Seq番号", DataS.Seq番号)
        ' The service-name column is not taken from DataS. It is a fixed value chosen by the
        ' shared-DB debug flag.
        If PropIni.IsDebug_DB共有あり Then
            adoobj.SetString("サービス名称", "施設")
        Else
            adoobj.SetString("サービス名称", "43")
        End If

        adoobj.SetDate("年月日", DataS.年月日)
        adoobj.SetDate("時刻", DataS.時刻)
        adoobj.SetString("分類", DataS.分類)
        adoobj.SetString("報告者", DataS.報告者)
        adoobj.SetString("印刷オプション", DataS.印刷オプション)
        adoobj.SetString("強調印字オプション", DataS.強調印字オプション)
        adoobj.SetString("場所", DataS.場所)
        adoobj.SetString("支援経過内容", DataS.内容)

        Dim s As String = ""
        s = DataS.年月日
        s = Mid(s, 1, 10) & " " & fc.d日付関係.時間HMS(DataS.時刻, False)

        adoobj.SetString("Is入所", DataS.Is入所)
        adoobj.SetString("Is短期", DataS.Is短期)
        adoobj.SetString("Is通所", DataS.Is通所)
        ' Derives the photo key from the owner and the update key. For example, FK_利用者 "A1" and
        ' 更新キー "K9" give "支援経過_写真_A1_K9". With no photo data, the key is cleared, so a stale key
        ' is never saved.
        If DataS.写真バイナリデータ <> "" Then
            DataS.写真バイナリキー = "支援経過_写真_" & DataS.FK_利用者 & "_" & DataS.更新キー
        Else
            DataS.写真バイナリキー = ""
        End If

        adoobj.SetString("写真バイナリキー", DataS.写真バイナリキー)
        adoobj.SetString("写真あり", DataS.写真あり)
        adoobj.SetString("情報公開", DataS.情報公開)

        ' The screen ID is "3" only when the current minor tab is the facility daily-work
        ' care-record sheet, and "2" otherwise.
        adoobj.SetString("設定画面ID", IIf(Run.MinorNo = en.タブシート_番号.施設日常業務_ケア記録, "3", "2"))

    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type

        Return Me.GetType
    End Function


    ''' <summary>
    ''' Builds portrait pages. Each record becomes one row of four c複数行 columns, the columns are
    ''' padded to the same line count, and the rows are paginated and drawn. Each page's cells are
    ''' appended to PrintDataListOfList as a separate list.
    ''' </summary>
    Public Sub PrintKeikakusyoTate(printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))

        Dim sp As m印刷処理.c複数行
        Dim EditList As New List(Of List(Of m印刷処理.c複数行))
        Dim rowList As New List(Of m印刷処理.c複数行)
        Dim str As New m印刷処理.c複数行
        For Each p As c記録系_基本 In 詳細行リスト
            ' Seven slots are allocated, but only the first four are filled. The rest stay 0 and
            ' so never affect the maximum.
            Dim MaxLen(6) As Integer
            Dim MaxGyoKaisu As Integer = 0
            Dim H As String
            rowList = New List(Of m印刷処理.c複数行)

            ' Shown in place of the time when the record's time is a null date.
            H = "  :  "
            If mAdo.isNullDate(p.時刻) = False Then H = fc.d日付関係.時間HM(p.時刻, False)
            '①行目
            str = New m印刷処理.c複数行
            ' The Japanese-era date, a blank line and the time are wrapped at width 15. The date
            ' column therefore takes several entries even for a short date.
            str.本文 = MakeSentence(fc.d日付関係.和暦YMD(p.年月日, False) & vbCrLf & vbCrLf & H, 15, vbCrLf, False)
            MaxLen(0) = str.本文.Length
            If p.強調印字オプション = "1" Then
                str.強調表示 = True
            Else
                str.強調表示 = False
            End If
            rowList.Add(str)


            '②行目
            str = New m印刷処理.c複数行
            str.本文 = MakeSentence(p.場所, 4, vbCrLf, False)
            MaxLen(1) = str.本文.Length
            If p.強調印字オプション = "1" Then
                str.強調表示 = True
            Else
                str.強調表示 = False
            End If
            rowList.Add(str)

            '③行目
            str = New m印刷処理.c複数行
            str.本文 = MakeSentence(p.分類, 15, vbCrLf, False)
            MaxLen(2) = str.本文.Length
            If p.強調印字オプション = "1" Then
                str.強調表示 = True
            Else
                str.強調表示 = False
            End If
            rowList.Add(str)


            '④目
            str = New m印刷処理.c複数行
            str.本文 = MakeSentence(p.内容, 28, vbCrLf, False)
            MaxLen(3) = str.本文.Length
            If p.強調印字オプション = "1" Then
                str.強調表示 = True
            Else
                str.強調表示 = False
            End If
            rowList.Add(str)

            ' で、なんぎょうか？
            For Each a As Integer In MaxLen
                If a > MaxGyoKaisu Then
                    MaxGyoKaisu = a
                End If
            Next

            For Each sp In rowList
                sp.行数 = MaxGyoKaisu - 1
            Next

            For Each sp In rowList
                ' Resizing both arrays of every column to the same upper bound lets the body read
                ' index LC in any column without going out of range. Shorter columns get empty
                ' entries at the end.
                ReDim Preserve sp.見出し(MaxGyoKaisu - 1), sp.本文(MaxGyoKaisu - 1)
            Next

            EditList.Add(rowList)
        Next

        ' Splits the record rows into pages. Each page is a list of rows, and each row is the list
        ' of four columns built above.
        Dim PageL As List(Of List(Of List(Of m印刷処理.c複数行))) = ChangePageList(EditList, 60, 60)
        Dim PrintWidth As Int16 = PrintableSize.Width
        Dim pdList As New List(Of c印刷_Cell)
        Dim RefTop As Integer = 0

        Dim PageNo As Integer = 0
        For Each printObj As List(Of List(Of m印刷処理.c複数行)) In PageL
            PageNo += 1

            Dim RowNo As Integer = 0
            RefTop = 0
            pdList = New List(Of c印刷_Cell)

            PrintKeikakusyoTateHeader(printType, PageNo, pdList, RefTop, PrintWidth)
            For Each row As List(Of m印刷処理.c複数行) In printObj
                ' A row whose 行数 is 0 has nothing past index 0 to print, so it is skipped and does
                ' not take a row number.
                If row(0).行数 <> 0 Then
                    RowNo += 1
                    PrintKeikakusyoTateBody(printType, pdList, RefTop, row, RowNo, PageNo, PrintWidth)
                End If
            Next

            ' The footer is built before this page's list is added. The count passed in is
            ' therefore the number of earlier pages, and the footer prints it plus one.
            PrintKeikakusyoTateFooter(printType, pdList, PrintDataListOfList.Count, PrintWidth)
            PrintDataListOfList.Add(pdList)
        Next
    End Sub
    ''' <summary>
    ''' Landscape header. It places the title, creation date, user name, plan creator and two 年月日/内容
    ''' heading pairs with tall frames under them, and leaves RefTop below the headings.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoHeader(printType As Integer,
                                          PageNo As Integer,
                                           ByRef pdList As List(Of c印刷_Cell),
                                           ByRef RefTop As Integer,
                                       printWidth As Integer)

        Dim DefLeft As Integer = 10
        Dim DefWidth As Integer

        Dim DefTop As Integer = 30

        Dim pd As c印刷_Cell
        Dim pd_copy As c印刷_Cell
        Dim s(0) As String
        Dim fn As String
        Dim Col3 As Long

        Col3 = RGB(212, 212, 212)

        '2行目(表題)
        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            ' When neither the facility flag nor home-care mode is set, the title cell keeps no
            ' text.
            If fc.Is施設系 Then
                .Text1 = "施設介護支援経過"
            ElseIf fc.Is居宅支援モード Then
                If 予防タイトル Then
                    .Text1 = "介護予防支援経過"
                Else
                    .Text1 = "介護支援経過"
                End If
            End If

            .TextAlignH = 1
            .TextAlignV = 4
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, pd, 0, printWidth - 570, 570, 50)

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = 0
            .TextAlignV = 4
            .left = 40
            .top = 150
            .width = 630
            DefLeft = .left
            DefWidth = .width
            DefTop = .top
        End With
        ' Keeps the label cell, not a copy, so the underline below can be cloned from the label's
        ' position and width.
        pd_copy = pd
        fn = mCashManager.Get利用者情報(Selected利用者Key).simei
        pd = pd.CellCopy(pd, pdList, 0, 1)
        With pd
            ' Names longer than 8 characters are printed smaller and split over Text1 and Text2.
            ' With a space at position 3, Text1 takes characters 1 to 3 (the space included) and
            ' Text2 the rest. Without a space, a 10-character name splits 8 + 2.
            If Len(fn) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If
            .Text1 = fn
            If Len(fn) > 8 Then
                If InStr(fn, " ") > 0 Then '空白を含んでいれば
                    Dim x As Integer
                    x = InStr(fn, " ")
                    .Text1 = Mid(fn, 1, x)
                    .Text2 = Mid(fn, x + 1)
                Else
                    .Text1 = Mid(fn, 1, 8)
                    .Text2 = Mid(fn, 8 + 1)
                End If
            End If
            .TextAlignH = 0
            .left += 240
            .width = 0
        End With
        pd = pd.CellCopy(pd, pdList, 0, 1)
        With pd
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = 0
            .left += 330
        End With

        pd = pd.CellCopy(pd_copy, pdList, 0, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .top = DefTop + 6
            .height = 0
        End With

        '1行目の終わり
        '計画作成者のセル

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            If fc.Is施設系 Then
                .Text1 = "施設サービス計画作成者（担当者）氏名"
            ElseIf fc.Is居宅支援モード Then
                .Text1 = "居宅サービス計画作成者（担当者）氏名"
            End If
            .NoFrame = True
            .TextAlignH = 0
            .TextAlignV = 4
            .left = DefLeft + 740
            .width = 1200
            .top = DefTop
        End With
        pd_copy = pd

        pd = pd.CellCopy(pd, pdList, 0, 1)
        With pd
            .Fontsize = 11
            .Text1 = 計画作成者
            .TextAlignH = 0
            .left += 700
            .width = 0
        End With

        pd = pd.CellCopy(pd_copy, pdList, 0, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .top = DefTop + 6
            .height = 0
        End With

        '年月日等のセル

        pd = New c印刷_Cell : pdList.Add(pd)

        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "年月日"
            .TextAlignH = 1
            .width = Yoko年月日width

            .left = 0
            .top = 206

            .height = 50
        End With

        ' Every heading gets a 1200-high frame cloned below it, and these frames outline each
        ' column for the whole page.
        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
        With pd_copy
            .height = 1200
        End With

        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "内　　　容"
            .width = Yoko内容width
        End With

        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)

        With pd_copy
            .height = 1200
        End With

        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "年月日"
            .width = Yoko年月日width
        End With

        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)

        With pd_copy
            .height = 1200
        End With

        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "内　　　容"
            .width = Yoko内容width
        End With
        ' Taken from the last heading, whose top is 206 and height 50, so RefTop becomes 256. The
        ' landscape driver uses the same value for even pages, which share this header.
        RefTop = pd.top + pd.height

        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)

        With pd_copy
            .height = 1200
        End With

    End Sub

    ''' <summary>
    ''' Draws one record in landscape form. It uses only the first c複数行 of the row, with 見出し lines
    ''' in the date column and 本文 lines in the content column, and moves RefTop down by the record's
    ''' height.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoBody(printType As Integer,
                                           ByRef pdList As List(Of c印刷_Cell),
                                           ByRef RefTop As Integer,
                                          StrList As List(Of m印刷処理.c複数行),
                                          GyoKaisu As Integer,
                                           PageNo As Integer,
                                         printWidth As Integer)

        Dim Str1 As m印刷処理.c複数行 = StrList.Item(0)

        Dim Top As Integer = RefTop

        Dim pd As c印刷_Cell
        Dim pd_copy As c印刷_Cell
        Dim LeftDelta As Integer

        ' Even pages go in the right half of the sheet, shifted by one date-plus-content width,
        ' which is 1380.
        If PageNo Mod 2 = 0 Then
            LeftDelta = Yoko年月日width + Yoko内容width
        Else
            LeftDelta = 0
        End If

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 0

            .top = RefTop

            .left = LeftDelta
            ' Each printed line is 40 high. A record with 行数 5 gets a 200-high frame.
            .height = Str1.行数 * 40
            .width = Yoko年月日width
            If Str1.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        '1行目の年月日を表示
        pd_copy = pd.CellCopy(pd, pdList, 0, 1)
        With pd_copy
            .NoFrame = True
            .height = 40
            .Text1 = Str1.見出し(1)
            If Str1.強調表示 Then
                .FontBold = True
            End If
        End With

        '2行目以降の年月日を表示
        For LC As Integer = 2 To Str1.行数
            pd_copy = pd_copy.CellCopy(pd_copy, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
            With pd_copy
                .Text1 = Str1.見出し(LC)
                If Str1.強調表示 Then
                    .FontBold = True
                End If
            End With
        Next

        ' RefTop moves by the date frame's height. The content frame uses the same height, so both
        ' columns stay aligned for the next record.
        RefTop = pd.top + pd.height

        '行_１＿２列目の、内容を表示
        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)

        With pd_copy
            ' Left is set directly from LeftDelta rather than trusting the copy's position, so
            ' right-half records line up under the right-hand headings.
            .left = LeftDelta + Yoko年月日width
            .width = Yoko内容width
            If Str1.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If

        End With

        '1行目の内容を表示
        pd_copy = pd_copy.CellCopy(pd_copy, pdList, 0, 1)
        With pd_copy
            .NoFrame = True
            .height = 40
            .Text1 = Str1.本文(1)
            If Str1.強調表示 Then
                .FontBold = True
            End If
        End With

        '2行目以降の内容を表示
        For LC As Integer = 2 To Str1.行数
            pd_copy = pd_copy.CellCopy(pd_copy, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
            With pd_copy
                .Text1 = Str1.本文(LC)
                If Str1.強調表示 Then
                    .FontBold = True
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Landscape footer: the provider line at top 1750 and the sheet number at 1800.
    ''' </summary>
    Private Sub PrintKeikakusyoYokoFooter(printType As Integer, ByRef pdList As List(Of c印刷_Cell), PageCount As Integer, printWidth As Integer)

        Dim pd As c印刷_Cell
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False


            Dim jigyosyoNo As String = ""
            Dim ci As cCashJigyosyo
            If fc.Is施設系 Then
                ' The facility line is built from jigyosyoNo after this call. The returned object
                ' is not used for the text.
                ci = Get_BRIVARIA_施設系_自社事業所情報(jigyosyoNo)
                .Text1 = "介護保険施設名：" & jigyosyoNo
            ElseIf fc.Is居宅支援モード Then
                .Text1 = "居宅介護支援事業所：" & Get自社情報.自己_事業所名称リスト(43)
            End If


            .NoFrame = True
            .TextAlignH = 0
            .TextAlignV = 4
            .left = 0
            .top = 1750
            .width = printWidth
        End With

        '2行目

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' The sheet number is one more than the number of sheets already in the caller's list.
            .Text1 = PageCount + 1

            .NoFrame = True
            .TextAlignH = 1

            .TextAlignV = 4

            .left = 0
            .top = 1800
            .width = printWidth
        End With

    End Sub

    ''' <summary>
    ''' Builds landscape sheets, each holding two paginated pages side by side. Cells for odd pages
    ''' start a new list with a header. Cells for even pages are added to the same list in its right
    ''' half.
    ''' </summary>
    Public Sub PrintKeikakusyoYoko(printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))

        Dim RowNo As Integer
        Dim EditList As New List(Of List(Of m印刷処理.c複数行))
        Dim rowList As New List(Of m印刷処理.c複数行)
        Dim str As New m印刷処理.c複数行
        For Each p As c記録系_基本 In 詳細行リスト
            rowList = New List(Of m印刷処理.c複数行)

            Dim H As String
            H = "  :  "
            If mAdo.isNullDate(p.時刻) = False Then H = fc.d日付関係.時間HM(p.時刻, False)
            '①行目
            str = New m印刷処理.c複数行
            ' Date, time, category and place are joined as separate lines and wrapped at width 11.
            ' They all go into the 見出し array, which fills the left column of the record.
            str.見出し = MakeSentence(
                fc.d日付関係.和暦YMD(p.年月日, False) & vbCrLf &
                 H & vbCrLf &
                 p.分類 & vbCrLf &
                p.場所, 11, vbCrLf, False)


            ' The content is wrapped at width 28 by 行指定MakeSentence with 6 as its third argument.
            str.本文 = 行指定MakeSentence(p.内容, 28, 6)


            If p.強調印字オプション = "1" Then
                str.強調表示 = True
            Else
                str.強調表示 = False
            End If
            ' As in portrait, 行数 is the larger array length minus one. Both arrays are then
            ' resized to that bound, so the body can index either one up to 行数.
            str.行数 = Math.Max(str.見出し.Length, str.本文.Length) - 1
            ReDim Preserve str.見出し(str.行数), str.本文(str.行数)
            rowList.Add(str)


            EditList.Add(rowList)
        Next

        ' Pagination here uses 30 rather than the portrait 60, matching the shorter 1200-high
        ' frames.
        Dim PageL As List(Of List(Of List(Of m印刷処理.c複数行))) = ChangePageList(EditList, 30, 30)
        Dim PrintWidth As Int16 = PrintableSize.Width
        Dim pdList As New List(Of c印刷_Cell)


        Dim RefTop As Integer = 0
        Dim PageNo As Integer = 0
        For Each printObj As List(Of List(Of m印刷処理.c複数行)) In PageL
            PageNo += 1


            ' A new cell list, header and row numbering start only on odd pages. An even page
            ' continues the list of the preceding odd page.
            If PageNo Mod 2 > 0 Then
                RefTop = 0
                RowNo = 0
                pdList = New List(Of c印刷_Cell)
                PrintKeikakusyoYokoHeader(printType, PageNo, pdList, RefTop, PrintWidth)
            Else

                ' Even pages have no header of their own. Their rows start at 256, the same place
                ' the shared header left the cursor for the left half.
                RefTop = 256
            End If

            For Each row As List(Of m印刷処理.c複数行) In printObj
                If row(0).行数 <> 0 Then
                    RowNo += 1
                    PrintKeikakusyoYokoBody(printType, pdList, RefTop, row, RowNo, PageNo, PrintWidth)
                End If
            Next
            ' The list is added to the output once, at the odd page. Because a List is held by
            ' reference, the rows drawn for the following even page still appear in that entry. A
            ' trailing odd page gets no right half.
            If PageNo Mod 2 > 0 Then
                PrintKeikakusyoYokoFooter(printType, pdList, PrintDataListOfList.Count, PrintWidth)
                PrintDataListOfList.Add(pdList)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Portrait header. It is the same layout as the landscape header, but the title sits at top
    ''' 70, and there are four heading columns with 2400-high frames. RefTop is left at 256.
    ''' </summary>
    Private Sub PrintKeikakusyoTateHeader(printType As Integer,
                                          PageNo As Integer,
                                           ByRef pdList As List(Of c印刷_Cell),
                                           ByRef RefTop As Integer,
                                      printWidth As Integer)

        Dim DefLeft As Integer = 10
        Dim DefWidth As Integer

        Dim DefTop As Integer = 30

        Dim pd As c印刷_Cell
        Dim pd_copy As c印刷_Cell
        Dim s(0) As String
        Dim fn As String
        Dim Col3 As Long

        Col3 = RGB(212, 212, 212)

        '2行目(表題)
        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            If fc.Is施設系 Then
                .Text1 = "施設介護支援経過"
            ElseIf fc.Is居宅支援モード Then
                If 予防タイトル Then
                    .Text1 = "介護予防支援経過"
                Else
                    .Text1 = "介護支援経過"
                End If

            End If

            .TextAlignH = 1
            .TextAlignV = 4
            .NoFrame = True
            .left = 0
            .top = 70
            .height = 0
            .width = printWidth
        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, pd, 30, printWidth - 620, 570, 50)

        '利用者名和セル
        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = 0
            .TextAlignV = 4
            .left = 40
            .top = 150
            .width = 630
            DefLeft = .left
            DefWidth = .width
            DefTop = .top
        End With
        pd_copy = pd
        fn = mCashManager.Get利用者情報(Selected利用者Key).simei
        pd = pd.CellCopy(pd, pdList, 0, 1)
        With pd
            If Len(fn) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If
            .Text1 = fn
            If Len(fn) > 8 Then
                If InStr(fn, " ") > 0 Then '空白を含んでいれば
                    Dim x As Integer
                    x = InStr(fn, " ")
                    .Text1 = Mid(fn, 1, x)
                    .Text2 = Mid(fn, x + 1)
                Else
                    .Text1 = Mid(fn, 1, 8)
                    .Text2 = Mid(fn, 8 + 1)
                End If
            End If
            .TextAlignH = 0
            .left += 240
            .width = 0
        End With
        pd = pd.CellCopy(pd, pdList, 0, 1)
        With pd
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = 0
            .left += 330
        End With
        '利用者名の下線
        pd = pd.CellCopy(pd_copy, pdList, 0, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .top = DefTop + 6
            .height = 0
        End With

        '1行目の終わり
        '計画作成者の部分

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            If fc.Is施設系 Then
                .Text1 = "施設サービス計画作成者（担当者）氏名"
            ElseIf fc.Is居宅支援モード Then
                .Text1 = "居宅サービス計画作成者（担当者）氏名"
            End If
            .NoFrame = True
            .TextAlignH = 0
            .TextAlignV = 4
            .left = DefLeft + 740
            .width = 1200
            .top = DefTop
        End With
        pd_copy = pd
        pd = pd.CellCopy(pd, pdList, 0, 1)
        With pd
            .Fontsize = 11
            .Text1 = 計画作成者
            .TextAlignH = 0
            .left += 700
            .width = 0
        End With
        '計画作成者の下線
        pd = pd.CellCopy(pd_copy, pdList, 0, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            ' Unlike the landscape header, this underline runs from the label's left edge to the
            ' right edge of the printable width.
            .width = printWidth - .left
            .top = DefTop + 6
            .height = 0
        End With


        '年月日等のセル

        pd = New c印刷_Cell : pdList.Add(pd)

        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "年月日・時刻"
            .TextAlignH = 1
            .width = Tate年月日width
            .left = 0
            .top = 206

            .height = 50
        End With

        ' The 2400-high frames under each heading outline the four columns for the whole portrait
        ' page.
        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
        With pd_copy
            .height = 2400
        End With

        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "場所"

            .width = Tate時刻width

        End With

        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
        With pd_copy
            .height = 2400
        End With

        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "分類"

            .width = Tate分類width
        End With
        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
        With pd_copy
            .height = 2400
        End With
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "内　　　容"
            .width = Tate内容width

        End With
        ' The content heading has top 206 and height 50, so RefTop becomes 256 for the first body
        ' row.
        RefTop = pd.top + pd.height
        pd_copy = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.下, 1)

        With pd_copy
            .height = 2400
        End With
    End Sub
    ''' <summary>
    ''' Draws one portrait record as four framed columns. Each column's lines are read from its 本文
    ''' array at indices 1 to 行数, 40 units each, and RefTop moves below the record.
    ''' </summary>
    Private Sub PrintKeikakusyoTateBody(printType As Integer,
                                           ByRef pdList As List(Of c印刷_Cell),
                                           ByRef RefTop As Integer,
                                          StrList As List(Of m印刷処理.c複数行),
                                          GyoKaisu As Integer,
                                           PageNo As Integer,
        printWidth As Integer)

        Dim noLine As Boolean = False
        ' After the driver's resizing, all columns share one length, so this exit happens when
        ' that length is 1 or less. In that case no printable line exists.
        For Each s As m印刷処理.c複数行 In StrList
            If s.本文.Length <= 1 Then
                noLine = True
            End If
        Next
        If noLine Then
            Exit Sub
        End If

        ' The row list order is date/time, place, category, content, the same order in which
        ' PrintKeikakusyoTate added the columns.
        Dim Str2 As m印刷処理.c複数行 = StrList.Item(1)
        Dim Str3 As m印刷処理.c複数行 = StrList.Item(2)
        Dim Str6 As m印刷処理.c複数行 = StrList.Item(3)
        Dim Str1 As m印刷処理.c複数行 = StrList.Item(0)
        Dim Top As Integer = RefTop

        Dim pd As c印刷_Cell
        Dim pd_col As c印刷_Cell
        Dim pd_copy As c印刷_Cell
        Dim LeftDelta As Integer

        '年月日欄
        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 0

            .top = RefTop

            ' LeftDelta is never assigned here, so it keeps its default of 0 and the portrait row
            ' always starts at the left edge.
            .left = LeftDelta
            .height = Str1.行数 * 40
            .width = Tate年月日width
            If Str1.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With
        ' The row's height comes from the date column's frame. All four columns have the same 行数,
        ' so their frames share this height.
        RefTop = pd.top + pd.height
        '1行目の年月日を表示
        pd_copy = pd.CellCopy(pd, pdList, 0, 1)
        With pd_copy
            .NoFrame = True
            .height = 40
            ' In portrait the date text was stored in 本文, not 見出し, so this column reads 本文 like
            ' the others.
            .Text1 = Str1.本文(1)
            If Str1.強調表示 Then
                .FontBold = True
            End If
        End With

        '2行目以降の年月日を表示
        For LC As Integer = 2 To Str1.行数
            pd_copy = pd_copy.CellCopy(pd_copy, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
            With pd_copy
                .Text1 = Str1.本文(LC)
                If Str1.強調表示 Then
                    .FontBold = True
                End If
            End With
        Next


        '行_１＿２列目の、場所を表示
        pd_col = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.右, 1)

        With pd_col

            ' The place column is given the Tate時刻width width of 150.
            .width = Tate時刻width

            If Str2.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If

        End With


        pd_copy = pd_col.CellCopy(pd_col, pdList, 0, 1)
        With pd_copy
            .NoFrame = True
            .height = 40
            .Text1 = Str2.本文(1)
            If Str2.強調表示 Then
                .FontBold = True
            End If
        End With

        '2行目以降の場所を表示
        For LC As Integer = 2 To Str2.行数
            pd_copy = pd_copy.CellCopy(pd_copy, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
            With pd_copy
                .Text1 = Str2.本文(LC)
                If Str2.強調表示 Then
                    .FontBold = True
                End If
            End With
        Next

        '3列目以降を表示
        pd_col = pd_col.CellCopy(pd_col, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd_col
            .width = Tate分類width

            If Str3.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        '行_１＿３列目の、分類を表示
        pd_copy = pd_col.CellCopy(pd_col, pdList, 0, 1)
        With pd_copy
            .NoFrame = True
            .height = 40
            .Text1 = Str3.本文(1)
            If Str3.強調表示 Then
                .FontBold = True
            End If
        End With

        '２行目以降の、分類を表示
        For LC As Integer = 2 To Str3.行数
            pd_copy = pd_copy.CellCopy(pd_copy, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
            With pd_copy
                .Text1 = Str3.本文(LC)
                If Str3.強調表示 Then
                    .FontBold = True
                End If
            End With
        Next

        '4列目を表示
        pd_col = pd_col.CellCopy(pd_col, pdList, FCLib.en.印刷セル_コピー方向.右, 1)
        With pd_col
            .width = Tate内容width
            If Str6.強調表示 Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        '1行目の内容を表示
        pd_copy = pd_col.CellCopy(pd_col, pdList, 0, 1)
        With pd_copy
            .NoFrame = True
            .height = 40
            .Text1 = Str6.本文(1)
            If Str6.強調表示 Then
                .FontBold = True
            End If
        End With

        '2行目以降の内容を表示
        For LC As Integer = 2 To Str6.行数
            pd_copy = pd_copy.CellCopy(pd_copy, pdList, FCLib.en.印刷セル_コピー方向.下, 1)
            With pd_copy
                .Text1 = Str6.本文(LC)
                If Str6.強調表示 Then
                    .FontBold = True
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Portrait footer: the provider line at top 2700 and the page number at 2750, below the
    ''' 2400-high frames that start at 256.
    ''' </summary>
    Private Sub PrintKeikakusyoTateFooter(printType As Integer, ByRef pdList As List(Of c印刷_Cell), PageCount As Integer, printWidth As Integer)

        Dim pd As c印刷_Cell
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False


            Dim jigyosyoNo As String = ""
            Dim ci As cCashJigyosyo
            If fc.Is施設系 Then
                ' The facility line is built from jigyosyoNo after this call. The returned object
                ' is not used for the text.
                ci = Get_BRIVARIA_施設系_自社事業所情報(jigyosyoNo)
                .Text1 = "介護保険施設名：" & jigyosyoNo
            ElseIf fc.Is居宅支援モード Then
                .Text1 = "居宅介護支援事業所：" & Get自社情報.自己_事業所名称リスト(43)
            End If

            .NoFrame = True
            .TextAlignH = 0
            .TextAlignV = 4
            .left = 0
            .top = 2700
            .width = printWidth
        End With

        '2行目

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' The page number is the number of pages already added to the caller's list plus one,
            ' because the footer is built before its own page is added.
            .Text1 = PageCount + 1

            .NoFrame = True
            .TextAlignH = 1

            .TextAlignV = 4

            .left = 0
            .top = 2750
            .width = printWidth
        End With

    End Sub

End Class
