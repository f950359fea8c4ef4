' Models one facility daily report together with its admission/discharge list and its
' outing/overnight list, and loads, saves, deletes and prints them. Saving runs in two steps: the
' header's SaveData_Lock直後 assigns the report key and writes it into both child lists, so it has
' to run before SaveData_Ado, which writes the header and then each list. The admission/discharge
' list is either rebuilt for a date from room bookings, which are cached for one month at a time,
' or reloaded by report key. Entries sort by kana name, and the list renders them as a DataTable
' plus a matching ActiveReports table layout.
Imports FCLib

''' <summary>
''' Report header record. The constructor passes PK_事業所日報, 年月日 and 最終発行日時 to ModifyList. The two
''' child lists are held in private fields and exposed through settable properties.
''' </summary>
Public Class cデータ_施設利用管理_事業所日報
    Inherits cデータ_基本
    Public PK_事業所日報 As Integer
    Public 年月日 As Date
    Public 祝日名 As String
    Public 日勤帯_天気 As String　'　○利用者動　入所者　入所　居場所人数　－　カッコ内人数　～　カッコ内人数　（）　計　～　人
    Public 日勤帯_湿度 As String　'                   　SS　　　計　
    Public 夜勤帯_天気 As String　'　　　　　　　　　　退所　入所　計
    Public 夜勤帯_湿度 As String　'                                SS　　　　　　　　計
    Public 全体_特記事項 As String
    Public 出勤者_早出 As String
    Public 出勤者_日勤 As String
    Public 出勤者_遅出 As String
    Public 出勤者_夜勤入 As String
    Public 出勤者_夜勤明 As String
    Public 業務_午前 As String
    Public 業務_午後 As String
    Public 業務_夜勤帯 As String
    Public 施設内_レク As String
    Public 施設内_リハ As String
    Public 施設内_面会者 As String
    Public 園内治療_内科 As String
    Public 園内治療_外科 As String
    Public 園内治療_皮膚科 As String
    Public 園内治療_耳鼻科 As String
    Public 園内治療_眼科 As String
    Public 園内治療_その他 As String
    Public 物品購入 As String　'　　　　　　　　　　　　　　　　　　　名前　縦書き
    Public 特記事項_介護_日勤 As String
    Public 特記事項_看護_日勤 As String
    Public 備考_日勤 As String
    Public 夜勤帯_引き継ぎ事項 As String
    Public 健康状態_巡視状況 As String
    Public 備考_夜勤 As String
    Public 更新履歴 As String　　　　                     '更新履歴
    Public 最終発行日時 As Date               '最終発行日時
    ''' <summary>
    ''' Both child lists are created with the object, so their properties hold an empty list until
    ''' one is loaded or replaced.
    ''' </summary>
    Private m施設利用管理_事業所日報_入退所リスト As New cデータ_施設利用管理_事業所日報_入退所リスト
    Private m施設利用管理_事業所日報_外出外泊リスト As New cデータ_施設利用管理_事業所日報_外出外泊リスト
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Property 施設利用管理_事業所日報_入退所リスト As cデータ_施設利用管理_事業所日報_入退所リスト
        Get
            Return m施設利用管理_事業所日報_入退所リスト
        End Get
        Set(value As cデータ_施設利用管理_事業所日報_入退所リスト)
            m施設利用管理_事業所日報_入退所リスト = value
        End Set
    End Property
    Public Property 施設利用管理_事業所日報_外出外泊リスト As cデータ_施設利用管理_事業所日報_外出外泊リスト
        Get
            Return m施設利用管理_事業所日報_外出外泊リスト
        End Get
        Set(value As cデータ_施設利用管理_事業所日報_外出外泊リスト)
            m施設利用管理_事業所日報_外出外泊リスト = value
        End Set
    End Property

    Public Sub New()
        ' The parameterless constructor binds the record to table T_施設利用管理_事業所日報 and passes no
        ' item list.
        Me.New(Nothing, "T_施設利用管理_事業所日報")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("PK_事業所日報")
        Me.ModifyList("年月日")

        Me.ModifyList("最終発行日時")
    End Sub
    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub
    ''' <summary>
    ''' On a new record, takes the next number for PK_事業所日報 from Get最大_計画基準番号_改. It then pushes that
    ''' key into both child lists, whose FK setters copy it onto every item they currently hold.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        If isNew Then Me.PK_事業所日報 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_施設利用管理_事業所日報", "PK_事業所日報", True, "")
        Me.施設利用管理_事業所日報_入退所リスト.FK_施設利用管理_事業所日報 = Me.PK_事業所日報
        Me.施設利用管理_事業所日報_外出外泊リスト.FK_施設利用管理_事業所日報 = Me.PK_事業所日報

        ' The timestamp comes from adoObj.GetObjDate(False). It is written as MM/dd HH:mm, so
        ' history lines carry no year.
        Dim Now日時 As Date = adoObj.GetObjDate(False)
        Dim s_loginUser As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)

        If isNew Then
            ' A new record starts its history with one line: "新規：", then the login user's 氏名,
            ' SyokuinCode in parentheses, and the time.
            Me.更新履歴 = "新規：" & s_loginUser.氏名 & "(" & s_loginUser.SyokuinCode & ") " & Now日時.ToString("MM/dd HH:mm")
        Else
            ' The history is reread from the stored row for this 更新キー, not taken from the
            ' in-memory field. The new "変更：" line is then prepended with CRLF, so the newest entry
            ' is always the first line.
            Me.更新履歴 = Me.Get_Oneデータ_String(adoObj, "T_施設利用管理_事業所日報", "更新履歴", 更新キー)
            Me.更新履歴 = "変更：" & s_loginUser.氏名 & "(" & s_loginUser.SyokuinCode & ") " & Now日時.ToString("MM/dd HH:mm") & vbCrLf & _
                            Me.更新履歴
        End If
        Return True

    End Function
    ''' <summary>
    ''' Writes the header first, then the admission/discharge list, then the outing list. It returns
    ''' False at the first failure, and writes that already succeeded are not undone here.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean
        Dim Success As Boolean

        Success = MyBase.SaveData_Ado(adoObj, isNew)
        If Not Success Then Return False

        Success = Me.施設利用管理_事業所日報_入退所リスト.SaveData_Ado(adoObj, isNew)
        If Not Success Then Return False

        Success = Me.施設利用管理_事業所日報_外出外泊リスト.SaveData_Ado(adoObj, isNew)
        If Not Success Then Return False

        Return True
    End Function
    ''' <summary>
    ''' The header delete decides the outcome. Once it succeeds, the results of the two child
    ''' deletes do not change the returned True.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean
        Dim Success As Boolean = MyBase.DeleteData_Ado(adoObj)

        Success = MyBase.DeleteData_Ado(adoObj)
        If Not Success Then Return False

        Success = Me.施設利用管理_事業所日報_入退所リスト.DeleteData_Ado(adoObj)
        If Not Success Then
        End If
        Success = Me.施設利用管理_事業所日報_外出外泊リスト.DeleteData_Ado(adoObj)
        If Not Success Then
        End If

        Return True

    End Function

    ''' <summary>
    ''' Loads the header by 更新キー. Only when that succeeds are both child lists reloaded by the
    ''' loaded PK_事業所日報. On failure the lists keep whatever they held.
    ''' </summary>
    Public Overloads Function LoadDataBy更新キーALL(Optional p更新キー As String = "") As Boolean
        Dim Success As Boolean = Me.LoadDataBy更新キー(p更新キー)

        If Success Then
            Me.施設利用管理_事業所日報_入退所リスト.LoadDataByFK_事業所日報(Me.PK_事業所日報)
            Me.施設利用管理_事業所日報_外出外泊リスト.LoadDataByFK_事業所日報(Me.PK_事業所日報)
        End If
        Return Success
    End Function
    ''' <summary>
    ''' Fills only the two child lists, built from bookings for the given date. Header fields are
    ''' left untouched, and the result is always True.
    ''' </summary>
    Public Overloads Function LoadDataBy対象年月日(対象年月日 As Date) As Boolean
        Me.施設利用管理_事業所日報_入退所リスト.LoadDataBy対象年月日(対象年月日)
        Me.施設利用管理_事業所日報_外出外泊リスト.LoadDataBy対象年月日(対象年月日)
        Return True
    End Function

    ''' <summary>
    ''' Reads one column from the single live row with the given 更新キー and returns it as a string.
    ''' Single quotes in the key are doubled. The table and column names are inserted inside
    ''' brackets without escaping.
    ''' </summary>
    Public Function Get_Oneデータ_String(adoObj As FCLib.cAdo, テーブル名 As String, 取得したい項目名 As String, 更新キー As String) As String
        Dim sql As String

        ' When no connection is passed, AdoObj_Upd is used instead.
        If adoObj Is Nothing Then adoObj = AdoObj_Upd
        Dim SQLWhere As String = String.Format("Where [レコード削除情報] is null And [更新キー] = '{0}'", Replace(更新キー, "'", "''"))
        ' The column is aliased to the fixed name 取得したい項目名, so GetString can read it whatever
        ' column was asked for.
        sql = String.Format("Select [{0}] as [取得したい項目名] From [{1}] {2}", 取得したい項目名, テーブル名, SQLWhere)

        adoObj.GetRs(sql)
        If adoObj.EOF Then
            ' Returns an empty string when no live row matches, for example when the 更新キー is blank
            ' or the row has レコード削除情報 set.
            Return ""
        Else
            Return adoObj.GetString("取得したい項目名")
        End If

    End Function

    ''' <summary>
    ''' Marks the report as issued. It prepends an "発行：" line to the stored history, then writes
    ''' that history and 最終発行日時 straight to the row. The local 更新履歴 shadows the field, so this
    ''' object's 更新履歴 and 最終発行日時 stay unchanged.
    ''' </summary>
    Public Sub 施設利用管理_事業所日報_発行済み(adoObj As FCLib.cAdo)
        Dim Now日時 As Date = adoObj.GetObjDate(False)
        Dim s_loginUser As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)

        Dim 更新履歴 As String = Me.Get_Oneデータ_String(adoObj, "T_施設利用管理_事業所日報", "更新履歴", 更新キー)
        更新履歴 = "発行：" & s_loginUser.氏名 & "(" & s_loginUser.SyokuinCode & ") " & Now日時.ToString("MM/dd HH:mm") & vbCrLf & _
                        更新履歴

        adoObj.GetRs_Update("T_施設利用管理_事業所日報", String.Format("[更新キー] = '{0}'", 更新キー))
        ' GetObjDate is called a second time here, so the stored 最終発行日時 can differ slightly from
        ' the time written in the history line.
        adoObj.SetDate("最終発行日時", adoObj.GetObjDate(False))
        adoObj.SetString("更新履歴", 更新履歴)
        adoObj.Update()
    End Sub
End Class
''' <summary>
''' Holds the admission/discharge entries of one report. It also keeps a per-month cache of booking
''' rows that LoadDataBy対象年月日 classifies for a single day.
''' </summary>
Public Class cデータ_施設利用管理_事業所日報_入退所リスト
    Private myList As New List(Of cデータ_施設利用管理_事業所日報_入退所)
    Public Property List As List(Of cデータ_施設利用管理_事業所日報_入退所)
        Get
            Return myList
        End Get
        Set(value As List(Of cデータ_施設利用管理_事業所日報_入退所))
            myList = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the first item's FK, or the last value set (0 if none) when the list is
    ''' empty. The setter writes the value to every item.
    ''' </summary>
    Private mFK_施設利用管理_事業所日報 As Integer = 0
    Public Property FK_施設利用管理_事業所日報 As Integer
        Get
            Dim val As Integer = mFK_施設利用管理_事業所日報
            For Each lst As cデータ_施設利用管理_事業所日報_入退所 In myList
                val = lst.FK_事業所日報
                Exit For
            Next
            Return val
        End Get
        Set(value As Integer)
            mFK_施設利用管理_事業所日報 = value
            For Each lst As cデータ_施設利用管理_事業所日報_入退所 In myList
                lst.FK_事業所日報 = value
            Next
        End Set
    End Property
    ''' <summary>
    ''' Counts the entries whose category equals the argument. For example, with two 入所 entries and
    ''' one 退所_SS entry, asking for 入所 returns 2 and asking for 退所 returns 0.
    ''' </summary>
    Public Function Get区分件数(入退所区分 As cデータ_施設利用管理_事業所日報_入退所.en_入退所区分) As Integer
        Dim val As Integer = 0
        For Each lst As cデータ_施設利用管理_事業所日報_入退所 In myList
            If lst.入退所区分 = 入退所区分 Then
                val += 1
            End If
        Next
        Return val
    End Function
    ''' <summary>
    ''' Bookings whose start date (m当月入所) or end date (m当月退所) falls in the month window, together
    ''' with the month key they were loaded for. A call for a different month refills both caches.
    ''' </summary>
    Private m当月入所の予約情報 As New List(Of cデータ_予約情報)
    Private m当月退所の予約情報 As New List(Of cデータ_予約情報)
    Private m対象年月_西暦YM_Int As Integer = 0
    Public Function LoadDataBy対象年月日(対象年月日 As Date) As Boolean
        Dim AdoObj As FCLib.cAdo
        Dim 対象年月_西暦YM_Int As Integer

        ' The entry list is cleared on every call, including calls that reuse the cached bookings.
        Me.myList.Clear()

        対象年月_西暦YM_Int = fc.d日付関係.西暦YM_Int(対象年月日)
        ' Same month as the last load: the cached bookings are reused and no query is sent.
        If True AndAlso Me.m対象年月_西暦YM_Int = 対象年月_西暦YM_Int Then
        Else
            AdoObj = AdoObj_Seq
            Me.m当月入所の予約情報.Clear()
            Me.m当月退所の予約情報.Clear()
            Dim lst As cデータ_予約情報
            ' The window runs from the day before the first of the month to the day after its last
            ' day, and only bookings with a 利用者 are read. Rows come ordered by start date, then
            ' end date.
            For Each AdoObj In New SelectAll("T_施設利用管理_部屋予約", String.Format("[開始日] Between '{0}'  And '{1}' And (Not [FK_利用者] Is Null)", fc.d日付関係.月初(対象年月日).AddDays(-1), fc.d日付関係.月末(対象年月日).AddDays(1)), "[開始日],[終了日]", AdoObj)
                lst = New cデータ_予約情報
                lst.LoadData_Ado(AdoObj)
                Me.m当月入所の予約情報.Add(lst)
            Next AdoObj

            For Each AdoObj In New SelectAll("T_施設利用管理_部屋予約", String.Format("[終了日] Between '{0}'  And '{1}' And (Not [FK_利用者] Is Null)", fc.d日付関係.月初(対象年月日).AddDays(-1), fc.d日付関係.月末(対象年月日).AddDays(1)), "[終了日],[開始日]", AdoObj)
                lst = New cデータ_予約情報
                lst.LoadData_Ado(AdoObj)
                Me.m当月退所の予約情報.Add(lst)
            Next AdoObj
            Me.m対象年月_西暦YM_Int = 対象年月_西暦YM_Int
        End If
        Dim b_is退所 As Boolean
        ' Admission pass: bookings that start on the target date, compared as short date strings
        ' so the time of day is ignored. A booking is skipped when any booking in the discharge
        ' cache reports Is転室元Of it.
        For Each lst In Me.m当月入所の予約情報

            If lst.開始日.ToShortDateString = 対象年月日.ToShortDateString Then
                b_is退所 = False
                For Each lst退所 In Me.m当月退所の予約情報
                    If lst退所.Is転室元Of(lst) Then
                        b_is退所 = True
                        Exit For
                    End If
                Next

                If Not b_is退所 Then
                    Dim lst入退所 As New cデータ_施設利用管理_事業所日報_入退所
                    ' A booking that also ends on the target date is still an admission here.
                    lst入退所.LoadData_予約状況(lst, 対象年月日, True)
                    Me.myList.Add(lst入退所)
                End If
            End If
        Next
        ' Discharge pass: bookings that end on the target date, skipped when Is転室元Of matches any
        ' booking in the admission cache. A booking that both starts and ends on the target date,
        ' with no match in either pass, gets two entries: one admission and one discharge.
        For Each lst退所 As cデータ_予約情報 In Me.m当月退所の予約情報
            If lst退所.終了日.ToShortDateString = 対象年月日.ToShortDateString Then
                b_is退所 = False
                For Each lst入所 In Me.m当月入所の予約情報
                    If lst退所.Is転室元Of(lst入所) Then
                        b_is退所 = True
                        Exit For
                    End If
                Next
                If Not b_is退所 Then
                    Dim lst入退所 As New cデータ_施設利用管理_事業所日報_入退所

                    lst入退所.LoadData_予約状況(lst退所, 対象年月日)
                    Me.myList.Add(lst入退所)
                End If
            End If
        Next

        ' Sort uses the entries' CompareTo, which orders by kana name with FK_利用者 breaking ties.
        Me.myList.Sort()
        Return True
    End Function
    ''' <summary>
    ''' Replaces the entries with the stored rows for one report, ordered by PK_事業所日報_入退所, and
    ''' always returns True.
    ''' </summary>
    Public Function LoadDataByFK_事業所日報(FK_事業所日報 As Integer) As Boolean
        Dim AdoObj As FCLib.cAdo

        Me.myList.Clear()
        AdoObj = AdoObj_Seq
        For Each AdoObj In New SelectAll("T_施設利用管理_事業所日報_入退所", String.Format("[FK_事業所日報] = '{0}'", FK_事業所日報), "[PK_事業所日報_入退所]", AdoObj)
            Dim lst As New cデータ_施設利用管理_事業所日報_入退所
            lst.LoadData_Ado(AdoObj)
            Me.myList.Add(lst)
        Next AdoObj
        Return True
    End Function
    ''' <summary>
    ''' On an update where the list is empty or its first entry has a blank 更新キー, all stored rows
    ''' for the current FK are deleted first and every entry is saved as new. With an empty list
    ''' this leaves no rows at all.
    ''' </summary>
    Public Function SaveData_Ado(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        Dim Success As Boolean

        '旧コード
        If Not isNew Then
            If Me.myList.Count = 0 OrElse myList(0).更新キー = "" Then
                Me.DeleteData_Ado(adoObj)
                isNew = True
            End If
        End If

        ' For each entry, SaveData_Lock直後 runs first so that a new entry gets its PK before
        ' SaveData_Ado writes it. The loop stops at the first failure.
        For Each lst As cデータ_施設利用管理_事業所日報_入退所 In Me.myList
            Success = lst.SaveData_Lock直後(adoObj, isNew)
            If Not Success Then Return False

            Success = lst.SaveData_Ado(adoObj, isNew)
            If Not Success Then Return False
        Next

        Return True
    End Function
    ''' <summary>
    ''' Deletes every stored row whose FK_事業所日報 equals the FK property. That value is the first
    ''' entry's FK, or else the last value set, which is normally stamped by the header's
    ''' SaveData_Lock直後. Always returns True.
    ''' </summary>
    Public Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean

        '旧コード
        adoObj.GetRs_Update("T_施設利用管理_事業所日報_入退所", String.Format("{0} = {1}", "[FK_事業所日報]", Me.FK_施設利用管理_事業所日報))
        Do While adoObj.EOF = False
            adoObj.Delete()
            adoObj.Update()
            adoObj.MoveNext()
        Loop

        Return True
    End Function
    ''' <summary>
    ''' Builds a print table holding only the items of the requested category. 居場所・分類 comes from 居場所_分類
    ''' and 居場所・詳細 from 居場所_詳細.
    ''' </summary>
    Public Function Get_印刷データテーブル(入退所区分 As cデータ_施設利用管理_事業所日報_入退所.en_入退所区分) As DataTable
        ' The columns are added by name only, so they are string-typed. When no entry matches, the
        ' table has its headers but no rows.
        Dim dt As New DataTable
        Dim lst As cデータ_施設利用管理_事業所日報_入退所
        Dim dtRow As DataRow
        With dt.Columns
            .Add("氏名")
            .Add("居場所・分類")
            .Add("居場所・詳細")
            .Add("時間")
            .Add("方法")
            .Add("部屋")
            .Add("備考")
        End With

        ' The name column takes 本人_氏名, which is looked up from the cache by FK_利用者, not the stored
        ' 氏名 field.
        For Each lst In Me.myList
            With lst
                If 入退所区分 <> .入退所区分 Then
                    Continue For
                End If

                dtRow = dt.NewRow
                dtRow("氏名") = .本人_氏名
                dtRow("居場所・分類") = .居場所_分類
                dtRow("居場所・詳細") = .居場所_詳細
                dtRow("時間") = .時間
                dtRow("方法") = .方法
                dtRow("部屋") = .部屋名称
                dtRow("備考") = .備考
                dt.Rows.Add(dtRow)

            End With

        Next
        Return dt
    End Function
    ''' <summary>
    ''' Builds the print layout for one category table. The header row has a single 居場所 column of
    ''' width 1.9, which spans the two detail columns 居場所・分類 (0.7) and 居場所・詳細 (1.2). That way both
    ''' rows total 1.3 + 1.9 + 0.6 + 0.6 + 0.6 + 2.0 = 7.0 and the columns line up.
    ''' </summary>
    Public Function Get_印刷テーブルレイアウト(入退所区分 As cデータ_施設利用管理_事業所日報_入退所.en_入退所区分, Is先頭行 As Boolean) As FcReports.c印刷関連.テーブル_レイアウト
        Dim tLayout As New FcReports.c印刷関連.テーブル_レイアウト
        With tLayout
            .行高さ_タイトル = 0.19
            .行高さ_Head = 0.3
            .行高さ_Detail = 0.3
            .行高さ_Auto = True
            Dim str先頭行 As String = ""
            ' Only the first table of the section gets the "■利用者の動き" heading line. Its title row
            ' is raised from 0.19 to 0.35 to make room for the extra line.
            If Is先頭行 Then str先頭行 = "■利用者の動き" & vbCrLf
            If Is先頭行 Then
                .行高さ_タイトル = 0.35
            End If
            Dim al As GrapeCity.ActiveReports.Document.Section.TextAlignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Left
            Dim va As GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
            Dim Width As Single = 3
            Dim pad As GrapeCity.ActiveReports.PaddingEx
            ' Each of the four categories gets its own title. A value outside the enum leaves タイトル
            ' unset.
            Select Case 入退所区分
                Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(str先頭行 & "　□入所者（入所）", 2.0, al, va, Nothing, Width, 0, Nothing, pad)
                Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(str先頭行 & "　□入所者（SS）", 2.0, al, va, Nothing, Width, 0, Nothing, pad)
                Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(str先頭行 & "　□退所者（入所）", 2.0, al, va, Nothing, Width, 0, Nothing, pad)
                Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(str先頭行 & "　□退所者（SS）", 2.0, al, va, Nothing, Width, 0, Nothing, pad)
            End Select


            With .列情報_Head
                Dim al_h As GrapeCity.ActiveReports.Document.Section.TextAlignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
                Dim va_h As GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("氏名", 1.3, al_h, va_h, Nothing, 0, 0, Nothing, pad))
                ' The header text for the place column depends on the category: 入所前居場所 for
                ' admissions and 退所後居場所 for discharges.
                Select Case 入退所区分
                    Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所, cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS
                        .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("入所前居場所", 1.9, al_h, va_h, Nothing, 0, 0, Nothing, pad))
                    Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所, cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS
                        .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("退所後居場所", 1.9, al_h, va_h, Nothing, 0, 0, Nothing, pad))
                End Select
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("時間", 0.6, al_h, va_h, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("方法", 0.6, al_h, va_h, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("部屋", 0.6, al_h, va_h, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("備考", 2.0, al_h, va_h, Nothing, 0, 0, Nothing, pad))
            End With
            With .列情報_Detail
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("氏名", 1.3, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("居場所・分類", 0.7, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("居場所・詳細", 1.2, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("時間", 0.6, GrapeCity.ActiveReports.Document.Section.TextAlignment.Center, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("方法", 0.6, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("部屋", 0.6, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("備考", 2.0, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0, 0, Nothing, pad))
            End With
        End With
        Return tLayout
    End Function
End Class
''' <summary>
''' One admission or discharge line of a daily report, stored in T_施設利用管理_事業所日報_入退所 and sortable
''' through IComparable.
''' </summary>
Public Class cデータ_施設利用管理_事業所日報_入退所
    Inherits cデータ_基本
    Implements IComparable
    Public Enum en_入退所区分
        入所 = 0
        入所_SS = 1
        退所 = 2
        退所_SS = 3
    End Enum
    Public PK_事業所日報_入退所 As Integer
    Public FK_事業所日報 As Integer
    Public FK_利用者 As String
    Public FK_部屋コード As String
    ''' <summary>
    ''' Holds an en_入退所区分 value stored as an Integer: 0 and 1 are admissions, 2 and 3 are
    ''' discharges, and the odd values are the _SS variants.
    ''' </summary>
    Public 入退所区分 As Integer
    Public 氏名 As String
    ''' <summary>
    ''' Nothing sorts before any entry, and comparing with another type throws ArgumentException.
    ''' Otherwise entries order by kana name through String.CompareTo, and FK_利用者 breaks ties.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        If obj Is Nothing Then
            Return 1
        End If

        If Me.GetType IsNot obj.GetType Then
            Throw New System.ArgumentException("別の型とは比較できません。", "obj")
        End If

        Dim other As cデータ_施設利用管理_事業所日報_入退所 = CType(obj, cデータ_施設利用管理_事業所日報_入退所)
        Dim val As Integer

        val = Me._並び替え用_氏名かな.CompareTo(other._並び替え用_氏名かな)
        If val = 0 Then
            val = Me.FK_利用者.CompareTo(other.FK_利用者)
        End If

        Return val
    End Function
    ''' <summary>
    ''' Looked up through mCashManager by FK_利用者 on every read, so it follows the cached user record
    ''' rather than the stored 氏名.
    ''' </summary>
    Public ReadOnly Property 本人_氏名() As String
        Get
            Return mCashManager.Get利用者情報(FK_利用者).simei
        End Get
    End Property

    Public ReadOnly Property _並び替え用_氏名かな() As String
        Get
            Return mCashManager.Get利用者情報(FK_利用者).simeiKana
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public 居場所_分類 As String
    Public 居場所_詳細 As String
    Public 時間 As String
    Public 方法 As String
    Public 部屋名称 As String
    Public 備考 As String

    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_事業所日報_入退所")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("PK_事業所日報_入退所")  'プライマリキー
        Me.ModifyList("FK_事業所日報")  '事業所日報の外部キー
        Me.ModifyList("FK_利用者")  '利用者の外部キー
        Me.ModifyList("FK_部屋コード")  '予約を入れた部屋のコード
        Me.ModifyList("入退所区分")  '入所者 = 0 , 入所者SS = 1 , 退所者 = 2 , 退所者SS = 3
        Me.ModifyList("氏名")  '氏名
        Me.ModifyList("居場所_分類")  '分類
        Me.ModifyList("居場所_詳細")  '詳細
        Me.ModifyList("時間")  '時間
        Me.ModifyList("方法")  '方法
        Me.ModifyList("部屋名称")  '部屋名称
        Me.ModifyList("備考")  '備考
    End Sub

    ''' <summary>
    ''' Builds an unsaved entry from a booking. PK and FK are reset to 0, so the entry counts as new
    ''' until the report key is stamped on it. 時間 and 方法 are cleared, and 部屋名称 comes from the room
    ''' cache.
    ''' </summary>
    Public Function LoadData_予約状況(予約情報 As cデータ_予約情報, 対象年月日 As Date, Optional is入所 As Boolean = False) As Boolean
        Me.PK_事業所日報_入退所 = 0
        Me.FK_事業所日報 = 0
        Me.FK_利用者 = 予約情報.FK_利用者
        Me.FK_部屋コード = 予約情報.FK_部屋コード

        Dim 部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(予約情報.FK_部屋コード)
        Dim 利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(予約情報.FK_利用者)

        Me.氏名 = 予約情報.利用者名
        Me.時間 = ""
        Me.方法 = ""
        Me.部屋名称 = 部屋情報.部屋名称

        ' Unless is入所 says it is an admission, the booking is classed by its end date: a discharge
        ' when the end date equals the target date and an admission otherwise. 居場所_分類 takes the
        ' after-discharge status for discharges and the pre-admission status for admissions.
        If Not is入所 AndAlso 予約情報.終了日.ToShortDateString = 対象年月日.ToShortDateString Then
            '退所の場合
            Me.居場所_分類 = 利用者情報.TaisyoGoJokyo
            ' When the booking's _pIs利用はショートステイ is set, the _SS variant of the chosen category is
            ' used. For example, a short-stay booking ending on the target date, loaded with is入所
            ' False, becomes 退所_SS.
            If 予約情報._pIs利用はショートステイ Then
                Me.入退所区分 = en_入退所区分.退所_SS
            Else
                Me.入退所区分 = en_入退所区分.退所
            End If
        Else
            '入所の場合
            Me.居場所_分類 = 利用者情報.入所前の状況
            If 予約情報._pIs利用はショートステイ Then
                Me.入退所区分 = en_入退所区分.入所_SS
            Else
                Me.入退所区分 = en_入退所区分.入所
            End If
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        ' A new entry takes the next number for PK_事業所日報_入退所 from its own table.
        If isNew Then Me.PK_事業所日報_入退所 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, Me.SQL_TblName, "PK_事業所日報_入退所", True, "")
        Return True

    End Function
    ''' <summary>
    ''' A new entry clears its 更新キー and opens the recordset through SQL_検索_更新キー with a blank key. An
    ''' existing entry opens its row by 更新キー. Either way, the base SaveData_Ado is called only after
    ''' the recordset is open.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean
        If isNew Then Me.更新キー = ""
        If isNew Then
            adoObj.GetRs_Update(Me.SQL_TblName, SQL_検索_更新キー("", False))
        Else
            adoObj.GetRs_Update(Me.SQL_TblName, String.Format("[更新キー] = '{0}'", 更新キー))
        End If
        Return MyBase.SaveData_Ado(adoObj, isNew)
    End Function

End Class
