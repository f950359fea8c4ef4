' Loads, saves and prints a daily-schedule plan (日課計画表) for the selected user, together with its
' timetable entries. Data is read and written through cAdo recordsets, and the printed sheet is
' laid out as a list of c印刷_Cell objects. LoadData inserts a plan row when none is stored,
' normalizes the activity text and reads the common ad-hoc service from the shared common row
' (FK_計画_基準 0, no user). It then builds the timetable SQL and fills the Shared 計画書_時間割リスト.
' SaveData_Lock直後 reuses that SQL to delete, update and insert timetable rows and to upsert the
' common row, and Print日課計画表 calls the header, detail and footer builders in that order. LoadData
' must run before saving or printing, because the SQL strings and the list are set only there.
Imports FCLib

Public Class cデータ_計画書_施設_日課計画表
    Inherits cデータ_基本

    ''' <summary>
    ''' Plan key. For a newly created row it is parsed from the text after the first apostrophe in
    ''' LoadData's find string.
    ''' </summary>
    Public FK_計画_基準 As Integer
    Public FK_利用者 As String
    ''' <summary>
    ''' For a new row this is filled from the cached user record's simei.
    ''' </summary>
    Public 姓名 As String
    ''' <summary>
    ''' Lines separated by vbCr. LoadData normalizes the text to exactly 48 lines, and printing uses
    ''' only the first 25.
    ''' </summary>
    Public 主な日常生活上の活動 As String
    ''' <summary>
    ''' Stored encoded. LoadData decodes it with DecodeChar, and printing wraps it at 69 per line,
    ''' keeping two lines.
    ''' </summary>
    Public その他のサービス As String
    ''' <summary>
    ''' Ad-hoc service name and staff for this user. They print in the individual (right-hand) pair
    ''' of ad-hoc columns.
    ''' </summary>
    Public 対象_随時名称 As String
    Public 対象_随時担当者 As String
    ''' <summary>
    ''' Ad-hoc service name shared by everyone. It is read from, and saved to, the common row of
    ''' T_サービス計画_施設サービス計画_日課 in DecodeChar/EncodeChar form.
    ''' </summary>
    Public Property 共通サービス_随時名称() As String
        Get
            Return m共通サービス_随時名称
        End Get
        Set(ByVal Value As String)
            m共通サービス_随時名称 = Value
        End Set
    End Property
    Private m共通サービス_随時名称 As String
    Public Property 共通サービス_随時担当者() As String
        Get
            Return m共通サービス_随時担当者
        End Get
        Set(ByVal Value As String)
            m共通サービス_随時担当者 = Value
        End Set
    End Property
    Private m共通サービス_随時担当者 As String
    ''' <summary>
    ''' Shared by every instance. Each LoadData replaces it, and SaveData_Lock直後 and the detail
    ''' printer read it, so loading another plan between load and save changes which entries are
    ''' saved.
    ''' </summary>
    Public Shared 計画書_時間割リスト As List(Of c施設DB_時間割_データ)
    ''' <summary>
    ''' Plan and timetable table names come from the constructor. The filter and full SELECT for the
    ''' timetable are built by makeJikanwariSql during LoadData, and SaveData_Lock直後 depends on them
    ''' being set.
    ''' </summary>
    Private mTBL_計画書3 As String = ""
    Private mTBL_計画書_時間割 As String = ""
    Private mJikanwariFindStr As String = ""
    Private mJikanwariSqlStr As String = ""

    Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Passes empty table names, so LoadData and saving have no table to work against until the
    ''' names are supplied through another constructor.
    ''' </summary>
    Public Sub New()
        Call Me.New(Nothing, "", "")
    End Sub
    Public Sub New(ByVal tblName As String, ByVal tblNameJikanwari As String)
        Call Me.New(Nothing, tblName, tblNameJikanwari)
    End Sub

    ''' <summary>
    ''' Keeps both table names for later SQL, then passes the four named fields to ModifyList.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String, ByVal tblNameJikanwari As String)
        MyBase.New(itemList, tblName)
        mTBL_計画書3 = tblName
        mTBL_計画書_時間割 = tblNameJikanwari
        Call ModifyList("FK_計画_基準")
        Call ModifyList("FK_利用者")
        Call ModifyList("姓名")
        Call ModifyList("主な日常生活上の活動")
    End Sub

    ''' <summary>
    ''' Base load first, then new-row creation, text normalization, the common row read and finally
    ''' the timetable load. The result is the base result on failure; otherwise it is the timetable
    ''' load's result.
    ''' </summary>
    Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Call PropLog.Debugログ出力("Enter cデータ_計画書_施設_日課計画表.LoadData()")
        Dim ret As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        ' A failed base load stops here, leaving the timetable list from any earlier load
        ' untouched.
        If ret = False Then Return ret

        Call PropLog.Debugログ出力("Exit cデータ_計画書_施設_日課計画表.MyBase.LoadData() 更新キー：" & 更新キー _
                                    & " FK_計画基準：" & FK_計画_基準 & " FK_利用者：" & FK_利用者 & " 週単位：" & その他のサービス)

        ' An empty 更新キー after a successful base load is treated as "no stored plan row". A row is
        ' created and inserted immediately so that later saves find it.
        If "" = 更新キー Then
            Call PropLog.Debugログ出力("【追加】 cデータ_計画書_施設_日課計画表.LoadData() （条件） "" = 更新キー")
            With Me
                .更新キー = System.Guid.NewGuid.ToString
                .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                ' InStr gives the position of the first apostrophe, and Mid takes everything after
                ' it. For "[FK_計画_基準] = '12'" this passes "12'" to fc.ToInt. With no apostrophe,
                ' InStr returns 0 and the whole string is passed.
                .FK_計画_基準 = fc.ToInt(Mid(defaultFindStr, InStr(defaultFindStr, "'") + 1), False)
                Dim cash利用者 = mCashManager.Get利用者情報(.FK_利用者)
                .姓名 = cash利用者.simei
            End With

            Dim adoUpd As cAdo = FCLib.fc.AdoObj_Upd
            With adoUpd
                ' The filter matches rows with a null key, so this opens a recordset used only as
                ' an insertion point for Append.
                Call .GetRs_Update(mTBL_計画書3, "[更新キー] Is Null")
                Call .Append()
                Call .SetString("更新キー", 更新キー)
                Call .SetInt("FK_計画_基準", FK_計画_基準)
                Call .SetString("FK_利用者", FK_利用者)
                Call .SetString("姓名", 姓名)
                Call .Update()
            End With
        End If
        ' The debug lines bracket the decode of その他のサービス, which is stored encoded and must be
        ' decoded before editing or printing.
        Call PropLog.Debugログ出力("Enter cデータ_計画書_施設_日課計画表.LoadData() Decodeその他：" & その他のサービス)
        その他のサービス = fc.s文字関係.DecodeChar(その他のサービス, True)
        Call PropLog.Debugログ出力("Exit cデータ_計画書_施設_日課計画表.LoadData() Decodeその他：" & その他のサービス)

        ' Splitting on vbCr and resizing to upper bound 47 forces exactly 48 lines. For "A" & vbCr
        ' & "B" the result is A, B and 46 empty lines, joined back with 47 vbCr separators.
        Dim t() As String = Split(主な日常生活上の活動, vbCr)
        t = fc.s文字関係.RedimPreserve(t, 47)
        主な日常生活上の活動 = ""
        For i As Integer = 0 To 47
            If i > 0 Then 主な日常生活上の活動 = 主な日常生活上の活動 & vbCr
            主な日常生活上の活動 = 主な日常生活上の活動 & t(i)
        Next

        With fc.AdoObj_Seq
            ' The common row (FK_計画_基準 '0', FK_利用者 null) holds the ad-hoc service shared by all
            ' users. If it is missing, the two common properties stay as they were.
            Call .GetRs_SelectAll("T_サービス計画_施設サービス計画_日課", "[FK_計画_基準] = '0' And [FK_利用者] Is Null", "")
            If .EOF = False Then
                Me.共通サービス_随時名称 = fc.s文字関係.DecodeChar(.GetString("対象_随時名称"), True)
                Me.共通サービス_随時担当者 = fc.s文字関係.DecodeChar(.GetString("対象_随時担当者"), True)
            End If
        End With

        ' Restricting to rows with a non-null key keeps rows without a key out of the user's part
        ' of the timetable filter.
        Call Me.makeJikanwariSql(defaultFindStr & " And [更新キー] Is Not Null")
        LoadData = LoadData_時間割()

        Call PropLog.Debugログ出力("Return 直前 cデータ_施設_日課計画表.LoadData() その他：" & その他のサービス)
    End Function
    Private Sub makeJikanwariSql(ByVal findStr As String)
        ' The filter matches common entries (basis '0', no user), or entries matching findStr
        ' whose start time is on or after 2099-01-01. The date part of those start times appears
        ' to serve only to hold a time of day, which is how the printer reads them.
        mJikanwariFindStr = "(([FK_計画_基準] ='0' And [FK_利用者] Is NULL) Or (" & findStr & " And [サービス開始日時] >= '2099-01-01'))"
        ' The WHERE prefix comes from AdoMakeSqlWhere, and the result is cached for both loading
        ' and the save's before-image.
        mJikanwariSqlStr = String.Format("Select * From [{0}] {1} {2}", mTBL_計画書_時間割, mAdo.AdoMakeSqlWhere("", False), mJikanwariFindStr)
    End Sub

    Private Function LoadData_時間割() As Boolean
        計画書_時間割リスト = New List(Of c施設DB_時間割_データ)
        ' Each row becomes a c施設DB_時間割_データ through LoadData_Ado, in recordset order. The function
        ' returns True in all cases, with an empty list when nothing matches.
        Dim adoSeq As cAdo = fc.AdoObj_Seq
        With adoSeq
            Call .GetRs(mJikanwariSqlStr)
            Do Until .EOF
                Dim cData = New c施設DB_時間割_データ
                Call cData.LoadData_Ado(adoSeq)
                Call 計画書_時間割リスト.Add(cData)
                Call .MoveNext()
            Loop
        End With
        Return True
    End Function
    ''' <summary>
    ''' Brings the timetable table in line with the Shared list, using the same query LoadData used.
    ''' It runs in four steps: reload, delete removed rows, update changed rows and insert new ones,
    ''' then upsert the common row.
    ''' </summary>
    Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Re-reads what is stored now, so deletions are judged against the database rather than
        ' against an earlier load.
        Dim before As New List(Of c施設DB_時間割_データ)
        With adoObj
            Call .GetRs(mJikanwariSqlStr)
            Do Until .EOF
                Dim cData = New c施設DB_時間割_データ
                Call cData.LoadData_Ado(adoObj)
                Call before.Add(cData)
                Call .MoveNext()
            Loop
        End With
        Dim whereStr As New cSqlString
        ' A stored row whose 更新キー no longer appears in the list was removed by the user. Its key
        ' is quoted and comma-joined into whereStr for one delete query.
        For Each old As c施設DB_時間割_データ In before
            Dim hit As Boolean = False
            For Each no As c施設DB_時間割_データ In 計画書_時間割リスト
                If old.更新キー = no.更新キー Then
                    hit = True
                    Exit For
                End If
            Next
            If hit = False Then
                Call whereStr.Add(old.更新キー, "'", ",", "")
            End If
        Next
        If whereStr.IsEmpty = False Then
            With adoObj
                ' Deletes each matched row, committing every delete before moving on.
                Call .GetRs_Update(mTBL_計画書_時間割, whereStr.Text("更新キー", False, False))
                Do Until .EOF
                    Call .Delete()
                    Call .Update()
                    Call .MoveNext()
                Loop
            End With
        End If
        ' Candidates for insertion are common entries (empty user, basis 0) and any entry with a
        ' user key. Entries with an empty user and a nonzero basis are left out.
        Dim addIdoList As New List(Of c施設DB_時間割_データ)
        For Each no As c施設DB_時間割_データ In 計画書_時間割リスト
            If "" = no.FK_利用者 AndAlso 0 = no.FK_計画_基準 Then
            ElseIf "" = no.FK_利用者 Then
                Continue For
            End If
            addIdoList.Add(no)
        Next

        With adoObj
            ' Walks every stored row in the filter. A list entry whose key matches is an existing
            ' row: it is written only when IsUpdate reports a change, and in every case it is
            ' removed from the insert candidates.
            Call .GetRs_Update(mTBL_計画書_時間割, mJikanwariFindStr)
            Do Until .EOF
                For Each no As c施設DB_時間割_データ In 計画書_時間割リスト
                    If no.更新キー = .GetString("更新キー") Then
                        If no.IsUpdate(adoObj) Then
                            ' Entries with a positive basis belong to the current plan, so they
                            ' are stamped with the selected user's key before writing.
                            If 0 < no.FK_計画_基準 Then
                                no.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                            End If
                            Call no.SaveData_Ado(adoObj, False)
                            Call adoObj.Update()
                        End If
                        Call addIdoList.Remove(no)
                    End If
                Next
                Call .MoveNext()
            Loop

            ' Whatever is left in addIdoList has no stored row. The null-key recordset is used
            ' only as an insertion point, and SaveData_Ado with True adds each entry.
            Call .GetRs_Update(mTBL_計画書_時間割, "[更新キー] Is Null")
            For Each add As c施設DB_時間割_データ In addIdoList
                If 0 < add.FK_計画_基準 Then
                    add.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                End If
                Call add.SaveData_Ado(adoObj, True)
            Next


            With adoObj
                ' Upserts the single common row. If none exists, it is appended with a new GUID,
                ' basis 0 and 姓名 "全員". Either way, the encoded common ad-hoc name and staff are
                ' written.
                Call .GetRs_Update("T_サービス計画_施設サービス計画_日課", "[FK_計画_基準] = '0' And [FK_利用者] Is Null")
                If .EOF = True Then
                    Call .Append()
                    Call .SetString("更新キー", System.Guid.NewGuid.ToString)
                    Call .SetInt("FK_計画_基準", 0)
                    Call .SetString("姓名", "全員")
                End If
                Call .SetString("対象_随時名称", fc.s文字関係.EncodeChar(共通サービス_随時名称, True))
                Call .SetString("対象_随時担当者", fc.s文字関係.EncodeChar(共通サービス_随時担当者, True))
                Call .Update()
            End With
        End With
        Return True
    End Function

    ''' <summary>
    ''' Empty body, so the call returns False. Printing is done through Print日課計画表 instead.
    ''' </summary>
    Overrides Function PrintData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean

    End Function
    ''' <summary>
    ''' 計画書（日課計画表）の印刷
    ''' </summary>
    ''' <param name="pAllDataList">帳票１冊の全ての印刷データ</param>
    Function Print日課計画表(ByVal i利用者_氏名 As String, ByVal i利用者_性別 As String _
                               , ByVal i予防_計画書作成年月日 As Date, ByVal i予防_計画書No As Integer _
                               , ByVal pAllDataList As List(Of List(Of c印刷_Cell))) As Boolean


        ' The page is built fully in pdList and appended to pAllDataList only after all three
        ' builders finish. An exception therefore adds no partial page and yields False.
        Dim ret As Boolean = False

        Try
            ' When no name is passed, both name and gender are taken from the cache, replacing any
            ' gender that was passed.
            If "" = i利用者_氏名 Then
                Dim cash利用者 = mCashManager.Get利用者情報(FK_利用者)
                i利用者_氏名 = cash利用者.simei
                i利用者_性別 = cash利用者.seibetu
            End If

            Dim pdList As List(Of c印刷_Cell) = New List(Of c印刷_Cell)()
            ' Full page width in print units. Cells that run to the right edge use printWidth
            ' minus their left.
            Dim printWidth As Integer = 2770
            Call print日課計画表_ヘッダ(pdList, i利用者_氏名, i利用者_性別, i予防_計画書作成年月日, i予防_計画書No, printWidth)
            Call print日課計画表_明細(pdList, printWidth)
            Call print日課計画表_フッタ(pdList, printWidth)
            Call pAllDataList.Add(pdList)

        Catch ex As Exception
            ' The error is reported through fc._Exception and the page is dropped.
            fc._Exception("計画書（日課計画表）の印刷でエラーが発生")
            Return ret
        End Try

        ret = True
        Return ret

    End Function
    ''' <summary>
    ''' 計画書（日課計画表）　印刷　ヘッダ
    ''' </summary>
    ''' <param name="pdList">印刷PageDataList</param>
    ''' <param name="printWidth">印刷幅</param>
    ''' <remarks></remarks>
    Private Sub print日課計画表_ヘッダ(ByVal pdList As List(Of c印刷_Cell), ByVal i利用者_氏名 As String, ByVal i利用者_性別 As String, ByVal i予防_計画書作成年月日 As Date, ByVal i予防_計画書No As Integer, ByVal printWidth As Integer)
        Dim fcolor() As String = New String(0) {}
        Dim printText As String()
        Dim colorGray As Color = Color.FromArgb(212, 212, 212)

        Dim printBaseCell As c印刷_Cell


        ' The form label sits top-left, and the title spans the whole width with its own
        ' alignment.
        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第４表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右


            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With

        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "日課計画表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右
            .TextAlignV = en.印刷セル_テキスト印刷位置.左_下_中段
            .NoFrame = True

            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With

        ' The creation-date block is drawn by the shared helper in the rightmost 570 units, from x
        ' 2200 to 2770.
        Call サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, printBaseCell, 0, printWidth - 570 _
                                                               , 570, 50)

        Dim cellLeft, cellWidth, cellTop As Integer
        '利用者名 様
        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.中_左
            .TextAlignV = en.印刷セル_テキスト印刷位置.左_下_中段

            ' The name row sits at top 140: label at 60, name at 280, honorific at 650, gender
            ' label at 730 and gender at 830. The gender cells reuse cellTop so the row lines up.
            .left = 60
            .top = 140
            cellLeft = .left
            cellWidth = .width
            cellTop = .top
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .Fontsize = 10
            .FontBold = False
            .Text1 = i利用者_氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.中_左
            .left = 280
            .width = 0
        End With

        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .Fontsize = 9
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中_左

            .left = 650
        End With

        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "性別："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.中_左
            .TextAlignV = en.印刷セル_テキスト印刷位置.左_下_中段

            .left = 730
            .top = cellTop
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .Fontsize = 10
            .FontBold = False
            .Text1 = i利用者_性別
            .TextAlignH = en.印刷セル_テキスト印刷位置.中_左
            .left = 830
            .width = 0
        End With


        '直線
        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .AttrLine = True
            .FrameBold = 4

            .left = 60
            ' A bold rule 6 units below the name row runs from x 60 to the right edge.
            .top = cellTop + 6
            .height = 0
            .width = printWidth - .left
        End With
    End Sub

    ''' <summary>
    ''' 計画書（日課計画表）　印刷　明細
    ''' </summary>
    ''' <param name="pdList">印刷PageDataList</param>
    ''' <param name="printWidth">印刷幅</param>
    ''' <remarks></remarks>
    Private Sub print日課計画表_明細(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)

        Dim fcolor() As String = New String(0) {}
        Dim printText As String()
        Dim colorGray As Color = Color.FromArgb(212, 212, 212)

        Dim printBaseCell As c印刷_Cell
        Dim wT共通サービス As New Integer
        ' Column widths are: common-service label 75, individual/time column 110, ad-hoc name 500
        ' and ad-hoc staff 400. The name/staff pair is repeated for common and for individual
        ' services.
        wT共通サービス = 75
        Dim wT個別サービス As Integer = 110
        Dim wT随時実施共通 As Integer = 500
        Dim wT随時実施個別 As Integer = 400
        Dim hT時間 As New Integer
        hT時間 = 35
        Dim hT15分 As New Integer
        ' Each hT15分 (52) spans one hour of the grid. The time labels step two hours per hT15分*2,
        ' and entry tops use minutes/60*hT15分. The 24-hour grid is therefore 52*24 = 1248 tall.
        hT15分 = 52
        Dim left As New Integer
        left = 60

        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .FrameBold = 4
            .left = left
            .width = wT共通サービス
            .top = 160

            .height = hT時間
        End With

        Dim topMy As Integer
        ' The header row starts at 160 and is 35 tall, so the grid starts at topMy = 195 and ends
        ' at 195 + 1248 = 1443.
        topMy = printBaseCell.top + printBaseCell.height
        Dim printCellSyu日常 As c印刷_Cell
        printCellSyu日常 = printBaseCell
        Dim top As Integer
        top = printBaseCell.top
        ' The period bands are 2, 2, 4, 6, 4 and 6 hours tall, which add up to the 24 hours of the
        ' grid that starts at 4:00.
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        With printBaseCell
            .Text1 = "深"
            .Text2 = "夜"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

            .height = hT15分 * 2
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        With printBaseCell
            .Text1 = "早"
            .Text2 = "朝"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

            .height = hT15分 * 2
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        With printBaseCell
            .Text1 = "午"
            .Text2 = "前"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

            .height = hT15分 * 4
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        With printBaseCell
            .Text1 = "午"
            .Text2 = "後"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

            .height = hT15分 * 6
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        With printBaseCell
            .Text1 = "夜"
            .Text2 = "間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

            .height = hT15分 * 4
        End With
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        With printBaseCell
            .Text1 = "深"
            .Text2 = "夜"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

            .height = hT15分 * 6
        End With

        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .Text1 = "随時実施"
            .Text2 = "サービス"
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_右
            .left = left
            .FrameBold = 4
            ' The ad-hoc row sits directly under the grid at 1443 and is 120 tall. Its label spans
            ' the first two columns (185 wide).
            .top = topMy + hT15分 * 24
            .height = 120
            .width = wT共通サービス + wT個別サービス
        End With

        Dim layTemp As Integer
        ' The ad-hoc cells start at x 245: common name 245–745, common staff 745–1145, individual
        ' name 1145–1645 and individual staff 1645–2045. These match the timetable columns.
        layTemp = left + wT共通サービス + wT個別サービス
        printText = m印刷処理.MakeSentence(共通サービス_随時名称, 14, vbCrLf, False)
        ' Resizing to upper bound 3 guarantees indexes 1–3 exist when the wrapped text has fewer
        ' lines. Any lines beyond index 3 are dropped.
        ReDim Preserve printText(3)
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .FrameBold = 4
            .left = layTemp
            .Text1 = printText(1)
            .Text2 = printText(2)
            .Text3 = printText(3)
            .width = wT随時実施共通
            .height = 120
        End With

        layTemp = layTemp + wT随時実施共通
        printText = m印刷処理.MakeSentence(共通サービス_随時担当者, 6, vbCrLf, False)
        ReDim Preserve printText(3)
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .FrameBold = 4
            .left = layTemp
            .Text1 = printText(1)
            .Text2 = printText(2)
            .Text3 = printText(3)
            .width = wT随時実施個別
            .height = 120
        End With

        layTemp = layTemp + wT随時実施個別
        printText = m印刷処理.MakeSentence(対象_随時名称, 14, vbCrLf, False)
        ReDim Preserve printText(3)
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .FrameBold = 4
            .left = layTemp
            .Text1 = printText(1)
            .Text2 = printText(2)
            .Text3 = printText(3)
            .width = wT随時実施共通
            .height = 120
        End With

        layTemp = layTemp + wT随時実施共通
        printText = m印刷処理.MakeSentence(対象_随時担当者, 6, vbCrLf, False)
        ReDim Preserve printText(3)
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .FrameBold = 4
            .left = layTemp
            .Text1 = printText(1)
            .Text2 = printText(2)
            .Text3 = printText(3)
            .width = wT随時実施個別
            .height = 120
        End With


        'その他
        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .Text1 = "　　その他のサービス"
            .left = left
            .FrameBold = 4
            ' The "other services" row starts 140 below the grid (1583) and is 70 tall. Its text
            ' cell runs to the right edge with two wrapped lines.
            .top = topMy + hT15分 * 24 + 140
            .height = 70
            .width = 400
        End With
        printText = m印刷処理.MakeSentence(その他のサービス, 69, vbCrLf, False)
        ReDim Preserve printText(2)
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.横, 1)
        With printBaseCell
            .Text1 = printText(1)
            .Text2 = printText(2)
            .width = printWidth - .left
        End With

        ' The time-label column is copied from the grid's top-left cell and covers the header plus
        ' all 24 hours.
        printBaseCell = printBaseCell.CellCopy(printCellSyu日常, pdList, en.印刷セル_コピー方向.横, 1)
        With printBaseCell
            .width = wT個別サービス
            .height = hT時間 + hT15分 * 24
        End With
        printCellSyu日常 = printBaseCell

        Dim dtTime As New Date
        dtTime = DateJp.CDate("4:00")
        printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        With printBaseCell
            .Text1 = " 4:00 "
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.上_左

            .top = .top + hT時間
            .height = 0
        End With
        Dim i As Integer
        ' Starting at 4:00, eleven steps of two hours give 6:00 through 22:00, then 0:00 and 2:00.
        ' TimeSerial(24,0,0) rolls over to midnight, and Hour returns 0.
        For i = 1 To 11
            dtTime = TimeSerial(Hour(dtTime) + 2, 0, 0)
            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
            With printBaseCell
                .Text1 = fc.d日付関係.時間HM(dtTime, False) & " "
                ' If the formatted time starts with 0, as in "06:00 ", the leading character
                ' becomes a space, giving " 6:00 ".
                If "0" = Mid(.Text1, 1, 1) Then
                    'blankに'00'が印刷されるバグ回避のため
                    .Text1 = " " & Mid(.Text1, 2)
                End If
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.上_左

                .top = .top + hT15分 * 2
                .height = 0
            End With
        Next

        Dim printCell15分 As c印刷_Cell
        Dim printCell15分1行目 As c印刷_Cell
        printCell15分1行目 = New c印刷_Cell()
        ' Template for the solid hour lines across the four timetable columns (x 245, width 1800),
        ' starting just below the header row.
        printCell15分1行目 = printBaseCell.CellCopy(printCellSyu日常, pdList, en.印刷セル_コピー方向.なし, 1)
        With printCell15分1行目
            .FrameBold = 1
            .left = left + wT共通サービス + wT個別サービス
            .width = (wT随時実施共通 + wT随時実施個別) * 2
            .top = top + hT時間
        End With
        ' Each pass moves the current template down one hour and turns it into a zero-height line,
        ' and the next template is copied from it. The lines therefore fall at successive hour
        ' boundaries.
        For i = 0 To 23
            printCell15分 = printCell15分1行目
            With printCell15分
                .top = .top + hT15分
                .height = 0
                .AttrLine = True
                .FontColor = Color.Black
            End With

            printCell15分1行目 = printBaseCell.CellCopy(printCell15分1行目, pdList, en.印刷セル_コピー方向.なし, 1)
        Next

        Dim printCell20分 As c印刷_Cell = Nothing
        Dim printCell20分1段目 As c印刷_Cell
        printCell20分1段目 = printCellSyu日常
        ' Builds the column headers in order: common service 500, staff 400, individual service
        ' 500, staff 400, then main activities to the right edge. Each header gets a frame
        ' reaching to the bottom of the grid.
        For i = 1 To 5
            printBaseCell = printBaseCell.CellCopy(printCell20分1段目, pdList, en.印刷セル_コピー方向.横, 1)
            With printBaseCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.上_右
                .FontColor = Color.Black
                ' The activity header is kept in printCell20分 so the activity rows can later be
                ' copied from it.
                If i = 5 Then
                    .Text1 = "主な日常生活上の活動"
                    .width = printWidth - .left
                    printCell20分 = printBaseCell
                ElseIf i = 1 Then
                    .Text1 = "共通サービス"
                    .width = wT随時実施共通
                ElseIf i = 3 Then
                    .Text1 = "個別サービス"
                    .width = wT随時実施共通
                Else
                    .Text1 = "担当者"
                    .width = wT随時実施個別
                End If
                .height = hT時間

            End With
            printCell20分1段目 = printBaseCell

            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
            With printBaseCell
                .height = hT時間 + hT15分 * 24
            End With
        Next

        ' Dotted lines at the 23 inner hour boundaries run to the page's right edge. The loop
        ' shifts the current cell down 52 before copying it forward, in the same way as the solid
        ' lines.
        printBaseCell = printBaseCell.CellCopy(printCellSyu日常, pdList, en.印刷セル_コピー方向.横, 1)
        printBaseCell.top = printBaseCell.top + hT時間

        Dim celltop As Integer
        For i = 1 To 23
            With printBaseCell
                .AttrLineDot = True
                .FrameBold = 2
                .height = 0
                .top = .top + hT15分
                .width = printWidth - .left
            End With
            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
        Next
        layTemp = left + wT共通サービス + wT個別サービス
        celltop = topMy

        ' Each timetable entry draws two shaded blocks, the name on pass 1 and the staff on pass
        ' 2. Common entries (empty FK_利用者) go in the common columns; others go in the individual
        ' columns.
        For Each no As c施設DB_時間割_データ In 計画書_時間割リスト
            For i = 1 To 3 - 1

                printBaseCell = New c印刷_Cell()
                pdList.Add(printBaseCell)
                With printBaseCell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    ' Start times on 2099-01-01 from 4:00 onward map to hours after 4:00. For 9:30
                    ' that is 330 min, giving 5.5*52 = 286 and a top of 195 + 286 = 481.
                    If DateJp.CDate("2099-01-01 4:00") <= no.サービス開始日時 Then
                        .top = topMy + CInt(DateDiff(DateInterval.Minute, DateJp.CDate("2099-01-01 4:00"), no.サービス開始日時) / 60 * hT15分)
                    Else
                        ' Earlier times fall after midnight, so they are placed after the first 20
                        ' hours. For 2:00 that gives 20*52 + 2*52 = 1144 and a top of 1339.
                        .top = topMy + hT15分 * 20 + CInt(DateDiff(DateInterval.Minute, DateJp.CDate("2099-01-01 0:00"), no.サービス開始日時) / 60 * hT15分)
                    End If
                    ' Height follows the duration, with a floor of half an hour (26). A 30-minute
                    ' entry is 26 tall and a 90-minute entry is 78.
                    .height = Math.Max(hT15分 / 2, CInt(DateDiff(DateInterval.Minute, no.サービス開始日時, no.サービス終了日時) / 60 * hT15分))
                    ' A block reaching past the grid's bottom (1443) is cut off there.
                    If .top + .height > 1443 Then
                        .height = 1443 - .top
                    End If
                    .BackColor = Color.FromArgb(232, 232, 232)
                    .FrameBold = 10
                    If i = 1 Then
                        .width = wT随時実施共通
                        ' For the name block, x is 245 for common entries and 245 + 500 + 400 =
                        ' 1145 for individual ones. The staff block below uses 745 or 1645.
                        If "" = no.FK_利用者 Then
                            .left = layTemp
                        Else
                            .left = layTemp + wT随時実施共通 + wT随時実施個別
                        End If
                        ' Blocks one hour or shorter print in 7pt on one line. Taller blocks put
                        ' the text in Text2 behind a padding line of full-width spaces, at most
                        ' eight, with vertical alignment turned off.
                        If .height <= hT15分 Then
                            .Fontsize = 7
                            .Text1 = "  " & Mid(no.対象_サービス名称, 1, 14)
                            .NoTextalignV = False
                        Else
                            .Text2 = "  " & Mid(no.対象_サービス名称, 1, 14)
                            .Text1 = Mid("　　　　　　　　", 1, Len(.Text2))
                            .NoTextalignV = True
                        End If
                        .TextAlignH = en.印刷セル_テキスト印刷位置.中_左
                    Else
                        .width = wT随時実施個別
                        If "" = no.FK_利用者 Then
                            .left = layTemp + wT随時実施共通
                        Else
                            .left = layTemp + wT随時実施共通 * 2 + wT随時実施個別
                        End If
                        If .height <= hT15分 Then
                            .Fontsize = 7
                            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(Mid(no.対象_サービス担当者, 1, 10), 7, True)
                            .NoTextalignV = False
                        Else
                            .Text2 = fc.s文字関係.To文字列_半角文字数桁固定(Mid(no.対象_サービス担当者, 1, 10), 7, True)
                            .Text1 = Mid("　　　　　　　　", 1, Len(.Text2))
                            .NoTextalignV = True
                        End If
                        .TextAlignH = en.印刷セル_テキスト印刷位置.上_右

                    End If
                End With
            Next
        Next

        ' Activity rows begin from the activity header column. The stored text is split on vbCr,
        ' and resizing to upper bound 31 guarantees indexes 0–24 exist.
        printBaseCell = printBaseCell.CellCopy(printCell20分, pdList, en.印刷セル_コピー方向.縦, 1)
        Dim p主な日常生活上の活動 As String()
        p主な日常生活上の活動 = Split(主な日常生活上の活動, vbCr)
        ReDim Preserve p主な日常生活上の活動(31)
        For i = 0 To 24
            With printBaseCell
                .BackColor = Color.White
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.中_左
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .Text1 = p主な日常生活上の活動(i) + " "
                .height = hT15分
            End With

            ' A separator line follows each activity row except the last, giving 24 lines for 25
            ' rows.
            If i < 24 Then
                printCell20分1段目 = New c印刷_Cell()
                pdList.Add(printCell20分1段目)
                With printCell20分1段目
                    .left = printBaseCell.left
                    .width = printWidth - .left
                    .top = printBaseCell.top + printBaseCell.height
                    .AttrLine = True
                End With
            End If
            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.縦, 1)
        Next

    End Sub

    ''' <summary>
    ''' 計画書（日課計画表）　印刷　フッタ
    ''' </summary>
    ''' <param name="pdList">印刷PageDataList</param>
    ''' <param name="printWidth">印刷幅</param>
    ''' <remarks></remarks>
    Private Sub print日課計画表_フッタ(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim fcolor() As String = New String(0) {}
        Dim printText As String()
        Dim colorGray As Color = Color.FromArgb(212, 212, 212)

        Dim left As Integer

        Dim printBaseCell As c印刷_Cell

        ' The facility name line sits at top 1815. Because left is never assigned, it starts at x
        ' 20.
        printBaseCell = New c印刷_Cell()
        pdList.Add(printBaseCell)
        With printBaseCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "介護保険施設名："
            .Text1 = .Text1 & mBrivariaModule.Get自社事業所名称()
            .TextAlignV = en.印刷セル_テキスト印刷位置.左_下_中段

            .left = left + 20
            .width = 0
            .top = 1815
            .height = 0
        End With

        printText = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf, False)
        ReDim Preserve printText(2)

        Dim bool署名欄 As Boolean = False
        '   欄なし        ： PropIni.計画書_署名欄 = 0 
        '    欄あり        ： PropIni.計画書_署名欄 = 1 ＜標準
        '    印鑑なし欄印刷： PropIni.計画書_署名欄 = 2 ＜推奨
        '    印鑑あり欄印刷： PropIni.計画書_署名欄 = 4
        If PropIni.計画書_居宅_署名欄 = 0 Or PropIni.計画書_居宅_署名欄 = 2 Then bool署名欄 = True
        ' The consent and signature box is drawn only when the setting is 0 or 2. Otherwise the
        ' footer is just the facility name.
        If bool署名欄 Then

            printBaseCell = New c印刷_Cell()
            ' The outer frame spans x 400 to the right edge from top 1670, 100 tall. The copy that
            ' follows is inset by 10 on every side to form a double frame.
            pdList.Add(printBaseCell)
            With printBaseCell
                .left = left + 400
                .width = printWidth - .left
                .top = 1670
                .height = 100
            End With

            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
            With printBaseCell
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20
            End With

            ' Inside the inner frame come the consent text (860), the explanation/consent date
            ' label (250), a blank date (440), the signature label (320) and a seal cell filling
            ' to 10 short of the right edge.
            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.なし, 1)
            With printBaseCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = printText(1)
                .Text2 = printText(2)
                .width = 860
            End With

            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.横, 1)
            With printBaseCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.上_右
                .Text1 = "説明・同意日"
                .width = 250
            End With

            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.横, 1)
            With printBaseCell
                .Text1 = "　　　　　　年　　月　　日"
                .width = 440
            End With

            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.横, 1)
            With printBaseCell
                .Text1 = "利用者署名・捺印"
                .width = 320
            End With

            printBaseCell = printBaseCell.CellCopy(printBaseCell, pdList, en.印刷セル_コピー方向.横, 1)
            With printBaseCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.上_左
                .Text1 = "印 "
                .width = printWidth - 10 - .left
            End With
        End If
    End Sub
End Class
