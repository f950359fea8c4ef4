' Holds one service-coordination meeting record (date, place, times, count, attendees and
' discussion text) tied to a facility care plan, and saves, deletes and prints it. On a new
' record, SaveData_Ado copies the user key and plan keys from 新規_データ_施設計画書_計画書1, so that property
' must be set first. SaveData_Lock直後 fills a zero 回数 from rows for the same user and plan. After a
' successful SaveData, each string in 出席者Str is recorded as an attendee history entry.
' PrintKeikakusyo splits the four text sections into pages and appends one cell list per page,
' with the header on every page and the attendee grid and signature footer on the first page only.
Imports FCLib
Imports FCLib.mAdo
Public Class cデータ_施設計画書_サービス担当者会議
    Inherits Abstractデータ_サービス計画_施設サービス計画_4_5_6
    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public 開催日 As Date
    Public 回数 As Integer
    Public FK_利用者 As String
    Public 姓名 As String
    Public 場所 As String
    Public 開始時間 As Date
    Public 終了時間 As Date
    Public 所属 As String
    Public 氏名 As String
    Public 検討した項目 As String
    Public 検討内容 As String
    Public 残された課題 As String
    Public 結論 As String
    Public 出席者 As String
    Public Overrides ReadOnly Property FK計画Keyフィールド As Integer
        Get
            Return FK_計画_基準
        End Get
    End Property
    ''' <summary>
    ''' Builds the combo text as prefix, two-digit plan number, dash, two-digit count, the meeting
    ''' date and the start～end time, keyed by 更新キー. For example, plan 3 and count 2 give "03-02 "
    ''' followed by the era date and "10:00～11:00".
    ''' </summary>
    Public Overrides Function InvokeComboDataBy計画書毎() As cComboData


        Dim kaisaibi As String = ""
        ' An unset date is shown as a blank era-style template, so the entry keeps the same shape
        ' as a dated one.
        If isNullDate(開催日) Then
            kaisaibi = "　　  年  月  日"
        Else
            kaisaibi = fc.d日付関係.和暦YMD(開催日, False)
        End If

        Return New cComboData(Get短期入所用で作成() _
                              & Format(Null2Int(計画書番号), "0#") & "-" _
                              & Format(Null2Int(回数), "0#") _
                              & " " _
                              & kaisaibi _
                              & " " _
                              & Format(DateJp.CDate(開始時間), "HH:mm") _
                              & "～" & Format(DateJp.CDate(終了時間), "HH:mm"), 更新キー)

    End Function
    Public Overrides ReadOnly Property my計画書番号 As Integer
        Get
            Return 計画書番号
        End Get
    End Property
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Private m新規_データ_施設計画書_計画書1 As cデータ_施設計画書_計画書1
    Public Property 新規_データ_施設計画書_計画書1() As cデータ_施設計画書_計画書1
        Get
            If m新規_データ_施設計画書_計画書1 Is Nothing Then

                Return Nothing

            End If
            Return m新規_データ_施設計画書_計画書1

        End Get
        Set(ByVal value As cデータ_施設計画書_計画書1)
            m新規_データ_施設計画書_計画書1 = value

        End Set
    End Property
    Private _出席者Str As List(Of String)
    Public Property 出席者Str() As List(Of String)
        Get
            Return _出席者Str
        End Get
        Set(ByVal value As List(Of String))
            _出席者Str = value
        End Set
    End Property
    ''' <summary>
    ''' The parameterless form binds the record to TBL_KEIKAKUSYO_4 with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, FCLib.mAdo.TBL_KEIKAKUSYO_4)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' These four fields are the ones SaveData_Ado fills from the selected user and the parent
        ' plan when the record is new.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("姓名")

    End Sub
    Public Overrides Sub ClearData()
        MyBase.ClearData()

    End Sub
    ''' <summary>
    ''' Fills 回数 only when it is still 0, so a count the user entered is never replaced. The lookup
    ''' is limited to the selected user (single quotes doubled for SQL) and to the plan key.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If 回数 = 0 Then
            Dim strWhere As String = String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
            ' A new record has no plan key of its own yet, so the key comes from the parent plan
            ' object, which must not be Nothing here.
            If isNew Then
                strWhere &= String.Format(" And [FK_計画_基準] = {0}", Me.新規_データ_施設計画書_計画書1.FK_計画_基準)
            Else
                ' An existing record without an update key cannot be excluded from its own lookup,
                ' so the count is left at 0 and the save goes on.
                If String.IsNullOrEmpty(更新キー) Then
                    Return True
                Else
                    ' The record's own row is excluded by 更新キー so that its stored value does not
                    ' feed into its new count.
                    strWhere &= String.Format(" And [FK_計画_基準] = {0} And [更新キー] <> '{1}'", FK_計画_基準, Replace(更新キー, "'", "''"))
                End If
            End If
            回数 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, TBL_KEIKAKUSYO_4, "回数", False, strWhere)
        End If

        Return True
    End Function
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        ' The keys are copied before the base save so that the inserted row already carries the
        ' user, plan key, plan number and name.
        If isNew Then
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key

            FK_計画_基準 = m新規_データ_施設計画書_計画書1.FK_計画_基準
            計画書番号 = m新規_データ_施設計画書_計画書1.計画書番号
            姓名 = m新規_データ_施設計画書_計画書1.利用者_氏名

        End If

        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        ' The user's cached management info is refreshed only after the base save succeeded,
        ' inside the same ADO context.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function
    ''' <summary>
    ''' History entries are written only when the base save returns True. 出席者Str must then be a
    ''' list, because iterating Nothing would throw.
    ''' </summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        Dim retBool As Boolean = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If retBool Then

            Dim cm As New MyHistoryCombo

            cm._Myヒストリ項目名 = "担当者会議（出席者）"
            For Each str As String In 出席者Str
                cm._Myデータ保存(str)
            Next
        End If
        Return retBool
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' Mirrors SaveData_Ado: the cached user info is refreshed only when the base delete
        ' succeeds.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function
    ''' <summary>
    ''' Each of the four sections (items discussed, discussion, conclusion, remaining issues) is
    ''' wrapped with headings at 10 and body text at 60 per line, then grouped into pages by
    ''' ChangePageList. Every page gets its own cell list, which is appended to PrintDataListOfList.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal printType As Integer,
                               ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)),
                               ByVal K1Data As cデータ_施設計画書_計画書1)

        Debug.Print("<<<<印刷テスト>>>>>")

        Dim cc As m印刷処理.c複数行
        Dim syousaiS As New List(Of List(Of m印刷処理.c複数行))

        Dim s As New List(Of m印刷処理.c複数行)
        cc = New m印刷処理.c複数行
        cc.見出し = m印刷処理.MakeSentence("検討した項目", 10, vbCrLf, False)
        cc.本文 = m印刷処理.MakeSentence(検討した項目, 60, vbCrLf, False)
        ' The row count follows the longer of heading and body. Body length 8 with heading length
        ' 2 gives 行数 8, and the arrays are grown to upper bound 8.
        If cc.見出し.Length <= cc.本文.Length Then
            cc.行数 = cc.本文.Length
        Else
            cc.行数 = cc.見出し.Length - 1
        End If
        ' Short sections are padded to upper bound 5, so a body of 3 lines still prints five rows
        ' from index 1 to 5. Heading and body always end up the same length, which
        ' PrintKeikakusyo4Body relies on for its frame height.
        If cc.行数 > 4 Then
            ReDim Preserve cc.見出し(cc.行数)
            ReDim Preserve cc.本文(cc.行数)
        Else
            ReDim Preserve cc.見出し(5)
            ReDim Preserve cc.本文(5)
        End If

        s.Add(cc)
        syousaiS.Add(s)


        s = New List(Of m印刷処理.c複数行)
        cc = New m印刷処理.c複数行
        cc.見出し = m印刷処理.MakeSentence("検討内容", 10, vbCrLf, False)
        cc.本文 = m印刷処理.MakeSentence(検討内容, 60, vbCrLf, False)
        If cc.見出し.Length <= cc.本文.Length Then
            cc.行数 = cc.本文.Length
        Else
            cc.行数 = cc.見出し.Length - 1
        End If
        If cc.行数 > 4 Then
            ReDim Preserve cc.見出し(cc.行数)
            ReDim Preserve cc.本文(cc.行数)
        Else
            ReDim Preserve cc.見出し(5)
            ReDim Preserve cc.本文(5)
        End If

        s.Add(cc)
        syousaiS.Add(s)


        s = New List(Of m印刷処理.c複数行)
        cc = New m印刷処理.c複数行
        cc.見出し = m印刷処理.MakeSentence("結論", 10, vbCrLf, False)
        cc.本文 = m印刷処理.MakeSentence(結論, 60, vbCrLf, False)
        If cc.見出し.Length <= cc.本文.Length Then
            cc.行数 = cc.本文.Length
        Else
            cc.行数 = cc.見出し.Length - 1
        End If
        If cc.行数 > 4 Then
            ReDim Preserve cc.見出し(cc.行数)
            ReDim Preserve cc.本文(cc.行数)
        Else
            ReDim Preserve cc.見出し(5)
            ReDim Preserve cc.本文(5)
        End If

        s.Add(cc)
        syousaiS.Add(s)


        s = New List(Of m印刷処理.c複数行)
        cc = New m印刷処理.c複数行
        cc.見出し = m印刷処理.MakeSentence("残された課題", 10, vbCrLf, False)
        cc.本文 = m印刷処理.MakeSentence(残された課題, 60, vbCrLf, False)
        If cc.見出し.Length <= cc.本文.Length Then
            cc.行数 = cc.本文.Length
        Else
            cc.行数 = cc.見出し.Length - 1
        End If
        If cc.行数 > 4 Then
            ReDim Preserve cc.見出し(cc.行数)
            ReDim Preserve cc.本文(cc.行数)
        Else
            ReDim Preserve cc.見出し(5)
            ReDim Preserve cc.本文(5)
        End If

        s.Add(cc)
        syousaiS.Add(s)


        ' The result is a list of pages, each a list of sections. Only the first entry of each
        ' section list is printed.
        Dim SL As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(syousaiS, 22, 32)

        Dim pCS As List(Of c印刷_Cell)
        Dim PrWCurr As Short = m印刷処理.PrintableSize.Width
        pCS = New List(Of c印刷_Cell)

        Dim pCNT As Integer = 0
        ' The printable width read above is replaced by a fixed 2770, and all column widths below
        ' are derived from it.
        PrWCurr = 2770
        For Each s1 As List(Of List(Of m印刷処理.c複数行)) In SL
            pCNT += 1

            pCS = New List(Of c印刷_Cell)
            Dim CurrTop As Integer
            ' The header sets CurrTop to the bottom of its last underline, and each later block
            ' continues from there through the ByRef RefTop.
            PrintKeikakusyo4Header(printType, K1Data, pCS, CurrTop, PrWCurr)
            ' The attendee grid appears only on page 1. Later pages add a 70-unit gap instead, so
            ' the sections do not touch the header.
            If pCNT = 1 Then
                PrintKeikakusyo4Detail(printType, K1Data, pCS, CurrTop, PrWCurr)
            Else
                CurrTop += 70

            End If

            For Each s2 As List(Of m印刷処理.c複数行) In s1
                PrintKeikakusyo4Body(printType, pCS, CurrTop, s2(0), PrWCurr)
            Next
            ' The facility name and consent block go only on page 1, at fixed positions near the
            ' bottom.
            If pCNT = 1 Then
                PrintKeikakusyo4Footer(printType, K1Data, pCS, CurrTop, PrWCurr)
            End If
            PrintDataListOfList.Add(pCS)
        Next
    End Sub

    ''' <summary>
    ''' Lays out the page header: form number, title, creation date, then two rows of label, value
    ''' and underline triples. Each value cell is a copy of its label shifted right, and each
    ''' underline is a copy of the label with zero height placed 6 units below the row top. RefTop
    ''' returns that underline position.
    ''' </summary>
    Private Sub PrintKeikakusyo4Header(ByVal printType As Integer,
                                       ByVal kd1 As cデータ_施設計画書_計画書1,
                                       ByRef pdList As List(Of c印刷_Cell),
                                       ByRef RefTop As Integer,
                                       ByVal printWidth As Integer)

        Dim LeftMargin As Integer = 10
        Dim fName As String

        Dim wPos As Long

        Const StartTop = 30
        Dim CurrTop As Integer = StartTop
        Dim Str(0) As String

        Dim halfwidth As Integer

        wPos = RGB(&HD4, &HD4, &HD4)

        Dim c As c印刷_Cell

        ''' 　第？表　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' Facility installations print form 5 and others form 4.
            If fc.Is施設系 Then
                .Text1 = "第５表"
            Else
                .Text1 = "第４表"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "サービス担当者会議の要点"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央
            .NoFrame = True

            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With


        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, c, 0, printWidth - 570, 570, 50)

        ''' 　利用者名　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = 40
            .top = 150
            .width = 630
            LeftMargin = .left
            halfwidth = .width
            CurrTop = .top

        End With

        ''' 　利用者姓名　'''
        Dim pParentCell As c印刷_Cell

        pParentCell = c

        fName = mCashManager.Get利用者情報(FK_利用者).simei
        ' pParentCell keeps the label cell, so the underline copied from it later spans the
        ' label's full width rather than only the value.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c

            ' Names longer than 8 characters use a smaller font and are split over two lines. The
            ' break is after the first space, or after character 8 if there is none. "ABCDE FGHIJ"
            ' gives "ABCDE " and "FGHIJ".
            If Len(fName) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If

            .Text1 = fName

            If Len(fName) > 8 Then
                Dim p As Integer
                If InStr(fName, " ") > 0 Then
                    p = InStr(fName, " ")
                Else
                    p = 8
                End If
                .Text1 = Mid(fName, 1, p)
                .Text2 = Mid(fName, p + 1)
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.左

            .left = .left + 240
            .width = 0

        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左

            .left = .left + 330

        End With

        c = c.CellCopy(pParentCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .AttrLine = True
            .FrameBold = 4
            .top = CurrTop + 6
            .height = 0

        End With
        ''' 　作成者　　'''
        c = New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .Text1 = "施設サービス計画作成者（担当者）氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 740
            .width = 1200
            .top = CurrTop
        End With


        pParentCell = c

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 11
            Dim job As cデータ_ログイン
            ' Takes the first valid staff entry whose code matches the plan's author code. If none
            ' matches, Text1 is not set in this loop.
            For Each job In mCashManager.mSyokuinJoho
                If Not job Is Nothing Then
                    If job.IsYuko Then
                        If kd1.計画作成者コード = job.SyokuinCode Then

                            .Text1 = job.Sei & "  " & job.Mei
                            Exit For

                        End If
                    End If
                End If
            Next

            .TextAlignH = en.印刷セル_テキスト印刷位置.左

            .left = .left + 700
            .width = 0

        End With

        c = c.CellCopy(pParentCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c

            .AttrLine = True
            .FrameBold = 4
            .top = CurrTop + 6
            .height = 0

        End With

        ''' 　開催日　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin
            ' The second row sits 70 below the first, and CurrTop moves with it so the place, time
            ' and count cells share that top.
            .top = CurrTop + 70
            .width = 630
            CurrTop = .top

        End With

        pParentCell = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 10

            If Not isNullDate(開催日) Then
                .Text1 = fc.d日付関係.和暦YMD(開催日, False)
            End If

            .left = .left + 240
            .width = 0
        End With

        c = c.CellCopy(pParentCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c

            .AttrLine = True
            .FrameBold = 4
            .top = CurrTop + 6
            .height = 0

        End With
        ''' 　開催場所　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催場所"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 730
            .top = CurrTop
            .width = 1070
        End With

        pParentCell = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 10
            .Text1 = 場所


            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .left = .left + 200
            .width = 0

        End With

        c = c.CellCopy(pParentCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c

            .AttrLine = True
            .FrameBold = 4
            .top = CurrTop + 6
            .height = 0

        End With
        ''' 　開催時間　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催時間"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 1530 + 300
            .top = CurrTop
            .width = 500
        End With

        pParentCell = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 10

            Dim S開始時間 As String
            S開始時間 = ""
            If Not isNullDate(開始時間) Then
                S開始時間 = fc.d日付関係.時間HM(開始時間, False)
            End If
            Dim S終了時間 As String
            S終了時間 = ""
            If Not isNullDate(終了時間) Then
                S終了時間 = fc.d日付関係.時間HM(終了時間, False)
            End If

            ' The range is printed only when a start time exists. A start alone gives "HH:MM ～ ",
            ' and an end time without a start prints nothing.
            If S開始時間 <> "" Then
                .Text1 = S開始時間 & " ～ "
                If S終了時間 <> "" Then
                    .Text1 = .Text1 & S終了時間
                End If
            End If



            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .left = .left + 200
            .width = 0

        End With

        c = c.CellCopy(pParentCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c

            .AttrLine = True
            .FrameBold = 4
            .top = CurrTop + 6
            .height = 0

        End With
        ''' 　開催回数　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催回数"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 2110 + 250
            .top = CurrTop
            .width = 350
        End With

        pParentCell = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左

            ' A count of 0 or less prints blank instead of "0 回目".
            .Text1 = If(回数 > 0, String.Format("{0} 回目", 回数), "")
            .left = .left + 200
            .width = 0
        End With

        c = c.CellCopy(pParentCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c

            .AttrLine = True
            .FrameBold = 4
            .top = CurrTop + 6
            .height = 0

        End With


        ' The last underline has zero height, so RefTop ends up 6 below the second row's top.
        RefTop = (c.top + c.height)

    End Sub
    ''' <summary>
    ''' Draws the attendee grid at a fixed top of 300, whatever RefTop holds on entry. It has a tall
    ''' label cell on the left, a caption row of three columns, and three rows of three attendees
    ''' taken in order from the 出席者 lines.
    ''' </summary>
    Private Sub PrintKeikakusyo4Detail(ByVal printType As Integer,
                                        ByVal kd1 As cデータ_施設計画書_計画書1,
                                        ByRef pdList As List(Of c印刷_Cell),
                                        ByRef RefTop As Integer,
                                        ByVal printWidth As Integer)

        Dim LeftMargin As Integer = 10


        Dim wPos As Long

        Const StartTop = 30
        Dim CurrTop As Integer = StartTop
        Dim Str(0) As String

        wPos = RGB(&HD4, &HD4, &HD4)

        Dim c As c印刷_Cell

        Dim syusekisyaS() As String
        ' Splitting on vbCr and resizing to upper bound 8 gives indexes 0 to 8, one for each of
        ' the nine grid cells, even when fewer names were entered.
        syusekisyaS = fc.s文字関係.RedimPreserve(Split(出席者, vbCr), 8)
        ''' 　出席者　　''''

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = " "
            .Text2 = "  会議出席者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoTextalignV = True
            .FrameBold = 1

            .left = 0
            Dim c1st_W = 410
            Dim c2nd_W = 350
            ' At width 2770 the label cell is 2770 − (410 + 350) × 3 = 490 wide, and each of the
            ' three columns below is (2770 − 490) / 3 = 760.
            .width = printWidth - .left - (c1st_W + c2nd_W) * 3
            .top = 150 + 150
            Dim c1stH As Integer = 70
            .height = c1stH * 4

            CurrTop = .top
            LeftMargin = .left

        End With

        Dim c1 As c印刷_Cell
        Dim c2 As c印刷_Cell

        c1 = c
        c2 = c
        ' The caption row is a quarter of the label height (280 / 4 = 70), so the caption plus
        ' three attendee rows fill the label's height.
        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)

        With c2
            .height = c.height / 4
            .width = (printWidth - c.width) / 3
            .Text1 = "所属（職種） 氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央


        End With

        c1 = c2
        For i0 As Integer = 0 To 2 - 1

            c2 = c1.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            c2.Text1 = "所属（職種） 氏名"

        Next
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.下, 1)

        c1.Text1 = syusekisyaS(0)
        c1.TextAlignH = en.印刷セル_テキスト印刷位置.左

        SyusekiSyaCell(c1, syusekisyaS(0))

        ' When the ini flag is on, every attendee cell gets an 80-wide stamp box made from a
        ' right-hand copy of that cell.
        If FCLib.PropIni.計画書_居宅_担当者会議出席者捺印 Then
            StampCell(c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1))
        End If

        c2 = c1

        For i0 As Integer = 0 To 2 - 1

            c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)

            SyusekiSyaCell(c1, syusekisyaS(i0 + 1))

            If FCLib.PropIni.計画書_居宅_担当者会議出席者捺印 Then
                StampCell(c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1))
            End If

        Next
        ' c2 still points at the first cell of the row above, so copying it downward starts the
        ' next row at the left column.
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
        SyusekiSyaCell(c2, syusekisyaS(3))
        If FCLib.PropIni.計画書_居宅_担当者会議出席者捺印 Then
            StampCell(c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1))
        End If

        c1 = c2
        For i0 As Integer = 0 To 2 - 1

            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            SyusekiSyaCell(c2, syusekisyaS(i0 + 4))
            If FCLib.PropIni.計画書_居宅_担当者会議出席者捺印 Then
                StampCell(c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1))
            End If

        Next
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.下, 1)
        SyusekiSyaCell(c1, syusekisyaS(6))
        If FCLib.PropIni.計画書_居宅_担当者会議出席者捺印 Then
            StampCell(c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1))
        End If

        c2 = c1
        For i0 As Integer = 0 To 2 - 1

            c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)


            SyusekiSyaCell(c1, syusekisyaS(i0 + 7))
            If FCLib.PropIni.計画書_居宅_担当者会議出席者捺印 Then
                StampCell(c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1))
            End If

        Next
        ' A copy of the label cell is widened to the page edge with a bold frame, drawing one
        ' outline around the whole grid. RefTop becomes 300 + 280 = 580.
        c1 = c1.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c1

            .width = printWidth - .left
            .FrameBold = 4


        End With


        RefTop = (c1.top + c1.height)

    End Sub
    ''' <summary>
    ''' Changes the given cell in place, moving it left by its new 80 width and making it a framed
    ''' "印" box, then returns that same cell.
    ''' </summary>
    Private Function StampCell(ByVal pCell As c印刷_Cell) As c印刷_Cell

        Dim cStamp As c印刷_Cell

        cStamp = pCell
        With cStamp
            .NoFrame = False
            .width = 80
            .left = .left - .width
            .NoTextalignV = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = en.印刷セル_テキスト印刷位置.中央
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = "印"

        End With


        Return cStamp

    End Function
    ''' <summary>
    ''' Prints one wrapped section: a framed heading cell of width printWidth − 2280 (490 at 2770)
    ''' and a framed text cell 2280 wide. Heading and body lines are placed from index 1 onward,
    ''' with 10 units of padding at the top and 40 units per line.
    ''' </summary>
    Private Sub PrintKeikakusyo4Body(ByVal printType As Integer,
                                        ByRef pdList As List(Of c印刷_Cell),
                                        ByRef RefTop As Integer,
                                        ByVal s As m印刷処理.c複数行,
                                        ByVal printWidth As Integer)

        Dim wPos As Long

        Const StartTop = 30
        Dim CurrTop As Integer = StartTop

        wPos = RGB(&HD4, &HD4, &HD4)


        Dim cellHeigt As Integer = 12 * 20
        Dim CELL_C_H As Integer = (cellHeigt / 4)
        Dim CELL_ITEM_W As Integer = printWidth - 2280
        Dim CELL_TEXT_W As Integer = printWidth - CELL_ITEM_W
        Dim c_width As Integer
        Dim c As c印刷_Cell
        Dim s1 As Integer

        c_width = 0

        ' Index 1 is read below for both arrays, so each is grown to at least upper bound 1 before
        ' use.
        If s.見出し.Length <= 1 Then
            ReDim Preserve s.見出し(1)
        End If
        If s.本文.Length <= 1 Then
            ReDim Preserve s.本文(1)
        End If


        ''" 見出しと本文（事前情報）　(1行目）
        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            If printType = 1 _
                Then
                .top = RefTop
            Else
                .top = RefTop
            End If

            .left = c_width
            .height = (s.見出し.Length - 1) * 40 + 10
            .width = CELL_ITEM_W
        End With

        Dim pCell As c印刷_Cell
        pCell = c
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True

            ' Only the first heading line is printed. Every body line from index 1 onward is
            ' printed.
            .Text1 = s.見出し(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左

            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With
        c = c.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .width = CELL_TEXT_W
        End With

        pCell = c

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = s.本文(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With

        ' Each later body line is a downward copy of the previous one, stacking 40-unit rows.
        For s1 = 2 To s.本文.Length - 1

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            c.Text1 = s.本文(s1)

        Next
        ' RefTop becomes the bottom of the last body line, so the next section starts directly
        ' below it.
        RefTop = (c.top + c.height)
    End Sub


    ''' <summary>
    ''' Prints a fixed-position note and the support office name, then an optional signature block
    ''' when PropRes.DlgKeikakusyoPrtSyomei is True. LeftMargin is never assigned, so it keeps its
    ''' default of 0 and all x positions are absolute.
    ''' </summary>
    Private Sub printKeikakusyoFooter(ByVal printType As Integer,
                                      ByVal pdList As List(Of c印刷_Cell),
                                      ByVal kd1 As cデータ_計画書_計画書1,
                                      ByRef RefTop As Integer,
                                      ByVal printWidth As Integer)

        Dim LeftMargin As Integer
        Dim jigyosyoInfo As cCashJigyosyo
        Dim wPos As Long

        Dim str(0) As String

        wPos = RGB(&HD4, &HD4, &HD4)

        Dim c, oCell As c印刷_Cell

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = "※1　「保険給付対象か否かの区分」について、保険給付対象内サービスについては○印を付す。"
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 20
            .width = 0
            .top = 1620
            .height = 0
        End With

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "居宅介護支援事業者："

            ' Uses the first cached office that has a key, reports service 43 and has the plan's
            ' office number. Its name for service 43 is appended to the label.
            For Each jigyosyoInfo In mCashManager.mJigyosyoJoho_V2
                If Not jigyosyoInfo Is Nothing Then
                    If jigyosyoInfo.PK_サービス事業者 <> "" Then
                        If jigyosyoInfo.GetTantoService(43) Then
                            If kd1.支援事業所_番号 = jigyosyoInfo.事業所番号 Then
                                .Text1 = .Text1 & jigyosyoInfo.GetKobetuMeisyo(43)
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 20
            .width = 0
            .top = 1790
            .height = 0
        End With

        If PropRes.DlgKeikakusyoPrtSyomei = True Then


            c = New c印刷_Cell
            pdList.Add(c)
            With c

                .left = LeftMargin + 400
                .width = printWidth - .left
                .top = 1635
                .height = 110

            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                ' A positive signature-field setting switches to the wording that also mentions
                ' delivery, and below it adds a delivery-date row.
                If PropIni.計画書_居宅_署名欄 > 0 Then
                    .Text1 = "上記の内容について交付及び説明を受け同意いたします。"
                Else
                    .Text1 = "上記の内容について説明を受け同意いたします。"
                End If


                .width = 860
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                .Text1 = "説明・同意日"


                .width = 250
            End With
            oCell = c
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "　　　　　　年　　月　　日"

                .width = 440
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "利用者署名・捺印"

                .width = 320
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                .Text1 = "印 "

                .width = printWidth - 10 - .left
            End With


            If PropIni.計画書_居宅_署名欄 > 0 Then

                c = c.CellCopy(oCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                    .Text1 = "交付日"
                    ' The delivery row is copied from the consent-date label and moved 90 up, so
                    ' it sits above the consent row inside the same block.
                    .top = .top - 90
                    .height = 65

                End With
                oCell = c
                c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
                With c
                    .Text1 = "　　　　　　年　　月　　日"

                    .width = 440
                End With
                c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
                With c
                    .Text1 = "交付者署名・捺印"

                    .width = 320
                End With
                c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
                With c
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右
                    .Text1 = "印 "

                    .width = printWidth - 10 - .left
                End With

            End If
        End If
    End Sub
    ''' <summary>
    ''' Prints the page-1 footer: the facility name at top 1790, and a consent box with date and
    ''' signature cells when the signature-field setting is 0 or 2.
    ''' </summary>
    Private Sub PrintKeikakusyo4Footer(ByVal printType As Integer,
                                       ByVal kd1 As cデータ_施設計画書_計画書1,
                                        ByRef pdList As List(Of c印刷_Cell),
                                        ByRef RefTop As Integer,
                                        ByVal printWidth As Integer)

        Dim LeftMargin As Integer = 10

        Dim wPos As Long

        Const StartTop = 30
        Dim CurrTop As Integer = StartTop
        Dim Str(0) As String

        wPos = RGB(&HD4, &HD4, &HD4)

        Dim c As c印刷_Cell

        Dim 同意欄文面_() As String
        同意欄文面_ = MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf, False)
        ReDim Preserve 同意欄文面_(2)

        c = New c印刷_Cell
        pdList.Add(c)
        Dim jigyosyoInfo As cCashJigyosyo
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            Dim jigyosyo_Meisyo As String = ""
            ' The facility name comes back through the argument. The returned office object is not
            ' used further here.
            jigyosyoInfo = mBrivariaModule.Get_BRIVARIA_施設系_自社事業所情報(jigyosyo_Meisyo)
            .Text1 = "介護保険施設名：" & jigyosyo_Meisyo

            .TextAlignV = en.印刷セル_テキスト印刷位置.上下中央

            .left = LeftMargin + 20
            .width = 0
            .top = 1790
            .height = 0
        End With
        If PropIni.計画書_居宅_署名欄 = 2 Or PropIni.計画書_居宅_署名欄 = 0 Then
            c = New c印刷_Cell
            pdList.Add(c)
            With c
                .left = LeftMargin + 400
                .width = printWidth - .left
                .top = 1635
                .height = 110

            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = 同意欄文面_(1)
                .Text2 = 同意欄文面_(2)
                .width = 860
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.中央
                .Text1 = "説明・同意日"

                .width = 250
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "　　　　　　年　　月　　日"

                .width = 440
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "利用者署名・捺印"

                .width = 320
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                .Text1 = "印 "

                .width = printWidth - 10 - .left
            End With
        End If
    End Sub


    ''' <summary>
    ''' Attendee text over 18 characters is printed at size 9 and wrapped at 20 per line into at
    ''' most two lines. Shorter text stays on one line at size 10, and Text2 is cleared so no
    ''' earlier second line remains.
    ''' </summary>
    Private Sub SyusekiSyaCell(ByRef pCell As c印刷_Cell, ByVal Str As String)

        If Len(Str) > 18 Then

            pCell.Fontsize = 9
            Dim s() As String
            ' Resizing to upper bound 2 makes sure indexes 1 and 2 exist even when the wrap yields
            ' a single line.
            s = MakeSentence(Str, 20, vbCrLf, False)
            ReDim Preserve s(2)
            pCell.Text1 = s(1)
            pCell.Text2 = s(2)


        Else
            pCell.Fontsize = 10
            pCell.Text1 = Str
            pCell.Text2 = ""

        End If

    End Sub


End Class
