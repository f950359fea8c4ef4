' Holds one weekly service plan sheet record and the list of weekly service entries that belong to
' it, and builds the print cells for the sheet. LoadData reads the record, adding a new row when
' it has no 更新キー, then builds the weekly query and fills the two shared lists. SaveData_Lock直後
' compares the in-memory weekly list with the database and deletes, updates or appends rows to
' match. The print methods read the record fields and 計画書_週間リスト, so LoadData has to run first; it
' also sets the query strings that saving reuses.
Imports FCLib

Public Class cデータ_計画書_計画書3
    Inherits cデータ_基本
    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 姓名 As String
    Public 主な日常生活上の活動 As String
    Public 週単位以外のサービス As String

    ''' <summary>
    ''' Shared fields, so every instance sees one pair of lists; LoadData replaces both, and
    ''' SaveData_Lock直後 and the print methods read whatever the most recent load left in them.
    ''' </summary>
    Public Shared 計画書_週間リスト As List(Of c週間DB_計画書)
    Public Shared プラン_週間リスト As List(Of c週間DB_データ)

    Private mTBL_計画書3 As String = ""
    Private mTBL_計画書_週間 As String = ""

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        Me.New(Nothing, "", "")
    End Sub
    Public Sub New(ByVal tblName As String, tblNameWeek As String)
        Me.New(Nothing, tblName, tblNameWeek)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String, tblNameWeek As String)
        MyBase.New(itemList, tblName)
        mTBL_計画書3 = tblName
        mTBL_計画書_週間 = tblNameWeek

        ModifyList("FK_計画_基準")
        ModifyList("計画書番号")
        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("主な日常生活上の活動")
    End Sub
    ''' <summary>
    ''' Returns False, so each branch guarded by Is予防 takes its non-予防 path.
    ''' </summary>
    Private ReadOnly Property Is予防 As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Runs the base load first and stops with its result if it fails; only after that are the key,
    ''' the activity text and the weekly lists prepared.
    ''' </summary>
    Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
        PropLog.Debugログ出力("Enter cデータ_計画書_計画書3.LoadData()")
        Dim ret As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        If Not ret Then Return ret

        Dim result As Boolean
        Dim lines() As String
        Dim adoUpd As FCLib.cAdo
        Dim rec As cCashRiyosya
        Dim i As Integer
        PropLog.Debugログ出力("Exit cデータ_計画書_計画書3.MyBase.LoadData() 更新キー：" & 更新キー & " FK_計画基準：" & FK_計画_基準 & " FK_利用者：" & FK_利用者 & " 週単位：" & 週単位以外のサービス)
        ' An empty 更新キー after the base load means there is no record yet, so one is created with a
        ' new GUID key, the selected user and the plan key, and is written straight to the table.
        If "" = 更新キー Then
            PropLog.Debugログ出力("【追加】 cデータ_計画書_計画書3.LoadData() （条件） "" = 更新キー")
            With Me
                .更新キー = Guid.NewGuid().ToString()
                .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                ' Takes the text after the first single quote in defaultFindStr and converts it
                ' with fc.ToInt; when there is no quote, InStr returns 0 and Mid starts at 1, so
                ' the whole string is converted.
                .FK_計画_基準 = fc.ToInt(Mid(defaultFindStr, InStr(defaultFindStr, "'") + 1), False)
                rec = mCashManager.Get利用者情報(.FK_利用者)
                .姓名 = rec.simei
            End With
            adoUpd = fc.AdoObj_Upd
            With adoUpd
                ' The filter is used only to open an updatable recordset on the table; Append then
                ' adds the new row, which gets the four values set below.
                .GetRs_Update(mTBL_計画書3, "[更新キー] Is Null")
                .Append()
                .SetString("更新キー", 更新キー)
                .SetInt("FK_計画_基準", FK_計画_基準)
                .SetString("FK_利用者", FK_利用者)
                .SetString("姓名", 姓名)
                .Update()
            End With
        End If
        PropLog.Debugログ出力("Enter cデータ_計画書_計画書3.LoadData() Decode週単位：" & 週単位以外のサービス)
        週単位以外のサービス = fc.s文字関係.DecodeChar(週単位以外のサービス, True)
        PropLog.Debugログ出力("Exit cデータ_計画書_計画書3.LoadData() Decode週単位：" & 週単位以外のサービス)
        ' Normalises the activity text to exactly 48 lines (indices 0 to 47) joined by vbCr, so
        ' print週間_明細 can read every line slot by index; a two-line text comes out as those two
        ' lines followed by the padded slots.
        lines = Split(主な日常生活上の活動, vbCr)
        lines = fc.s文字関係.RedimPreserve(lines, 47)
        主な日常生活上の活動 = ""
        i = 0
        Do
            If i > 0 Then 主な日常生活上の活動 &= vbCr
            主な日常生活上の活動 &= lines(i)
            i += 1
        Loop Until i > 47
        ' The extra condition limits the weekly query to rows with a PK_計画_居宅週間 value; the same
        ' find string is stored and reused when saving.
        makeWeekSql(defaultFindStr & " And [PK_計画_居宅週間] Is Not Null")
        result = LoadData_週間()
        PropLog.Debugログ出力("Return 直前 cデータ_計画書_計画書3.LoadData() 週単位：" & 週単位以外のサービス)
        Return result
    End Function

#Region "週間表"
    Private mWeekFindStr As String = ""
    Private mWeekSqlStr As String = ""
    ''' <summary>
    ''' Stores both the bare find string (used by SaveData_Lock直後 for its update recordset) and the
    ''' full SELECT statement (used when loading and when reading the rows before a save).
    ''' </summary>
    Private Sub makeWeekSql(ByVal findStr As String)
        ' Appends a fixed lower bound on サービス開始日時 to whatever condition the caller passed.
        mWeekFindStr = findStr & " And [サービス開始日時] >= '2099-01-01'"
        mWeekSqlStr = String.Format("Select * From [{0}] {1} {2}", mTBL_計画書_週間, mAdo.AdoMakeSqlWhere("", False), mWeekFindStr)
    End Sub
    ''' <summary>
    ''' Rebuilds 計画書_週間リスト from the stored query, one c週間DB_計画書 per row in query order, then reuses
    ''' the same ADO object for the plan entries.
    ''' </summary>
    Private Function LoadData_週間() As Boolean
        計画書_週間リスト = New List(Of c週間DB_計画書)
        Dim adoSeq As FCLib.cAdo = fc.AdoObj_Seq
        With adoSeq
            .GetRs(mWeekSqlStr)
            Dim c As c週間DB_計画書
            While Not .EOF
                c = New c週間DB_計画書
                c.LoadData_Ado(adoSeq)
                計画書_週間リスト.Add(c)
                .MoveNext()
            End While

        End With
        ' The method's result comes from the plan load, which returns True on each of its paths.
        Return LoadData_プラン週間(adoSeq)
    End Function
    ''' <summary>
    ''' Fills プラン_週間リスト with the entries of one plan only, the one whose FK_プラン_メイン sorts highest
    ''' for the selected user.
    ''' </summary>
    Private Function LoadData_プラン週間(ByVal adoObj As FCLib.cAdo) As Boolean
        プラン_週間リスト = New List(Of c週間DB_データ)
        If fc.Is施設系 Then Return True
        ' Facility mode or no selected user leaves the plan list empty and still reports success.
        If "" = mFirstCare_共通情報.Selected利用者Key Then Return True
        Dim oldKey As String = ""
        Dim w As c週間DB_データ
        With adoObj
            ' Single quotes in the user key are doubled so the key stays inside the SQL literal;
            ' the descending order puts the highest FK_プラン_メイン first.
            .GetRs_SelectAll("T_予定管理_居宅週間", String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[FK_プラン_メイン] Desc")
            While Not .EOF
                ' Stops at the first change of FK_プラン_メイン. For keys 5, 5, 3 in that order, the two
                ' rows with 5 are kept and the loop ends at 3.
                If "" <> oldKey AndAlso .GetString("FK_プラン_メイン") <> oldKey Then Exit While
                w = New c週間DB_データ
                w.LoadData_Ado(adoObj)
                プラン_週間リスト.Add(w)
                oldKey = .GetString("FK_プラン_メイン")
                .MoveNext()
            End While

        End With
        Return True
    End Function
    ''' <summary>
    ''' Brings the weekly table in line with 計画書_週間リスト in three passes: read what is stored now,
    ''' delete the rows the list no longer has, then update the matching rows and append the rest.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        Dim befList As New List(Of c週間DB_計画書)
        Dim w As c週間DB_計画書
        With adoObj
            ' Reads the stored rows with the same query LoadData used, so the comparison covers
            ' the same set of rows.
            .GetRs(mWeekSqlStr)
            While Not .EOF
                w = New c週間DB_計画書
                w.LoadData_Ado(adoObj)
                befList.Add(w)
                .MoveNext()
            End While

        End With

        ' Collects the 更新キー of each stored row that has no entry with the same key in the
        ' in-memory list; the keys are quoted and comma-separated for the delete filter.
        Dim delKeys As New FCLib.cSqlString
        For Each bw In befList
            Dim isHit As Boolean = False
            For Each aw In 計画書_週間リスト
                If bw.更新キー = aw.更新キー Then
                    isHit = True
                    Exit For
                End If
            Next
            If Not isHit Then
                delKeys.Add(bw.更新キー, "'", ",")
            End If
        Next
        ' When nothing was removed from the list, the delete pass is skipped.
        If Not delKeys.IsEmpty Then
            With adoObj
                .GetRs_Update(mTBL_計画書_週間, delKeys.Text("更新キー"))
                ' Each row is deleted and committed with Update before moving on to the next one.
                Do While Not .EOF
                    .Delete()
                    .Update()
                    .MoveNext()
                Loop

            End With
        End If
        ' Entries with an empty FK_利用者 are left out of the append candidates, so they are written
        ' only when a stored row with the same 更新キー already exists.
        Dim makes As New List(Of c週間DB_計画書)
        For Each za In 計画書_週間リスト
            If "" = za.FK_利用者 Then
            Else
                makes.Add(za)
            End If
        Next

        ' Opens the rows to update with the bare find string, not with the full SELECT used for
        ' reading.
        adoObj.GetRs_Update(mTBL_計画書_週間, mWeekFindStr)
        With adoObj
            While Not .EOF
                For Each a週 In 計画書_週間リスト
                    ' A stored row whose 更新キー matches a list entry is overwritten from that entry,
                    ' stamped with the selected user, and the entry is removed from the append
                    ' candidates.
                    If a週.更新キー = .GetString("更新キー") Then
                        a週.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                        a週.SaveData_Ado(adoObj)
                        .Update()
                        makes.Remove(a週)
                    End If
                Next
                .MoveNext()
            End While
            ' Whatever is still in makes had no stored row, so each one is appended as a new row
            ' under the selected user.
            For Each za In makes
                .Append()
                za.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                za.SaveData_Ado(adoObj)
                .Update()
            Next

        End With
        Return True
    End Function

    ''' <summary>
    ''' Builds the whole sheet into one cell list, header first, then body, then footer, and adds
    ''' that list to pAllDataList; any exception is passed to fc._Exception and the method returns
    ''' False.
    ''' </summary>
    Public Function Print週間計画書(i利用者_氏名 As String, i利用者_性別 As String, i予防_計画書作成年月日 As Date, i予防_計画書No As Integer, pAllDataList As List(Of List(Of c印刷_Cell))) As Boolean
        Dim ret As Boolean = False
        Try
            ' An empty name means the caller did not supply the user details, so both name and sex
            ' are taken from the cached user record for FK_利用者; a sex value passed in with an
            ' empty name is replaced.
            If "" = i利用者_氏名 Then
                Dim rec As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
                i利用者_氏名 = rec.simei
                i利用者_性別 = rec.seibetu
            End If

            Dim pdList As New List(Of c印刷_Cell)
            ' The sheet is 2770 units wide, and every builder stretches its right-most cells to
            ' this width.
            Dim printWidth As Integer = 1580 + 1190
            print週間_ヘッダ(pdList, i利用者_氏名, i利用者_性別, i予防_計画書作成年月日, i予防_計画書No, printWidth)
            print週間_明細(pdList, printWidth)
            print週間_フッタ(pdList, printWidth)

            ' Logs each non-Nothing cell as a comma-separated list of its geometry, texts, font
            ' and colour settings; this pass does not change the list.
            For i As Integer = 0 To pdList.Count - 1
                If pdList(i) IsNot Nothing Then
                    With pdList(i)
                        Dim s As New FCLib.cSqlString
                        s.Add("L=" & .left, "", ",")
                        s.Add("T=" & .top, "", ",")
                        s.Add("W=" & .width, "", ",")
                        s.Add("H=" & .height, "", ",")
                        s.Add("T1=" & .Text1, "", ",")
                        s.Add("T2=" & .Text2, "", ",")
                        s.Add("T3=" & .Text3, "", ",")
                        s.Add("FN=" & .FontName, "", ",")
                        s.Add("FS=" & .Fontsize, "", ",")
                        s.Add("FB=" & .FontBold, "", ",")
                        s.Add("FC=" & .FontColor.ToString, "", ",")
                        s.Add("BC=" & .BackColor.ToString, "", ",")
                        s.Add("Ns=" & .noShow, "", ",")

                        PropLog.Debugログ出力(i & " ----- " & s.Text("", False, True))
                    End With
                End If
            Next i

            ' pAllDataList is only appended to, so a caller can collect several sheets in one
            ' list.
            pAllDataList.Add(pdList)
        Catch ex As Exception
            fc._Exception("計画書（週間）の印刷でエラーが発生")
            Return ret
        End Try
        ret = True
        Return ret
    End Function
    ''' <summary>
    ''' Places the sheet number, title and creation date, then the user line (label, name,
    ''' honorific, sex) on one baseline, and finally draws a thick rule under it.
    ''' </summary>
    Private Sub print週間_ヘッダ(pdList As List(Of c印刷_Cell), i利用者_氏名 As String, i利用者_性別 As String, i予防_計画書作成年月日 As Date, i予防_計画書No As Integer, printWidth As Integer)
        Dim dammy(0) As String
        Dim boxback As Color = System.Drawing.Color.FromArgb(212, 212, 212)

        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第３表"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "週間サービス計画表"
            If Is予防 Then
                .Text1 = "介護予防 " & .Text1
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With
        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, pd, 0, printWidth - 570, 570, 50)


        pd = New c印刷_Cell
        pdList.Add(pd)

        Dim left As Integer
        Dim top As Integer
        Dim width As Integer

        With pd
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下寄せ
            .left = 60
            .top = 140
            left = .left
            width = .width
            top = .top
        End With
        pd = pd.CellCopy(pd, pdList)
        With pd
            ' Names longer than 8 characters drop to font size 8 so they still fit before the
            ' honorific cell at left 650.
            If Len(i利用者_氏名) > 8 Then
                .Fontsize = 8
                .FontBold = False
            Else
                .Fontsize = 10
                .FontBold = False
            End If
            .Text1 = i利用者_氏名
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
            .left = 280
            .width = 0
        End With   '利用者氏名
        pd = pd.CellCopy(pd, pdList)
        With pd
            .Fontsize = 9
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
            .left = 650

        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "性別："
            .NoFrame = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下寄せ
            .left = 730
            .top = top

        End With

        pd = pd.CellCopy(pd, pdList)
        With pd
            .Fontsize = 10
            .FontBold = False
            .Text1 = i利用者_性別
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
            .left = 830
            .width = 0

        End With   '性別

        ' Creation date, plan number and the centre and office names are printed only on the 予防
        ' form.
        If Is予防 Then
            pd = pd.CellCopy(pd, pdList)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                ' With this setting on, the passed creation date is replaced by the current time.
                If FCLib.PropIni.計画書_予防_週間計画表の作成日は当日 Then
                    i予防_計画書作成年月日 = Now
                End If
                .Text1 = "作成年月日　" & fc.d日付関係.__和暦YMD_MyDate内部用(i予防_計画書作成年月日, "")
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下寄せ
                .width = 0
                .left = 950
            End With

            pd = pd.CellCopy(pd, pdList)
            With pd
                .Fontsize = 10
                .FontBold = False
                .Text1 = "No. " & i予防_計画書No
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                .left = 1600
                .width = 0
            End With

            Dim rec As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Dim h As cCashHokensyo = rec.GetHokensyoInf(FCLib.PropRes.DlgWakugaiInsatuBi, True)
            Dim srec As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(h.HokatuJigyosyoNo)

            pd = pd.CellCopy(pd, pdList)
            With pd
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                ' Both office names are cut to their first 14 characters by Mid.
                .Text1 = "担当地域包括支援センター：" & Mid(srec.GetKobetuMeisyo(JIGYOUSYO_KOBETU_MEISYO_INDEX.事業所名_漢字), 1, 14)
                .left = 1800
                .width = 0

            End With

            Dim shokai As String = ""
            Dim shokaijgNo As String = ""
            Dim shokaiJigyosyoK As String = ""
            mCashManager.Get自社情報_JigyosyoNo(JIGYOUSYO_KOBETU_MEISYO_INDEX.事業所名_漢字, shokaijgNo, shokai, shokaiJigyosyoK)
            srec = mCashManager.Get_サービス事業所情報_PK_Key(shokaijgNo)
            pd = pd.CellCopy(pd, pdList)
            With pd
                .Fontsize = 10
                .FontBold = False
                .Text1 = "委託先居宅介護支援事業者：" & Mid(srec.GetKobetuMeisyo(JIGYOUSYO_KOBETU_MEISYO_INDEX.事業所名_漢字), 1, 14)
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                ' Raised by 40 units so it prints on a line above the other header texts.
                .top = .top - 40
                .width = 0
            End With   '居宅介護支援
        End If

        '節目の線を掛く
        pd = New c印刷_Cell
        ' The rule sits 6 units below the user line (top 146) and runs from left 60 to the right
        ' edge.
        pdList.Add(pd)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 60
            .top = top + 6
            .height = 0
            .width = printWidth - .left
        End With

    End Sub
    ''' <summary>
    ''' Draws the 24-hour grid that starts at 4:00, with one row per hour 57 units high under a
    ''' 40-unit header, seven day columns and an activity column, then adds the service boxes, the
    ''' activity lines and the non-weekly services box.
    ''' </summary>
    Private Sub print週間_明細(pdList As List(Of c印刷_Cell), printWidth As Integer)
        Dim dammy(0) As String
        Dim boxback As Color = System.Drawing.Color.FromArgb(212, 212, 212)

        Dim pdx As Integer
        Dim pdx幅 As Integer = 75  '施設は75
        Dim pdx時間以外 As Integer = 110
        Dim pdx曜日幅 As Integer = 280
        Dim w As Integer

        Dim pdy As Integer
        Dim pdy15分幅 As Integer = 40
        Dim pdy時間 As Integer = 57
        Dim pdy基準 As Integer = 60

        Dim pdy時間は左側 As Integer = pdy基準

        Dim pd As c印刷_Cell

        ' The top-left header cell: left 60, top 160, height 40, so the hour rows start at pdy =
        ' 200.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FrameBold = 4
            .left = pdy時間は左側
            .width = pdx幅
            .top = 160
            .height = pdy15分幅
            pdy = .top + .height
        End With

        Dim target As c印刷_Cell
        target = pd
        ' Stacks the time-of-day bands under the header; their heights of 2, 2, 4, 6, 4 and 6
        ' hours add up to 24. Counted from 4:00 they cover 4–6, 6–8, 8–12, 12–18, 18–22 and 22–4
        ' o'clock.
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        With pd
            .Text1 = "深"
            .Text2 = "夜"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .height = pdy時間 * 2
        End With
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        With pd
            .Text1 = "早"
            .Text2 = "朝"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .height = pdy時間 * 2
        End With

        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        With pd
            .Text1 = "午"
            .Text2 = "前"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .height = pdy時間 * 4
        End With
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        With pd
            .Text1 = "午"
            .Text2 = "後"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .height = pdy時間 * 6
        End With
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        With pd
            .Text1 = "夜"
            .Text2 = "間"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .height = pdy時間 * 4
        End With
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        With pd
            .Text1 = "深"
            .Text2 = "夜"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
            .height = pdy時間 * 6
        End With

        ' Non-weekly services box, placed under the grid at 200 + 57 × 24 + 20 = 1588.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "　　週単位以外の"
            .Text2 = "　　　サービス"
            .left = pdy時間は左側
            .FrameBold = 4
            .top = pdy + pdy時間 * 24 + 10 + 10 '10分下げる。文中に=合わせる
            .height = 70
            .width = 400
        End With
        PropLog.Debugログ出力("印刷直前 cデータ_計画書_計画書3.Print週間_明細() MakeSentence前：" & 週単位以外のサービス)
        ' The result is cut down to indices 0 to 2, and only elements 1 and 2 are printed, one per
        ' text line.
        dammy = m印刷処理.MakeSentence(週単位以外のサービス, 69, vbCrLf)
        ReDim Preserve dammy(2)
        pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.横方向)
        With pd
            .Text1 = dammy(1)
            .Text2 = dammy(2)
            .width = printWidth - .left
            Dim kuro As String = "黒文字"
            If .FontColor <> Color.Black Then
                kuro = "黒文字以外"
            End If
            Dim f As Integer = .Fontsize
            Dim n As String = .FontName
            PropLog.Debugログ出力("印刷直前 cデータ_計画書_計画書3.Print週間_明細() MakeSentence後：" & dammy(1) & "/" & dammy(2) & " left,top=" & .left & "," & .top & "<" & kuro & "> Font=" & n & "," & f)
        End With


        ' The time-label column, 110 wide, is placed to the right of the band column and is as
        ' tall as the header plus the grid.
        pd = pd.CellCopy(target, pdList, FCLib.en.印刷セル_コピー方向.横方向)
        With pd
            .width = pdx時間以外
            .height = pdy15分幅 + pdy時間 * 24
        End With

        Dim wk時間 As Date
        target = pd
        ' Prints twelve labels, one every two hours from 4:00. Each label is 114 units (two rows)
        ' below the previous one, and a leading "0" in a label is turned into a space.
        wk時間 = DateJp.CDate("4:00")
        pd = pd.CellCopy(pd, pdList)
        With pd
            .Text1 = " 4:00 "
            .NoFrame = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.RIGHT_右寄せ
            .top = .top + pdy15分幅
            .height = 0
        End With
        w = 1
        Do
            wk時間 = TimeSerial(Hour(wk時間) + 2, 0, 0)
            pd = pd.CellCopy(pd, pdList)
            With pd
                If mAdo.isNullDate(wk時間) Then .Text1 = " 0:00 " Else .Text1 = fc.d日付関係.時間HM(wk時間) & " "
                If (Mid(.Text1, 1, 1) = "0") Then
                    .Text1 = " " & Mid(.Text1, 2)
                End If
                .NoFrame = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.RIGHT_右寄せ
                .top = .top + pdy時間 * 2
                .height = 0
            End With
            w += 1
        Loop Until w > 11


        Dim pd主な日常生活上の活動 As c印刷_Cell = Nothing
        Dim targetH As c印刷_Cell
        targetH = target
        w = 1
        ' Seven day columns (月 to 日, 280 wide) and then, on the eighth pass, the activity column,
        ' which runs to the right edge; Saturday's heading is blue and Sunday's red. Each heading
        ' gets a grid-tall cell copied from it.
        Do
            pd = pd.CellCopy(targetH, pdList, FCLib.en.印刷セル_コピー方向.横方向)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
                .FontColor = System.Drawing.Color.Black
                If w = 8 Then
                    .Text1 = "主な日常生活上の活動"
                    .width = printWidth - .left
                    pd主な日常生活上の活動 = pd
                Else
                    .Text1 = Mid("月火水木金土日", w, 1)
                    .width = pdx曜日幅
                    If w = 6 Then
                        .FontColor = System.Drawing.Color.Blue
                    ElseIf w = 7 Then
                        .FontColor = System.Drawing.Color.Red
                    End If
                End If
                .height = pdy15分幅
            End With

            targetH = pd
            pd = pd.CellCopy(pd, pdList)
            With pd
                .height = pdy15分幅 + pdy時間 * 24
            End With
            w += 1
        Loop Until w > 8

        ' Hour lines start one row below the header row, because each pass first moves down by 57
        ' before it draws.
        pd = pd.CellCopy(target, pdList, FCLib.en.印刷セル_コピー方向.横方向)
        pd.top = pd.top + pdy15分幅

        w = 1
        Do
            With pd
                .FontColor = boxback
                Select Case w
                    Case 2, 4, 8, 14, 18 : .FontColor = Color.Black
                End Select
                .AttrLine = True
                .FrameBold = 1
                .height = 0
                .top = .top + pdy時間
                .width = printWidth - .left
            End With
            pd = pd.CellCopy(pd, pdList)
            w += 1
        Loop Until w > 23

        ' sX = 60 + 75 + 110 = 245, the left edge of the Monday column; sY is the top of the 4:00
        ' row.
        Dim sX As Integer = pdy時間は左側 + pdx幅 + pdx時間以外
        Dim sY As Integer = pdy
        For Each aw In 計画書_週間リスト

            ' Looks the first character of 対象_曜日 up in a Sunday-first string: Monday gives 2 and
            ' so column 0; Sunday gives 1 and is sent to column 6. A character that is not found
            ' gives 0 and also lands in column 6.
            Dim tateIchi As Integer = InStr("日月火水木金土", Mid(aw.対象_曜日, 1, 1))

            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9

                .width = pdx曜日幅
                If tateIchi > 1 Then
                    .left = sX + pdx曜日幅 * (tateIchi - 2)
                Else
                    .left = sX + pdx曜日幅 * (7 - 1)
                End If
                ' Starts from 4:00 on are measured from 4:00; earlier starts are put after the 20
                ' rows of 4:00 to 24:00. For 9:30 the top is sY + CInt(5.5 × 57) = sY + 314; for
                ' 2:00 it is sY + 1140 + 114 = sY + 1254.
                If DateJp.CDate("4:00") <= DateJp.CDate(fc.d日付関係.時間HM(aw.サービス開始日時)) Then
                    .top = sY + CInt(DateDiff("n", DateJp.CDate("4:00"), DateJp.CDate(fc.d日付関係.時間HM(aw.サービス開始日時))) / 60 * pdy時間)
                Else
                    .top = sY + (pdy時間 * 20) + CInt(DateDiff("n", DateJp.CDate("0:00"), DateJp.CDate(fc.d日付関係.時間HM(aw.サービス開始日時))) / 60 * pdy時間)
                End If
                ' A box is at least CInt(28.5) = 28 units high, so a short service is still
                ' visible; a 30-minute service also gives 28.
                .height = Math.Max(CInt(pdy時間 / 2), CInt(DateDiff("n", aw.サービス開始日時, aw.サービス終了日時) / 60 * pdy時間))

                ' Boxes are cut off at the bottom of the 24-hour grid so a late or long entry
                ' cannot run past it.
                If .top + .height > sY + pdy時間 * 24 Then
                    .height = Math.Max(0, sY + pdy時間 * 24 - .top)
                End If
                .BackColor = System.Drawing.Color.FromArgb(232, 232, 232)
                .FrameBold = 10
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
                ' Boxes of an hour or less use font size 7 on two lines: the service type name,
                ' cut to 8 characters, and the office name. For type 99 the type text from its 4th
                ' character on is printed instead.
                If .height <= pdy時間 Then
                    .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                    .Fontsize = 7
                    If 99 <> fc.ToInt(aw.対象_サービス種類, False) Then
                        .Text1 = "　" & Mid(c請求_基本.Getサービス種類名称(fc.ToInt(aw.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号なし), 1, 8)
                    Else
                        .Text1 = "　" & Mid(aw.対象_サービス種類, 4)
                    End If
                    .Text2 = "　" & aw.対象_サービス事業所名
                    .Text2 = Trim(.Text2)
                    .NoTextalignV = False
                Else
                    If 99 <> fc.ToInt(aw.対象_サービス種類, False) Then
                        .Text2 = "　" & Mid(c請求_基本.Getサービス種類名称(fc.ToInt(aw.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号なし), 1, 8)
                    Else
                        .Text2 = "　" & Mid(aw.対象_サービス種類, 4)
                    End If
                    ' Taller boxes use three lines: a padding line of full-width spaces as long as
                    ' the type text, the type, and the office. For services of 90 minutes or less
                    ' the padding is dropped and the two texts move up.
                    .Text1 = Mid("　　　　　　　　", 1, Len(.Text2))
                    .Text3 = "　" & aw.対象_サービス事業所名

                    If CInt(DateDiff("n", aw.サービス開始日時, aw.サービス終了日時)) <= 90 Then
                        .Text1 = .Text2 : .Text2 = .Text3 : .Text3 = ""
                    End If

                    .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                    .NoTextalignV = True
                End If
            End With


        Next aw
        '計画書_週間リスト

        dammy = Split(主な日常生活上の活動, vbCr)
        ' Prints the activity text two lines per grid row, using indices 0 to 47 in pairs over 24
        ' rows, so each row of the activity column lines up with one hour of the grid.
        dammy = fc.s文字関係.RedimPreserve(dammy, 48)
        pd = pd.CellCopy(pd主な日常生活上の活動, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
        pdList.Add(pd)
        w = 0
        Do
            With pd
                .BackColor = System.Drawing.Color.White
                .NoFrame = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.LEFT_左寄せ
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .Text1 = dammy(w) & " "
                .Text2 = dammy(w + 1) & " "
                .height = pdy時間
            End With
            pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.縦方向)
            w += 2
        Loop Until w > 48 - 2

    End Sub
    ''' <summary>
    ''' Adds the office name line at the bottom and, when the settings call for it, the consent and
    ''' signature box.
    ''' </summary>
    Private Sub print週間_フッタ(pdList As List(Of c印刷_Cell), printWidth As Integer)
        Dim dammy(0) As String
        Dim boxback As Color = System.Drawing.Color.FromArgb(212, 212, 212)

        Dim pdx As Integer

        ' Only elements 1 and 2 of the split consent text are printed, inside the first cell of
        ' the box.
        dammy = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf)
        ReDim Preserve dammy(2)

        If Is予防 Then
            '上に帳票タイトルをいれているが、基本的なことは"介護"と一緒。
        Else
            Dim shokai As String = ""
            Dim shokaijgNo As String = ""
            Dim shokaiJigyosyoK As String = ""
            mCashManager.Get自社情報_JigyosyoNo(JIGYOUSYO_KOBETU_MEISYO_INDEX.居宅支援事業所名_漢字, shokaijgNo, shokai, shokaiJigyosyoK)
            Dim shokaiRec As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(shokaijgNo)
            Dim pd As New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = True
                If fc.Is施設系 Then
                    .Text1 = "介護保険施設名："
                    .Text1 = .Text1 & Get自社事業所名称()
                Else
                    .Text1 = "居宅介護支援事業者："
                    .Text1 = .Text1 & shokaiRec.GetKobetuMeisyo(JIGYOUSYO_KOBETU_MEISYO_INDEX.居宅支援事業所名_漢字)
                End If
                .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.下寄せ
                ' pdx is never assigned, so it keeps the Integer default 0 and this cell starts at
                ' left 20.
                .left = pdx + 20
                .width = 0
                .top = 1815
                .height = 0
            End With
        End If

        Dim 欄表示 As Boolean = False
        ' Read with VB precedence (And before Or before OrElse): on the non-予防 form the box shows
        ' when the signature setting is 0 or 2; on the 予防 form, when the 予防 consent setting is on.
        If False = Is予防 And PropIni.計画書_居宅_署名欄 = 0 Or PropIni.計画書_居宅_署名欄 = 2 _
            OrElse True = Is予防 And PropIni.計画書_予防_利用者同意欄印刷 Then
            欄表示 = True
        End If

        ' The box has an outer frame at top 1670 and 100 high, starting at left 400 and running to
        ' the right edge.
        If 欄表示 Then
            Dim pd As New c印刷_Cell
            pdList.Add(pd)
            With pd
                .left = pdx + 400
                .width = printWidth - .left
                .top = 1670
                .height = 100

            End With

            ' An inner frame inset by 10 on every side.
            pd = pd.CellCopy(pd, pdList)
            With pd
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20

            End With

            pd = pd.CellCopy(pd, pdList)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = dammy(1)
                .Text2 = dammy(2)
                .width = 860
            End With

            ' The cells after the consent text are chained with horizontal copies and widths 250,
            ' 440 and 320, and the seal cell runs to 10 short of the right edge.
            pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.横方向)
            With pd
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.MID_中央寄せ
                .Text1 = "説明・同意日"
                .width = 250
            End With

            pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.横方向)
            With pd
                .Text1 = "　　　　　　年　　月　　日"
                .width = 440
            End With

            pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.横方向)
            With pd '利用者署名欄
                .Text1 = "利用者署名・捺印"
                .width = 320
            End With

            pd = pd.CellCopy(pd, pdList, FCLib.en.印刷セル_コピー方向.横方向)
            With pd
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.RIGHT_右寄せ
                .Text1 = "印 "
                .width = printWidth - 10 - .left
            End With

        End If
    End Sub

    Public Overrides Function PrintData(Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean

    End Function
#End Region
End Class
