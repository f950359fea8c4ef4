' Builds the printed user register for care managers as lists of positioned print cells, one list
' per page, and drives the batch print dialog that reports its result. Exec利用者管理表印刷 collects valid
' users from the cache and sorts them by kana name or by insurer plus insured number. It then
' groups them by TantosyaId and cuts each group into pages of 27 rows. Each page is drawn by
' header, detail and footer in that order, because the detail starts at the bottom edge the header
' returns and the footer starts where the detail ends. Shared fields carry the run's options to
' the comparer and the drawing methods.
Imports FCLib

Public Class c印刷_利用者管理表
    Inherits cデータ_基本

    '********************************************************************************
    '　機能　：　利用者管理表　の印刷
    '********************************************************************************
    Public Shared Isソート順_氏名 As Boolean = True
    ''' <summary>
    ''' Printed in the footer after the 印刷 label.
    ''' </summary>
    Public Shared 印刷日付 As Date

    Public Shared Is開始日付指定 As Boolean = False
    Public Shared Is終了日付指定 As Boolean = False

    ''' <summary>
    ''' Reference date for the run: it picks the insurance record in makeRiyosyaList, labels the
    ''' header period, and is the starting point for the months-to-expiry mark in the detail.
    ''' </summary>
    Public Shared 指定年月日 As Date
    ''' <summary>
    ''' When not empty, makeRiyosyaList keeps only users whose TantosyaId equals it. During paging
    ''' it is overwritten with each page's first user's id, so it still holds the last page's id
    ''' when the run ends.
    ''' </summary>
    Public Shared ケアマネージャ_Key As String = ""
    ''' <summary>
    ''' Set for each page before the header is drawn; the header prints it beside 担当者名.
    ''' </summary>
    Public Shared ケアマネージャ_氏名 As String = ""
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Each finished page is appended to m印刷処理.PrintDataListOfList as its own cell list, in group
    ''' order and then page order.
    ''' </summary>
    Public Sub Exec利用者管理表印刷()
        ケアマネージャ_氏名 = ""

        Dim cus利List As List(Of cCashRiyosya)
        cus利List = makeRiyosyaList()
        cus利List.Sort(New cソート_利用者データ)

        Dim ちいきlist As New List(Of List(Of cCashRiyosya)) '#### 帳票別にしないと... 
        Dim fg新しい区分 As Boolean = False
        ' Groups users by TantosyaId and keeps the sorted order inside each group. The inner loop
        ' looks only at the first member of each group, because Exit For ends it after one pass;
        ' this is enough because every member of a group shares that id. A user whose id matches
        ' no group starts a new one, so groups appear in the order their first users appear in the
        ' sorted list.
        For Each curRiyosya As cCashRiyosya In cus利List
            fg新しい区分 = False
            For Each lst区分 As List(Of cCashRiyosya) In ちいきlist
                For Each cu保 As cCashRiyosya In lst区分
                    If cu保.TantosyaId = curRiyosya.TantosyaId Then
                        fg新しい区分 = True
                        lst区分.Add(curRiyosya)
                    End If
                    Exit For
                Next
                If fg新しい区分 = True Then Exit For
            Next
            If fg新しい区分 = False Then
                Dim lst区分 As New List(Of cCashRiyosya)
                lst区分.Add(curRiyosya)
                ちいきlist.Add(lst区分)
            End If
        Next

        Dim pdList As List(Of c印刷_Cell) = Nothing

        ' io連番 numbers the rows of one group and carries across that group's pages. stPageNo
        ' counts pages across all groups, so page numbers do not restart for each care manager.
        Dim io連番 As Integer = 0
        Dim stPageNo As Integer = 0
        For Each lst区分 As List(Of cCashRiyosya) In ちいきlist

            Dim endOfTop As Integer = 0
            io連番 = 0
            ' Rows per page; this must match the 27 in the detail loop. For a group of 60 users,
            ' pgIdx takes 0, 27 and 54, which gives three pages; the last has 6 filled rows and 21
            ' blank ones.
            Dim maxIdx As Integer = 27
            For pgIdx As Integer = 0 To lst区分.Count - 1 Step maxIdx
                ' The page's first user supplies the care manager shown in the header. All users
                ' on the page share that manager because a page never crosses a group.
                Dim pg保険者情報 As cCashRiyosya = lst区分(pgIdx)
                ケアマネージャ_Key = pg保険者情報.TantosyaId
                ケアマネージャ_氏名 = pg保険者情報.TantosyaSimei  '<-- 帳票設計側でケアマネージャを見て設計しているため 現時点ではケアマネージャが決まっていないでもそこは通してしまう

                ' A fresh cell list for each page, so every page is built on its own.
                pdList = New List(Of c印刷_Cell)

                ' endOfTop comes back from the header as its bottom edge. The detail then moves it
                ' below the total row, and the footer reads it.
                print利用者管理表_ヘッダ(pdList, endOfTop)
                stPageNo += 1
                print利用者管理表_明細(pgIdx, lst区分, io連番, pdList, endOfTop)
                print利用者管理表_フッタ(pdList, lst区分.Count, stPageNo, endOfTop)
                m印刷処理.PrintDataListOfList.Add(pdList)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Filters the cache down to printable users and stamps each one with the values the detail and
    ''' the comparer read. Nothing entries, users with an empty PK_Key or IsYuko False are skipped,
    ''' and so are other care managers' users when ケアマネージャ_Key is set.
    ''' </summary>
    Private Function makeRiyosyaList() As List(Of cCashRiyosya)
        Dim ret As New List(Of cCashRiyosya)

        For Each Cus保 As cCashRiyosya In mCashManager.mRiyosya
            Dim curCus保 As cCashRiyosya = Cus保
            If Cus保 Is Nothing Then Continue For
            If "" = Cus保.PK_Key Then Continue For
            If Cus保.IsYuko = False Then Continue For
            If "" <> ケアマネージャ_Key Then
                If ケアマネージャ_Key <> Cus保.TantosyaId Then Continue For
            End If
            Dim openCus保 As cCashHokensyo = Nothing
            Dim isFound As Boolean = False
            ' Takes the insurance record valid at 指定年月日. If that record has no insured number, the
            ' record looked up for #1970-01-01# is used instead.
            openCus保 = Cus保.GetHokensyoInf(指定年月日, False)
            If "" = openCus保.HihoNo Then
                openCus保 = Cus保.GetHokensyoInf(#1970-01-01#)
            End If
            isFound = True
            If isFound = False Then Continue For
            ' Sort key of 16 characters: the insurer number left-padded with zeros to 6, then the
            ' insured number padded to 10. HokensyaNo 12345 with HihoNo 987 gives 012345 followed
            ' by 0000000987, so a plain string comparison orders by insurer first, then by insured
            ' number. Longer values keep only their rightmost digits.
            Cus保.印刷ソート用_保険者_被保番号 = Right("000000" & openCus保.HokensyaNo, 6) & Right("0000000000" & openCus保.HihoNo, 10)
            ' Stored on the cached user so the detail can print the expiry and care level without
            ' looking up the record again.
            Cus保.印刷用_有効期間_開始 = openCus保.kaisiBi(False)
            Cus保.印刷用_有効期間_終了 = openCus保.syuryoBi(False)
            Cus保.印刷用_要介護度 = openCus保.Yokaigodo
            ret.Add(Cus保)
            curCus保 = Nothing
            fc._DoEvents()
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Draws the office name, title, period and care manager name, then a gray bar below them whose
    ''' bottom edge is returned in endOfTop.
    ''' </summary>
    Private Sub print利用者管理表_ヘッダ(pdList As List(Of c印刷_Cell), ByRef endOfTop As Integer)
        Dim colCellBackColor As Color = Color.FromArgb(212, 212, 212)

        Dim blc(0) As String

        Dim tableRight As Integer = 2690
        Dim linePitch As Integer = 50
        Dim topOfHeader As Integer = 0
        Dim LeftSpace As Integer = 10

        Dim headerCell As New c印刷_Cell
        Dim titleCel As c印刷_Cell
        Dim addrCell As c印刷_Cell

        pdList.Add(headerCell)
        With headerCell
            .Copies = 1
            ' The office name is split by m印刷処理.MakeSentence with width 25. ReDim Preserve then
            ' sizes the array to three slots, so reading index 2 cannot go out of range; any lines
            ' past the second are dropped, and index 0 is not printed.
            blc = m印刷処理.MakeSentence(mCashManager.mJisyaJoho.事業所名称, 25, vbCrLf, False)
            ReDim Preserve blc(2)
            .Text1 = blc(1)
            .Text2 = blc(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            .TextAlignV = en.印刷セル_テキスト印刷位置.上詰
            .NoFrame = True
            .left = LeftSpace + 30
            .top = 55
            topOfHeader = .top
        End With

        ' The title starts as a copy of the header cell and is stretched over the full table, 0 to
        ' 2690, so centered alignment centers it over the table.
        titleCel = headerCell.CellCopy(headerCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With titleCel
            .left = 0
            .width = tableRight
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央詰
            .Text1 = "居宅介護支援 利用者管理表"
        End With
        '作成年月を　頭ぞろえ
        addrCell = titleCel.CellCopy(titleCel, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With addrCell
            .left = LeftSpace + 1740
            .width = 0
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            .Text1 = "（" & fc.d日付関係.__和暦YM_MyDate内部用(指定年月日) & "分）"
        End With
        '担当者名
        addrCell = addrCell.CellCopy(addrCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With addrCell
            .left = LeftSpace + 2250
            .width = 0
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            .Text1 = "担当者名"
        End With

        addrCell = addrCell.CellCopy(addrCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With addrCell
            .left = LeftSpace + 2430
            .width = 0
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            .Text1 = ケアマネージャ_氏名
        End With

        ' Copied downward from the name cell, moved 10 lower and widened to run from 10 to 2690.
        ' This forms the 20-high gray bar that separates the header from the table, and endOfTop
        ' is its bottom.
        addrCell = addrCell.CellCopy(addrCell, pdList, en.印刷セル_コピー方向.した, 1)
        With addrCell
            .top += 10
            .width = tableRight - LeftSpace
            .left = LeftSpace
            .height = 20
            endOfTop = .top + .height
            .BackColor = colCellBackColor
            .NoFrame = True
        End With

    End Sub
    ''' <summary>
    ''' Draws one page: a heading row, 27 data rows starting at riyosyaList(stIdx), and a total row.
    ''' io連番 continues the running number from earlier pages, and TopOfDetail is moved to the bottom
    ''' of the total row.
    ''' </summary>
    Private Sub print利用者管理表_明細(stIdx As Integer, riyosyaList As List(Of cCashRiyosya), ByRef io連番 As Integer, pdList As List(Of c印刷_Cell), ByRef TopOfDetail As Integer)

        Dim tableRight As Integer = 2690
        Dim tanmatu幅 As Integer


        Dim colCellBackColor As Long
        colCellBackColor = RGB(212, 212, 212)

        Const borderWidth As Integer = 5

        Dim wWidth As Integer

        wWidth = 10
        tanmatu幅 = 280


        ' Each width variable sizes the column after the one its name suggests: s氏名_幅 (65) sizes
        ' 性別, and s年齢_幅 (230) sizes 電話番号. The heading row and the data rows use the same
        ' assignment, so the columns line up. The 氏名 column itself takes tanmatu幅 (280).
        Dim s氏名_幅 As Integer = 65
        Dim s性別_幅 As Integer = 75
        Dim s年齢_幅 As Integer = 230
        Dim s電話番号_幅 As Integer = 160
        Dim s要介護度_幅 As Integer = 330
        Dim S作成日_幅 As Integer = 105
        Dim s訪問日_幅 As Integer = 330

        Dim pageTitleCell As New c印刷_Cell
        Dim tantoKyotakuCell As c印刷_Cell
        Dim riyousyaNameCell As c印刷_Cell

        '見出し
        pdList.Add(pageTitleCell)
        With pageTitleCell
            .top = TopOfDetail + 20
            .width = tanmatu幅
            .left = wWidth
            .height = 55
            .FrameBold = borderWidth
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央詰
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央詰
        End With

        ' riyousyaNameCell always points at the latest 氏名 cell, so each new row is copied downward
        ' from the row above it.
        riyousyaNameCell = pageTitleCell
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)

        With pageTitleCell
            .width = s氏名_幅
            .Text1 = "性別"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .width = s性別_幅
            .Text1 = "年齢"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .width = s年齢_幅
            .Text1 = "電話番号"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .width = s電話番号_幅
            .Text1 = "要介護度"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = s要介護度_幅
            .Text1 = "認定有効期限・直近月数"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .width = S作成日_幅
            .Text1 = "作成日"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .Text1 = "訪問日"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .Text1 = "依頼日"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .Text1 = "記録日"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .Text1 = "　　日"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            .width = s訪問日_幅
            .Text1 = "備　　考"
        End With
        pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
        With pageTitleCell
            ' The address column stretches to the table's right edge at 2690, whatever the widths
            ' of the columns before it add up to.
            .width = tableRight - pageTitleCell.left
            .Text1 = "住　　所"
        End With

        Dim riyousyaRowIdx As Integer
        Dim tmpIdx As Integer '利用者リストindex


        ' Always draws 27 rows, so short pages still print empty rows. Cells whose index falls
        ' past the end of the list get no text.
        For riyousyaRowIdx = 1 To 27
            ' For example, on a group's second page stIdx is 27, so rows 1 to 27 read indexes 27
            ' to 53.
            tmpIdx = stIdx + riyousyaRowIdx - 1

            pageTitleCell = pageTitleCell.CellCopy(riyousyaNameCell, pdList, en.印刷セル_コピー方向.した, 1)
            With pageTitleCell
                .FrameBold = borderWidth
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
                If tmpIdx <= riyosyaList.Count - 1 Then
                    io連番 += 1 '文字の長さで変える
                    ' The running number goes before the name, separated by a space. io連番 rises
                    ' only for real users, so blank rows take no number.
                    .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(io連番), 2, False) & " " & riyosyaList(tmpIdx).simei
                End If
            End With


            ' This sideways copy of the name cell is not drawn yet. At the end of the row its
            ' width is stretched to the address cell's right edge and it is appended with a bold
            ' frame, so its frame spans the whole row.
            tantoKyotakuCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.よこ, 1)

            riyousyaNameCell = pageTitleCell
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)

            Dim PageNo As Integer

            With pageTitleCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .width = s氏名_幅
                If tmpIdx <= riyosyaList.Count - 1 Then
                    .Text1 = riyosyaList(tmpIdx).seibetu
                End If
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = s性別_幅
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央詰
                If tmpIdx <= riyosyaList.Count - 1 Then
                    .Text1 = fc.d日付関係.年齢(riyosyaList(tmpIdx).birth, Date.MinValue)
                End If
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .width = s年齢_幅
                If tmpIdx <= riyosyaList.Count - 1 Then
                    .Text1 = riyosyaList(tmpIdx).TEL
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .width = s電話番号_幅
                If tmpIdx <= riyosyaList.Count - 1 Then
                    .Text1 = riyosyaList(tmpIdx).印刷用_要介護度
                End If
            End With


            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .width = s要介護度_幅
                If tmpIdx <= riyosyaList.Count - 1 Then
                    .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(riyosyaList(tmpIdx).印刷用_有効期間_終了, "", "　　  年  月  日")
                End If
            End With

            ' tantoRowCell keeps the validity cell, so the month mark can be laid over it and the
            ' next column can still be copied to its right.
            Dim tantoRowCell As c印刷_Cell
            tantoRowCell = pageTitleCell
            pageTitleCell = pageTitleCell.CellCopy(tantoRowCell, pdList, en.印刷セル_コピー方向.よこ, 1)
            With pageTitleCell
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = True
                ' Moves the overlay so its left edge sits 50 units before the right end of the
                ' validity cell; with a width of 330 the shift is 280.
                .left += .width - 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
                PageNo = 0
                If tmpIdx <= riyosyaList.Count - 1 Then
                    ' Mark rules: when the expiry is a real date on or after 指定年月日, the month
                    ' count from DateDiff is printed only if it is 2 or less. A later expiry
                    ' prints nothing, and an expiry before 指定年月日 prints ×. DateDiff counts
                    ' calendar-month boundaries, so an expiry in the month after 指定年月日 gives 1
                    ' whatever the day.
                    If False = mAdo.isNullDate(riyosyaList(tmpIdx).印刷用_有効期間_終了) And c印刷_利用者管理表.指定年月日 <= riyosyaList(tmpIdx).印刷用_有効期間_終了 Then
                        PageNo = DateDiff(DateInterval.Month, c印刷_利用者管理表.指定年月日, riyosyaList(tmpIdx).印刷用_有効期間_終了)
                        If PageNo <= 2 Then
                            .Text1 = PageNo
                        End If
                    End If
                    If c印刷_利用者管理表.指定年月日 > riyosyaList(tmpIdx).印刷用_有効期間_終了 Then
                        .Text1 = "×"
                    End If
                End If
            End With

            ' Copied from tantoRowCell rather than from the overlay, so the date columns follow
            ' the validity column.
            pageTitleCell = pageTitleCell.CellCopy(tantoRowCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            ' Each of the five 105-wide date columns prints only a slash.
            With pageTitleCell
                .width = S作成日_幅
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央詰
                .Text1 = "/"
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .Text1 = "/"
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .Text1 = "/"
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .Text1 = "/"
            End With
            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .Text1 = "/"
            End With

            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .width = s訪問日_幅
                .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            End With

            pageTitleCell = pageTitleCell.CellCopy(pageTitleCell, pdList, en.印刷セル_コピー方向.みぎ, 1)
            With pageTitleCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = tableRight - pageTitleCell.left
                If tmpIdx <= riyosyaList.Count - 1 Then
                    Dim jyusyo As String = riyosyaList(tmpIdx).JusyoSiku & riyosyaList(tmpIdx).JusyoSonota1 & riyosyaList(tmpIdx).JusyoSonota2

                    If jyusyo.Length >= 21 Then
                        Dim retStr() As String
                        retStr = m印刷処理.MakeSentence(jyusyo, 26, vbCrLf, False)
                        retStr = fc.s文字関係.RedimPreserve(retStr, 2)
                        .Fontsize = 7
                        .Text1 = retStr(1)
                        .Text2 = retStr(2)
                    Else
                        Dim retStr() As String
                        retStr = m印刷処理.MakeSentence(jyusyo, 20, vbCrLf, False)
                        retStr = fc.s文字関係.RedimPreserve(retStr, 2)
                        .Text1 = retStr(1)
                        .Text2 = ""
                    End If
                End If
                ' Stretches the row outline from its own left edge to the right edge of the
                ' address cell.
                tantoKyotakuCell.width = .left + .width - tantoKyotakuCell.left
            End With

            pdList.Add(tantoKyotakuCell)
            tantoKyotakuCell.FrameBold = borderWidth

        Next

        ' After the For loop, riyousyaRowIdx is 28, so stIdx becomes the index of the next page's
        ' first user. If that index is past the end of the list, this was the group's last page
        ' and the total is printed. With 30 users, page 1 gives 27 and prints no total; page 2
        ' gives 54 and prints 30名.
        stIdx = stIdx + riyousyaRowIdx - 1
        pageTitleCell = pageTitleCell.CellCopy(riyousyaNameCell, pdList, en.印刷セル_コピー方向.した, 1)
        With pageTitleCell
            .top = pageTitleCell.top + 20
            .height = 20
            .NoFrame = True
            If stIdx > riyosyaList.Count - 1 Then
                .Text1 = Format(riyosyaList.Count, "##") + "名"
            End If
        End With
        ' Bottom of the total row, which the footer reads as its starting point.
        TopOfDetail = pageTitleCell.top + pageTitleCell.height

    End Sub
    ''' <summary>
    ''' Orders users for the register, with the comparison key chosen by Isソート順_氏名. Ties return 0,
    ''' and List.Sort is not stable, so users with equal keys may come out in either order.
    ''' </summary>
    Private Class cソート_利用者データ
        Implements IComparer(Of cCashRiyosya)
        Public Function Compare(x As cCashRiyosya, y As cCashRiyosya) As Integer Implements IComparer(Of cCashRiyosya).Compare
            '両方Nothingならば0を返す
            'Nothingに対する前後関係を判断すること
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso Not y Is Nothing Then
                Return -1
            ElseIf Not x Is Nothing AndAlso y Is Nothing Then
                Return 1
            Else
                ' The order is read from c印刷_利用者管理表.Isソート順_氏名, the shared field of this
                ' report.
                If c印刷_利用者管理表.Isソート順_氏名 Then
                    ' Kana surname and given name are joined by a space and compared with the
                    ' Visual Basic string operators.
                    Dim x_Kana As String = x.KanaSei & " " & x.KanaMei
                    Dim y_Kana As String = y.KanaSei & " " & y.KanaMei
                    If x_Kana = y_Kana Then Return 0
                    If x_Kana < y_Kana Then Return -1
                    If x_Kana > y_Kana Then Return 1
                Else
                    Dim x_HH As String = x.印刷ソート用_保険者_被保番号
                    Dim y_HH As String = y.印刷ソート用_保険者_被保番号
                    If x_HH = y_HH Then Return 0
                    If x_HH < y_HH Then Return -1
                    If x_HH > y_HH Then Return 1
                End If

                Return 0
            End If
        End Function

    End Class

    Private Sub print利用者管理表_フッタ(pdList As List(Of c印刷_Cell), riyosyaCnt As Integer, pageNo As Integer, ByRef endOfTop As Integer)
        Dim tableRight As Integer = 2690
        Dim blc(0) As String
        Dim colCellBackColor As Color = Color.FromArgb(212, 212, 212)
        Dim LeftSpace As Integer = 10
        Dim footerCell As c印刷_Cell

        Dim dmy As Integer


        footerCell = New c印刷_Cell
        pdList.Add(footerCell)
        With footerCell
            .NoFrame = True
            .BackColor = colCellBackColor
            .height = 10
            .top = endOfTop + 5
            .left = LeftSpace
            .width = tableRight - .left
        End With
        footerCell = New c印刷_Cell
        pdList.Add(footerCell)
        With footerCell
            .NoFrame = True
            .Text1 = "印刷　　"
            .Text1 = .Text1 & fc.d日付関係.__和暦YMD_MyDate内部用(c印刷_利用者管理表.印刷日付, "")
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            .left = LeftSpace
            .top = endOfTop + 15
            ' dmy keeps the date cell's top, so the page number and the legend can be placed
            ' relative to it.
            dmy = .top
            .width = 0
            .height = 30
        End With

        footerCell = footerCell.CellCopy(footerCell, pdList, en.印刷セル_コピー方向.した, 1)
        With footerCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .Text1 = "Copyright Sample Works Co.,Ltd"
        End With

        footerCell = New c印刷_Cell
        pdList.Add(footerCell)
        With footerCell
            .NoFrame = True
            .left = LeftSpace
            .width = tableRight - .left
            ' Placed 40 below the date row and centered across the table width.
            .top = dmy + 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央詰
            .TextAlignV = en.印刷セル_テキスト印刷位置.上詰
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = pageNo
        End With

        footerCell = New c印刷_Cell
        pdList.Add(footerCell)
        With footerCell
            .NoFrame = True
            .left = LeftSpace + 2100
            .height = 25

            .top = dmy
            .TextAlignH = en.印刷セル_テキスト印刷位置.左詰
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = "作成日　　プラン（サービス利用票／別表）の作成日"
        End With

        footerCell = footerCell.CellCopy(footerCell, pdList, en.印刷セル_コピー方向.した, 1)
        With footerCell
            .Text1 = "訪問日　　利用者様宅への訪問日"
        End With

        footerCell = footerCell.CellCopy(footerCell, pdList, en.印刷セル_コピー方向.した, 1)
        With footerCell
            .Text1 = "依頼日　　サービス提供事業者への依頼日"
        End With

        footerCell = footerCell.CellCopy(footerCell, pdList, en.印刷セル_コピー方向.した, 1)
        With footerCell
            .Text1 = "記録日　　サービス計画書の記録日"
        End With
    End Sub
End Class

''' <summary>
''' Controller for the batch print dialog form. It makes the form the current client form, wires the
''' form's OK and Cancel buttons, and reports an OK result through Run before closing.
''' </summary>
Public Class c印刷ダイアログ_一括_提供票や別表など
    Inherits c画面_基本_利用者リストあり


    Public WithEvents クライアントForm As dlg利用提供票別表印刷

    Private mSave利用者Key As String
    Private mIs初期化中 As Boolean

    Public Sub New()
        mIs初期化中 = True

        クライアントForm = New dlg利用提供票別表印刷()
        With クライアントForm

        End With

        ' The previous client form is saved before this form takes its place. Swapping these two
        ' lines would save this form over the earlier one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()             'ハンドラー追加
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' データチェック　成功ならTrue
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        ' Every check passes: the result is set to OK and True is returned.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Picking a user in the list shows that user's name and switches the dialog to single-user
    ''' printing.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        ' Rrec is used without a Nothing check, so PK_Key must match a cached user.
        Dim Rrec As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With クライアントForm

            .lbl利用者.Text = Rrec.simei
            .lbl利用者.Refresh()

            .radio利用者指定印刷.Checked = True
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' The currently selected user key is kept before the list selection is cleared.
        mSave利用者Key = mFirstCare_共通情報.Selected利用者Key
        m利用者リスト.UnSelectRiyosyaList()
        With クライアントForm
            InitContorols()

        End With
    End Sub

    Private Sub AddHandler_Sub()
        '設定ボタン
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
    End Sub

    Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)
        ' A pending cancel flag on the form absorbs this one click: the flag is reset and the
        ' dialog stays open.
        If クライアントForm.Is一括印刷_取消し = True Then
            クライアントForm.Is一括印刷_取消し = False
            Exit Sub
        End If
        ' Sets OK first and then reuses the cancel path to close, so both buttons close the same
        ' way and differ only in whether this code sets OK.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Closes the form first, then tells Run that the list dialog has closed.
    ''' </summary>
    Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
        クライアントForm.Close()
        Run.Closed利用者一覧リスト付き_ダイアログ()
    End Sub

    Sub InitContorols()
        With クライアントForm
            ' mIs初期化中 is cleared before the form initializes its controls.
            mIs初期化中 = False
            Call .InitControls()
        End With
    End Sub


End Class
