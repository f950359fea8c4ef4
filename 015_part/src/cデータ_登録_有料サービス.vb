' Represents one row of the paid-service charge table and keeps a shared in-memory cache of all
' rows, keyed by 課金コード. String-coded columns are exposed as enums, and per-month-length prices
' turn a partial month into a day count and an amount. Saving or deleting a record updates
' management info through mCashManager and then calls CreateCash, which pulls only rows changed
' since the newest cached update time. Find, SortedList, SortedArray and GetMax_SEQ番号 read that
' cache and never query the table, so they return only what CreateCash has already loaded. A rent
' entry with a fixed code can be built in memory by Create家賃データ.
Imports FCLib

Public Class cデータ_登録_有料サービス
    Inherits cデータ_基本

    Public ログ更新情報 As String
    Public 表示順SEQ番号 As Integer
    Public 課金コード As String
    Public 名称カナ As String
    Public 課金名称 As String
    Public 利用者請求書用課金名称 As String
    Public 有効フラグ As Boolean
    Public 無効理由 As String
    Public 課金単位 As String
    Public 対象_サービス種類 As String
    Public 一括作成情報 As String
    Public 前月から複写の対象とする As Boolean
    Public 回数を印刷しない As Boolean
    Public 料金計算単位 As String
    Public 日単位の翌月以降への一括複写対象とする As Boolean
    ''' <summary>
    ''' The four month-length prices start at Integer.MinValue rather than 0. The proration code
    ''' picks one of them by comparing the day number of a month's last day with 28, 29, 30 or 31.
    ''' </summary>
    Public 月単位_月末が28日のときの金額 As Integer = Integer.MinValue
    Public 月単位_月末が29日のときの金額 As Integer = Integer.MinValue
    Public 月単位_月末が30日のときの金額 As Integer = Integer.MinValue
    Public 月単位_月末が31日のときの金額 As Integer = Integer.MinValue
    Public 金額 As Integer
    Public 金額を表示しない As Boolean
    Public 初期値あり As Boolean
    Public デフォルト金額 As Integer
    Public 備考 As String
    Public 仕訳科目ID As String
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public ReadOnly Property _p利用者請求書用課金名称() As String
        Get
            ' Falls back to 課金名称 whenever the invoice-specific name is empty.
            If "" <> 利用者請求書用課金名称 Then Return 利用者請求書用課金名称
            Return 課金名称
        End Get
    End Property

    Public ReadOnly Property intサービス種類() As Integer
        Get
            Return fc.ToInt(対象_サービス種類, False)
        End Get
    End Property
    Public ReadOnly Property strサービス種類() As String
        Get
            ' Takes the first two characters of the stored service-type text, while intサービス種類
            ' converts the whole text with fc.ToInt.
            Return Left(対象_サービス種類, 2)
        End Get
    End Property

    Public Property _p課金単位() As en課金単位
        Get
            ' The column holds text such as "1.月単位". Only the value fc.ToInt reads from it matters
            ' here, so 1, 2 and 3 map to the enum and anything else gives 不明.
            If 1 = fc.ToInt(課金単位, False) Then Return cデータ_登録_有料サービス.en課金単位.月単位
            If 2 = fc.ToInt(課金単位, False) Then Return cデータ_登録_有料サービス.en課金単位.日単位
            If 3 = fc.ToInt(課金単位, False) Then Return cデータ_登録_有料サービス.en課金単位.随時
            Return en課金単位.不明
        End Get
        Set(ByVal Value As en課金単位)
            ' Writes the number, a dot and the enum name, matching what the getter reads back.
            ' Assigning 不明 matches no branch and leaves 課金単位 unchanged.
            If en課金単位.月単位 = Value Then 課金単位 = en課金単位.月単位 & "." & en課金単位.月単位.ToString()
            If en課金単位.日単位 = Value Then 課金単位 = en課金単位.日単位 & "." & en課金単位.日単位.ToString()
            If en課金単位.随時 = Value Then 課金単位 = en課金単位.随時 & "." & en課金単位.随時.ToString()
        End Set
    End Property
    Public Enum en課金単位 As Integer
        不明 = 0
        月単位 = 1
        日単位 = 2
        随時 = 3
    End Enum

    Public Enum en料金計算単位 As Integer
        不明 = 0
        固定
        指定
    End Enum

    Public Enum enサービス種類による絞込み As Integer
        全てが対象 = 0
        無指定のみ = 1
        入所のみ = 2
        ショートステイのみ = 3
        無指定と入所 = 4
        無指定とショートステイ = 5
        入所とショートステイ = 6
    End Enum

    Public Property _p料金計算単位() As en料金計算単位
        Get
            If 1 = fc.ToInt(料金計算単位, False) Then Return en料金計算単位.固定
            If 2 = fc.ToInt(料金計算単位, False) Then Return en料金計算単位.指定
            Return en料金計算単位.不明
        End Get
        Set(ByVal Value As en料金計算単位)
            ' Same "number.name" format as _p課金単位. Assigning 不明 leaves the field unchanged.
            If en料金計算単位.固定 = Value Then 料金計算単位 = en料金計算単位.固定 & "." & en料金計算単位.固定.ToString()
            If en料金計算単位.指定 = Value Then 料金計算単位 = en料金計算単位.指定 & "." & en料金計算単位.指定.ToString()
        End Set
    End Property


    ''' <summary>
    ''' Returns the number of billable days of a partial stay inside the base month (YYYYMM), or
    ''' Integer.MinValue when no proration applies. Proration applies only to monthly, fixed-price
    ''' services whose price for this month length is set, and only when the stay does not cover the
    ''' whole month.
    ''' </summary>
    Public Function _Get日割り日数(ByVal i基準年月YYYYMM As Integer, _
                                   ByVal i開始日 As Date, _
                                   ByVal i終了日 As Date) As Integer
        Dim i月末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i基準年月YYYYMM))
        If (_p課金単位 <> en課金単位.月単位) OrElse _
           (_p料金計算単位 <> en料金計算単位.固定) Then Return Integer.MinValue
        ' When the month length is outside 28–31, none of these checks runs and the date logic
        ' below still runs.
        If 28 = i月末 Then
            If mAdo.isNullInt(月単位_月末が28日のときの金額) Then Return Integer.MinValue
        ElseIf 29 = i月末 Then
            If mAdo.isNullInt(月単位_月末が29日のときの金額) Then Return Integer.MinValue
        ElseIf 30 = i月末 Then
            If mAdo.isNullInt(月単位_月末が30日のときの金額) Then Return Integer.MinValue
        ElseIf 31 = i月末 Then
            If mAdo.isNullInt(月単位_月末が31日のときの金額) Then Return Integer.MinValue
        End If

        Dim i開始日YM As Integer = fc.d日付関係.西暦YM_Int(i開始日)
        Dim i開始日D As Integer = fc.d日付関係.日付D_Int(i開始日)
        Dim i終了日YM As Integer = fc.d日付関係.西暦YM_Int(i終了日)
        Dim i終了日D As Integer = fc.d日付関係.日付D_Int(i終了日)

        ' Example for 202402 with a last day of 29: a 10th–20th stay in February gives 20-10+1 =
        ' 11. A 1st–29th stay covers the whole month and gives MinValue.
        If (i基準年月YYYYMM = i開始日YM) AndAlso _
           (i基準年月YYYYMM = i終了日YM) Then
            If (1 = i開始日D) AndAlso _
                (i月末 = i終了日D) Then Return Integer.MinValue
            Return i終了日D - i開始日D + 1

        ElseIf (i基準年月YYYYMM = i開始日YM) Then
            If 1 = i開始日D Then Return Integer.MinValue
            ' A stay starting on Feb 10 and ending in a later month gives 29-10+1 = 20 days.
            Return i月末 - i開始日D + 1
        ElseIf (i基準年月YYYYMM = i終了日YM) Then
            If (i月末 = i終了日D) Then Return Integer.MinValue
            ' A stay starting in an earlier month and ending on Feb 15 gives 15 days.
            Return i終了日D
        Else
            ' Neither end of the stay falls in the base month, so there is nothing to prorate.
            Return Integer.MinValue
        End If
    End Function

    ''' <summary>
    ''' Returns True when per-day proration cannot be used. That is the case when the service is not
    ''' monthly with a fixed price, or when all four month-length prices come out as 0 through
    ''' mAdo.Null2Int.
    ''' </summary>
    Public Function Is日割り単価_未設定() As Boolean
        If (_p課金単位 <> en課金単位.月単位) OrElse _
           (_p料金計算単位 <> en料金計算単位.固定) Then Return True
        If 0 = mAdo.Null2Int(月単位_月末が28日のときの金額) AndAlso _
           0 = mAdo.Null2Int(月単位_月末が29日のときの金額) AndAlso _
           0 = mAdo.Null2Int(月単位_月末が30日のときの金額) AndAlso _
           0 = mAdo.Null2Int(月単位_月末が31日のときの金額) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Returns the per-day price for the target date's month length multiplied by the day count.
    ''' For a 30-day month, a price of 100 and 12 days, the result is 1200.
    ''' </summary>
    Public Function _金額_日数調整後(ByVal i対象年月日 As Date, _
                                    ByVal i日割り日数 As Integer) As Integer
        ' Is日割り単価_未設定 already fails for any price mode other than 固定, so this branch runs only for
        ' monthly fixed-price services with a positive day count.
        If (_p課金単位 = en課金単位.月単位) AndAlso _
           (Not Is日割り単価_未設定()) AndAlso _
           (0 < i日割り日数) Then
            Dim i月末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(i対象年月日))
            Dim i単価 As Integer
            i単価 = 月単位_月末が28日のときの金額
            If (28 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価 * i日割り日数
            i単価 = 月単位_月末が29日のときの金額
            If (29 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価 * i日割り日数
            i単価 = 月単位_月末が30日のときの金額
            If (30 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価 * i日割り日数
            i単価 = 月単位_月末が31日のときの金額
            ' When the target month's length has no set price, control falls through to the plain
            ' 金額 at the end.
            If (31 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価 * i日割り日数
        ElseIf (_p課金単位 = en課金単位.月単位) AndAlso _
           (_p料金計算単位 = en料金計算単位.指定) AndAlso _
           (Not 初期値あり) Then
            Return 0
        End If

        Return 金額
    End Function
    ''' <summary>
    ''' Default (indexer) property. It returns the unmultiplied per-day price for the target date's
    ''' month length, or 金額 when proration is unavailable or that length has no set price.
    ''' </summary>
    Default Public ReadOnly Property _p日割り単価のための月別単価(ByVal i対象年月日 As Date) As Integer
        Get
            If (_p課金単位 = en課金単位.月単位) AndAlso _
               (Not Is日割り単価_未設定()) Then
                Dim i月末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.月末(i対象年月日))
                Dim i単価 As Integer
                i単価 = 月単位_月末が28日のときの金額
                If (28 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価
                i単価 = 月単位_月末が29日のときの金額
                If (29 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価
                i単価 = 月単位_月末が30日のときの金額
                If (30 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価
                i単価 = 月単位_月末が31日のときの金額
                If (31 = i月末) AndAlso (Not mAdo.isNullInt(i単価)) Then Return i単価
            End If
            Return 金額
        End Get
    End Property

    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "M_登録情報_居住サービス"
        End Get
    End Property

    ''' <summary>
    ''' Compares the charge code with the shared 家賃コード, so only records carrying that code count as
    ''' rent.
    ''' </summary>
    Public ReadOnly Property _Is家賃() As Boolean
        Get
            Return 家賃コード = 課金コード
        End Get
    End Property
    Public Shared ReadOnly Property 家賃コード() As String
        Get
            Return " "
        End Get
    End Property

    '--------------------------------------------------------------------------------------------------------
    '月額以外の特殊ケースを考慮しないデータ
    '--------------------------------------------------------------------------------------------------------
    Public Shared Function Make家賃キー(ByVal iFK_利用者 As String, _
                                        ByVal i対象年月日 As Date) As String
        ' Joins the user key, the first day of the target date's month and 家賃コード with underscores.
        ' Any two dates in the same month therefore produce the same key.
        Return iFK_利用者 & "_" & _
               fc.d日付関係.西暦YMD(fc.d日付関係.月初(i対象年月日)) & "_" & _
               家賃コード
    End Function
    ''' <summary>
    ''' Builds the rent entry in memory only. Nothing here saves it or adds it to the cache.
    ''' </summary>
    Public Shared Function Create家賃データ() As cデータ_登録_有料サービス
        Dim i家賃データ As New cデータ_登録_有料サービス
        With i家賃データ
            .有効フラグ = True
            .課金コード = cデータ_登録_有料サービス.家賃コード
            .課金名称 = "家賃"
            .課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 & "." & cデータ_登録_有料サービス.en課金単位.月単位.ToString()
            .料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.指定 & "." & cデータ_登録_有料サービス.en料金計算単位.指定.ToString()
            .初期値あり = False
            .金額 = 0
        End With
        Return i家賃データ
    End Function


    Public Sub New()
        ' Uses the same table-name literal that _TBL名 returns.
        Me.New(Nothing, "M_登録情報_居住サービス")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' The base constructor runs first with the item list and table name. These two field names
        ' are then passed to ModifyList.
        ModifyList("表示順SEQ番号")
        ModifyList("一括作成情報")
    End Sub

    ''' <summary>
    ''' Re-enables the record after the base clear, so a cleared record passes the 有効フラグ filter in
    ''' SortedList and SortedArray.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()

        有効フラグ = True
    End Sub
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim ret As Boolean = MyBase.LoadData_Ado(adoObj)

        Return ret
    End Function

    ''' <summary>
    ''' Always False, and oMsgInf is left untouched.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean

        Return False
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, _
                                           Optional ByVal isNew As Boolean = False) As Boolean
        ' The next display order comes from the cache, not the table. With an empty cache
        ' GetMax_SEQ番号 returns -1, so the first record gets 0.
        If isNew Then
            表示順SEQ番号 = cデータ_登録_有料サービス.GetMax_SEQ番号 + 1
        End If

        ' Management info and the cache are refreshed only after the base save succeeds. A failed
        ' save returns False with both left as they were.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        mCashManager.Update管理情報_有料サービス情報(adoObj)
        ' Passing True makes CreateCash use ">=", so rows stamped with the newest cached update
        ' time are read again as well.
        cデータ_登録_有料サービス.CreateCash(True)
        Return True
    End Function

    ''' <summary>
    ''' Mirrors SaveData_Ado: after a successful base delete, management info is updated and the
    ''' cache reloaded.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        mCashManager.Update管理情報_有料サービス情報(adoObj)
        cデータ_登録_有料サービス.CreateCash(True)
        Return True
    End Function

    ''' <summary>
    ''' Cache wrapper that keys by 課金コード and sorts by display order.
    ''' </summary>
    Private Class cCashData_有料サービス
        Inherits cCashData
        Public Overrides ReadOnly Property Key() As String
            Get
                Return CType(mData, cデータ_登録_有料サービス).課金コード
            End Get
        End Property

        Public Overrides ReadOnly Property SortKey_固有() As String
            Get
                ' Zero-pads to four digits so string order follows numeric order for 0–9999: 7
                ' becomes "0007", which sorts before "0012".
                Return Format( _
                        CType(mData, cデータ_登録_有料サービス).表示順SEQ番号, _
                        "0000")
            End Get
        End Property

        Public Overrides ReadOnly Property SortKey_フリガナ() As String
            Get
                ' Every record shares the same phonetic sort key.
                Return ""
            End Get
        End Property
    End Class

    Private Shared mCashList As New cCashList

    '--------------------------------------------------------------------------------------------------------
    'Aoコントロール（主にAo_FormView）から利用するスタティックな関数
    '--------------------------------------------------------------------------------------------------------
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}
    ''' <summary>
    ''' Incremental cache refresh. It reads only rows whose update time is after the newest cached
    ''' one, or equal to it when is最終更新日時も読み込む is True.
    ''' </summary>
    Public Shared Sub CreateCash(Optional ByVal is最終更新日時も読み込む As Boolean = False)
        Dim adoObj As cAdo = fc.AdoObj_Seq
        ' The c登録_保険外サービス画面_居住 client always reads through the update connection. Other clients
        ' use the sequential connection and skip the whole refresh while cAdo.Isロック中 is set.
        If TypeOf Run.クライアントClass Is c登録_保険外サービス画面_居住 Then
            adoObj = fc.AdoObj_Upd
        ElseIf cAdo.Isロック中 Then
            Return
        End If

        Dim isKey読込対象 As String = ">"
        If is最終更新日時も読み込む Then isKey読込対象 = ">="
        With adoObj
            .GetRs(String.Format( _
                   "Select * From [{0}] Where [レコード更新情報] {1} '{2}'", _
                   cデータ_登録_有料サービス._TBL名, _
                   isKey読込対象, _
                   fc.d日付関係.__西暦YYYY_MM_DD_HH_MM_SS_内部用( _
                        mCashList.Get最新更新日)))
            Dim isSelect読込対象 As String
            Dim isSelect現在の一覧表示中 As String
            Dim iCashData As cCashData
            Dim iCashData_有料サービス As cCashData_有料サービス
            Dim i有料サービス As cデータ_登録_有料サービス
            Do While (Not .EOF)
                ' A row with deletion info removes the cached entry with the same charge code. The
                ' search walks the full unfiltered list and stops at the first match.
                If "" <> .GetString("レコード削除情報") Then
                    isSelect読込対象 = .GetString("課金コード")

                    '----------------------------------------------------------------
                    '既に読み込まれている該当データを削除する
                    '----------------------------------------------------------------
                    For Each iCashData In mCashList.Sort_固有( _
                            cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
                        isSelect現在の一覧表示中 = _
                            CType(iCashData.mData, cデータ_登録_有料サービス).課金コード
                        If isSelect読込対象 = isSelect現在の一覧表示中 Then
                            mCashList.Del(isSelect読込対象)
                            Exit For
                        End If
                    Next
                Else
                    ' Any other row is loaded into a new record object and added to the cache,
                    ' with True passed to Add.
                    iCashData_有料サービス = New cCashData_有料サービス()
                    i有料サービス = New cデータ_登録_有料サービス()
                    iCashData_有料サービス.mData = i有料サービス
                    i有料サービス.LoadData_Ado(adoObj)
                    mCashList.Add(iCashData_有料サービス, True)
                End If
                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Scans every cached entry regardless of service type or 有効フラグ, starting from -1.
    ''' </summary>
    Public Shared Function GetMax_SEQ番号() As Integer
        GetMax_SEQ番号 = -1
        Dim iCashData As cCashData
        For Each iCashData In mCashList.Sort_固有( _
                cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
            GetMax_SEQ番号 = Math.Max(GetMax_SEQ番号, CType(iCashData.mData, cデータ_登録_有料サービス).表示順SEQ番号)
        Next
        Return GetMax_SEQ番号
    End Function

    Public Shared Function Get最終更新日() As Date
        Return mCashList.Get最新更新日
    End Function
    Public Shared Sub ReNumbering()

    End Sub

    '---------------------------------------------------------------------------------------
    '基本的なSortedListの並びを利用するもの
    '---------------------------------------------------------------------------------------
    Public Shared Function Find(ByVal iKey As String) As cデータ_登録_有料サービス
        Dim i有料サービス As cCashData = _
                mCashList.Find(iKey)
        If (i有料サービス Is Nothing) Then
            Return New cデータ_登録_有料サービス
        Else
            Return CType(i有料サービス.mData, cデータ_登録_有料サービス)
        End If
    End Function

    Public Shared Function SortedList(ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み, _
                                      Optional ByVal is無効も対象とする As Boolean = False) As List(Of cデータ_登録_有料サービス)
        Dim o有料サービス一覧 As New List(Of cデータ_登録_有料サービス)
        Dim iCashData As cCashData
        ' Keeps the cache's display order and drops records with 有効フラグ False unless is無効も対象とする is
        ' set.
        For Each iCashData In mCashList.Sort_固有(iサービス種類による絞り込み条件)
            If CType(iCashData.mData, cデータ_登録_有料サービス).有効フラグ OrElse _
               is無効も対象とする Then
                o有料サービス一覧.Add(CType(iCashData.mData, cデータ_登録_有料サービス))
            End If
        Next
        Return o有料サービス一覧
    End Function

    Public Shared Function SortedArray(ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み, _
                                       Optional ByVal is無効も対象とする As Boolean = False) As cデータ_登録_有料サービス()
        Dim i有料サービスCashList As List(Of cCashData) = mCashList.Sort_固有(iサービス種類による絞り込み条件)
        Dim o有料サービス一覧() As cデータ_登録_有料サービス = _
            New cデータ_登録_有料サービス(i有料サービスCashList.Count - 1) {}
        Dim numberIndex As Integer = -1
        Dim i As Integer
        For i = 0 To i有料サービスCashList.Count - 1
            If CType(i有料サービスCashList(i).mData, cデータ_登録_有料サービス).有効フラグ OrElse _
               is無効も対象とする Then
                numberIndex += 1
                o有料サービス一覧(numberIndex) = CType(i有料サービスCashList(i).mData, cデータ_登録_有料サービス)
            End If
        Next
        ReDim Preserve o有料サービス一覧(numberIndex)
        Return o有料サービス一覧
    End Function

    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' The list starts as an empty array whose UBound is -1, so reflection runs only on
            ' first use.
            If 0 > UBound(mPublicFieldList) Then
                mPublicFieldList = New cデータ_登録_有料サービス().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Copies every field in MyPublicFieldList from iOrgデータ onto this instance, then copies 更新キー
    ''' separately.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As cデータ_登録_有料サービス)
        Dim iProperty As System.Reflection.FieldInfo
        For Each iProperty In cデータ_登録_有料サービス.MyPublicFieldList
            iProperty.SetValue(Me, iProperty.GetValue(iOrgデータ))
        Next
        更新キー = iOrgデータ.更新キー
    End Sub
End Class
