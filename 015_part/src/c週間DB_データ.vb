' Holds one weekly care-plan schedule row and moves it between the database, other schedule
' objects and billing data. LoadData_Ado and SaveData_Ado map fields to columns by reflection over
' a shared field list that is filled on first use. After loading, set開始終了日時 pins the times to a
' fixed day. The Equals_スケジュール一致 overloads and is対象XXフィールド更新 decide whether two schedules match.
' 週間DBリストのマージ uses them to fold an edited list back into the in-memory list. Read-only properties
' classify the row by service type and look up display names through mCashManager.
Imports FCLib

Public Class c週間DB_データ

    Public 更新キー As String '一覧画面の更新キー
    Public PK_プラン_居宅週間 As String
    Public FK_プラン_メイン As String
    Public FK_利用者 As String
    Public サービス開始日時 As Date
    Public サービス終了日時 As Date
    Public 対象_曜日 As String
    Public 対象_サービス種類 As String
    Public 対象_サービスコード As String
    Public 対象_FK_サービス事業者 As String
    Public 対象_11_介護内容区分 As String
    Public 対象_11_３級ヘルパ As String
    Public 対象_11_二人訪問 As String
    Public 対象_11_事業所加算 As String
    Public 対象_12_介護職員３人 As String
    Public 対象_12_清拭又は部分浴 As String
    Public 対象_13_資格者区分 As String
    Public 対象_13_月１回_緊急時訪問 As String
    Public 対象_13_月１回_特別管理 As String
    Public 対象_14_リハ２マネジメント As String
    Public 対象_14_短期集中 As String
    Public 対象_14_月単位_退院日 As Date
    Public 対象_通所_入浴 As String
    Public 対象_15_機能訓練 As String
    Public 対象_通所_若年性認知症ケア As String
    Public 対象_通所_栄養改善サービス As String
    Public 対象_通所_口腔機能向上 As String
    Public 対象_通所_大規模事業所減算 As String
    Public 対象_通所_定員超過 As String
    Public 対象_通所_日常生活上の世話 As String
    Public 対象_16_月１回_訪問指導 As String
    Public 対象_16_個別リハ As String
    Public 対象_16_短期集中 As String
    Public 対象_16_月単位_退院日 As Date
    Public 対象_61_月１回_訪問介護費区分 As String
    Public 対象_62_介護職員２人 As String
    Public 対象_63_月１回_緊急時訪問 As String
    Public 対象_63_月１回_特別管理 As String
    Public 対象_64_リハビリ管理 As String
    Public 対象_64_集中リハビリ As String
    Public 対象_64_月単位_退院日 As Date
    Public 対象_6X_運動器機能 As String
    Public 対象_6X_栄養改善 As String
    Public 対象_6X_口腔機能向上 As String
    Public 対象_65_アクティビティ As String
    Public 対象_6X_事業所評価 As String
    Public 対象_6X_月１回_減算指定 As String
    Public 対象_72_入浴 As String
    Public 対象_72_機能訓練 As String
    Public 対象_72_栄養改善サービス As String
    Public 対象_72_口腔機能向上 As String
    Public 対象_74_入浴 As String
    Public 対象_74_機能訓練 As String
    Public 対象_74_栄養改善サービス As String
    Public 対象_74_口腔機能向上 As String
    Public 対象_71_夜間訪問_介護費区分 As String
    Public 対象_71_夜間訪問_サービス区分 As String
    Public 対象_7X_小規模多機能_サービス種別 As String
    Public 対象_7X_月１回_減算指定 As String
    Public 対象_3X_療養管理_資格者区分 As String
    Public 対象_3X_療養管理_指導費区分 As String
    Public 対象_3X_療養管理_がん患者 As String
    Public 対象_3X_療養管理_薬剤の指導 As String
    Public 対象_3X_療養管理_情報未提供減算 As String
    Public 対象_99_保険外コード As String
    Public 対象_99_時間指定区分 As String
    Public 対象_99_サービス単位 As String
    Public 対象_99_時間重複チェック As String
    Public 対象_99_情報1 As String
    Public 対象_99_情報2 As String
    Public 対象_99_情報3 As String
    Public HA_ヘルパー１ｉｄ As String
    Public HA_ヘルパー１氏名 As String
    Public HA_ヘルパー２ｉｄ As String
    Public HA_ヘルパー２氏名 As String
    Public HA_割当メッセージ As String
    Public HA_割当済みフラグ As String
    ''' <summary>
    ''' Set to True by LoadData_Ado and copied from the source by Clone, where its negation becomes
    ''' Is新規スケジュール.
    ''' </summary>
    Private mIsLoad_Ado As Boolean = False
    Private mIs新規スケジュール As Boolean
    Private mIsSelected As Boolean = False

#Region "クラスプール(ClsClass)"
    ''' <summary>
    ''' Shared by every instance and empty until the first LoadData_Ado, Clone, IsUpdate or
    ''' SaveData_Ado call fills it from mClassPool. UBound of the empty array is -1, which is the
    ''' test those methods use.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
#End Region


    Public Property IsLoad As Boolean
        Get
            Return mIsLoad_Ado
        End Get
        Set(value As Boolean)
            mIsLoad_Ado = value
        End Set
    End Property

    ReadOnly Property New_PK_居宅週間(riyosyaSimei As String) As String
        Get
            ' Mid keeps at most the first 8 characters of the name, and a shorter name is used
            ' whole. Unlike SaveData_Ado, no GUID suffix is added, so the same plan and name
            ' always give the same value.
            Dim rc As String = FK_プラン_メイン + "_" + Mid(riyosyaSimei, 1, 8)
            Return rc
        End Get
    End Property

    Public Property Is新規スケジュール As Boolean
        Get
            Return mIs新規スケジュール
        End Get
        Set(value As Boolean)
            mIs新規スケジュール = value
        End Set
    End Property

    Public Property Is選択中 As Boolean
        Get
            Return mIsSelected
        End Get
        Set(value As Boolean)
            mIsSelected = value
        End Set
    End Property

    ReadOnly Property Is通院乗降 As Boolean
        Get
            Dim rc As Boolean = False
            ' Same rule that set開始終了日時 uses to copy the start time into the end time.
            If fc.ToInt(対象_サービス種類) = 11 And Mid(対象_11_介護内容区分, 1, 1) = "2" Then rc = True
            Return rc
        End Get
    End Property


    ReadOnly Property Is小規模多機能_期間あり_スケジュール As Boolean
        Get
            Dim rc As Boolean = False
            ' Only these two service type values qualify, and only when the 種別 text starts with
            ' "3".
            If (fc.ToInt(対象_サービス種類) = 73) Or (fc.ToInt(対象_サービス種類) = 75) Then
                If Mid(対象_7X_小規模多機能_サービス種別, 1, 1) = "3" Then
                    rc = True
                End If
            End If
            Return rc
        End Get
    End Property


    ReadOnly Property Is夜間訪問_期間あり_スケジュール As Boolean
        Get
            Dim rc As Boolean = False
            ' Needs both the service type value 71 and the exact code "1111"; any other code, even
            ' under type 71, gives False.
            If fc.ToInt(対象_サービス種類) = 71 And
                    対象_サービスコード = "1111" Then
                rc = True
            End If
            Return rc
        End Get

    End Property
    ReadOnly Property サービスコード名称 As String
        Get
            ' An empty code returns "" without calling the master lookup.
            If 対象_サービスコード = "" Then Return ""
            ' The key is the fc.ToInt result of the service type followed by the code text. For
            ' example, 11 and "1111" give "111111". The name is looked up as of fc.d日付関係.当日, not
            ' as of the schedule's own dates.
            Dim key As String = fc.ToInt(対象_サービス種類) & 対象_サービスコード
            Dim name As String = ""
            Dim tani As Int32 = 0
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.当日, key, name, tani)
            Return name
        End Get
    End Property


    ReadOnly Property サービス事業所名 As String
        Get
            ' An empty provider key returns "" before the cache lookup is attempted.
            If "" = 対象_FK_サービス事業者 Then Return ""
            Dim data = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
            Return data.GetKobetuMeisyo(fc.ToInt(対象_サービス種類))
        End Get
    End Property

    ReadOnly Property サービス事業所Tel As String
        Get
            If "" = 対象_FK_サービス事業者 Then Return ""
            Dim data = mCashManager.Get_サービス事業所情報_PK_Key(対象_FK_サービス事業者)
            Return data.TEL
        End Get
    End Property

    ReadOnly Property 保険外サービス名称 As String
        Get
            ' Unlike the provider properties, there is no empty-code guard here; the cache is
            ' queried with whatever code is set.
            Dim data = mCashManager.Get保険外サービス情報(対象_99_保険外コード)
            Return data.課金名称
        End Get
    End Property

    ReadOnly Property aDebugデータ内容 As String
        Get
            Dim rc As String = ""
            rc += 対象_FK_サービス事業者
            rc += " "
            rc += 対象_曜日
            rc += " "
            ' A space is added both before and inside this append, so two spaces separate the
            ' weekday from the start time.
            rc += " " + fc.d日付関係.時間HM(サービス開始日時)
            rc += "～"
            rc += " " + fc.d日付関係.時間HM(サービス終了日時)
            rc += " "
            rc += Mid(対象_サービス種類, 1, 2)
            rc += 対象_サービスコード
            rc += " "
            rc += FK_プラン_メイン
            Return rc
        End Get
    End Property
    ReadOnly Property a更新キー As String
        Get
            Return 更新キー
        End Get
    End Property

    Public Sub Clearヘルパーアサイン情報()
        With Me
            .HA_ヘルパー１ｉｄ = ""
            .HA_ヘルパー１氏名 = ""
            .HA_ヘルパー２ｉｄ = ""
            .HA_ヘルパー２氏名 = ""
            .HA_割当メッセージ = ""
            .HA_割当済みフラグ = ""
        End With
    End Sub
    ''' <summary>
    ''' 指定された週間スケジュールを取得するSQLを作成する
    ''' </summary>
    ''' <param name="iFK_利用者"></param>
    ''' <param name="i年月"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function MakeSQL_週間スケジュール(iFK_利用者 As String, i年月 As Int32, iその他条件 As String) As String
        Dim rc As String

        ' The monthly row must be undeleted and must belong to the given user and target month.
        ' iその他条件 is placed right after [ケアプラン_状態], so the caller must pass the operator and value
        ' as well. The extra WHERE text from mAdo.AdoMakeSqlWhere for alias W follows it.
        Dim temp = "Select * From [{0}] W " &
                   "Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[PK_プラン_メイン] = W.[FK_プラン_メイン] " &
                              "And M.[FK_利用者] = '{2}' And M.[ケアプラン_対象年月] = '{3}' " &
                              "And [ケアプラン_状態] {4} {5}"
        rc = String.Format(temp, "T_予定管理_居宅週間", "T_予定管理_月単位情報", QuoteSqlText(iFK_利用者), i年月, iその他条件, mAdo.AdoMakeSqlWhere("W", True))
        Return rc

    End Function

    ''' <summary>
    ''' Doubles each single quote, so O'Brien becomes O''Brien inside a quoted SQL literal. Nothing
    ''' is returned unchanged.
    ''' </summary>
    Private Shared Function QuoteSqlText(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    Public Sub LoadData_Ado(adoObj As cAdo)
        Dim SyncObj = Me.GetType
        ' The shared list is filled here only on first use, so later calls on any instance reuse
        ' it.
        If Microsoft.VisualBasic.UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(SyncObj)

        mIsLoad_Ado = True
        For Each fld As System.Reflection.FieldInfo In mPublicFieldList
            Dim fld1 = fld

            ' Each field name is converted to its column name, and the value is read with the
            ' getter that matches the field's type. Fields of other types are left untouched.
            Dim colName1 = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.ClsClass名称_to_Ado, fld1.Name)
            If fld1.FieldType.Name = "String" Then
                fld1.SetValue(Me, adoObj.GetString(colName1))
            ElseIf fld1.FieldType.Name = "Int32" Then
                fld1.SetValue(Me, adoObj.GetInt(colName1))
            ElseIf fld1.FieldType.Name = "DateTime" Then
                fld1.SetValue(Me, adoObj.GetDate(colName1))
            End If
        Next
        ' Runs after all fields are set, because it rewrites both time fields in place.
        set開始終了日時()
    End Sub

    Private Sub set開始終了日時()
        ' Only the time of day is kept, and it is pinned to this fixed date, so loaded schedules
        ' compare by time alone.
        Const day As String = "2099-01-01 "
        Dim hms As String
        hms = fc.d日付関係.時間HM(Me.サービス開始日時)
        Me.サービス開始日時 = DateJp.CDate(day & hms)
        If fc.ToInt(Me.対象_サービス種類) = 11 AndAlso Mid(Me.対象_11_介護内容区分, 1, 1) = "2" Then
            '通院乗降の場合は、終了にも開始時刻をセットする
            Me.サービス終了日時 = Me.サービス開始日時
        Else
            hms = fc.d日付関係.時間HM(Me.サービス終了日時)
            Me.サービス終了日時 = DateJp.CDate(day & hms)
            ' Handles schedules that cross midnight. A 22:00 start and 06:00 end become 2099-01-01
            ' 22:00 and 2099-01-01 06:00. Since start is later than end, the end is rebuilt on the
            ' next day, 2099-01-02 06:00.
            If Me.サービス開始日時 > Me.サービス終了日時 Then
                '日を跨ぐ場合、終了を次の日付にする
                Dim baseDate = DateJp.CDate("2099-01-01")
                Dim d終了 As String = fc.d日付関係.西暦YMD(DateSerial(Year(baseDate), Month(baseDate), fc.d日付関係.日付D_Int(baseDate) + 1))
                Me.サービス終了日時 = DateJp.CDate(d終了 & " " & hms)
            End If
        End If

    End Sub

    ''' <summary>
    '''     i計画書スケジュール = i計画書スケジュール で呼ぶとフィールドのコピーだけ
    ''' </summary>
    ''' <param name="fromスケジュール"></param>
    ''' <remarks></remarks>
    Public Sub Clone(ByRef fromスケジュール As c週間DB_データ)
        Dim SyncObj = Me.GetType
        If Microsoft.VisualBasic.UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(SyncObj)

        For Each fld As System.Reflection.FieldInfo In mPublicFieldList
            Dim fld1 = fld
            ' Copies every field in the shared list from the source by reflection. The identifying
            ' fields are then overridden below.
            fld1.SetValue(Me, fld1.GetValue(fromスケジュール))
        Next
        With Me
            ' The copy always gets a fresh update key, so it never shares an identity with its
            ' source in the list screen.
            .更新キー = Guid.NewGuid.ToString
            .mIsLoad_Ado = fromスケジュール.IsLoad
            .Is新規スケジュール = Not (.mIsLoad_Ado)
        End With
    End Sub
    ''' <summary>
    ''' 呼び元の課題に対する計画書を元に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Clone(ByRef from計画書スケジュール As c週間DB_計画書)
        ' Copies only the listed fields, and every other field keeps its current value. The three
        ' 11_ flags are reset to fixed defaults instead of being copied.
        With from計画書スケジュール
            Me.更新キー = .更新キー
            Me.FK_利用者 = .FK_利用者
            Me.サービス開始日時 = .サービス開始日時
            Me.サービス終了日時 = .サービス終了日時
            Me.対象_曜日 = .対象_曜日
            Me.対象_サービス種類 = .対象_サービス種類
            Me.対象_11_介護内容区分 = .対象_11_介護内容区分
            Me.対象_11_３級ヘルパ = "N.非該当"
            Me.対象_11_二人訪問 = "N.非該当"
            Me.対象_11_事業所加算 = "1.なし"
        End With
    End Sub
    ''' <summary>
    ''' 週間スケジュール同士が同じデータかを判定する
    ''' </summary>
    ''' <param name="targetData"></param>
    ''' <param name="is曜日は無視する"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Equals_スケジュール一致(targetData As c週間DB_データ, Optional is曜日は無視する As Boolean = False) As Boolean

        With targetData

            Dim rc As Boolean = True
            ' The 通院乗降 test reads the compared schedule, not Me. When it is true, end times are
            ' not compared, because set開始終了日時 makes the end equal the start for that case.
            If .Is通院乗降 = False Then
                If fc.d日付関係.時間HM(Me.サービス終了日時) <> fc.d日付関係.時間HM(.サービス終了日時) Then rc = False '通院乗降以外は終了時間一致をチェック
            End If
            If Not is曜日は無視する AndAlso Me.対象_曜日 <> .対象_曜日 Then rc = False '曜日を一致をチェック

            Dim w_サービスコード = 対象_サービスコード
            Dim rcサービスコード As String = .対象_サービスコード
            ' When the compared schedule has service type 15, Me's code takes its first character
            ' from the other code. Me "1111" and other "2111" give "2" & "111" = "2111", which
            ' matches.
            If 15 = fc.ToInt(.対象_サービス種類) Then
                '共同支援の場合は、比較時に通常訪問介護時と同じにする
                w_サービスコード = Mid(rcサービスコード, 1, 1) & Mid(w_サービスコード, 2)
            End If

            ' Everything must agree: service type after fc.ToInt, start time, adjusted code and
            ' provider key. The earlier end-time and weekday results also count.
            If rc AndAlso
                fc.ToInt(Me.対象_サービス種類) = fc.ToInt(.対象_サービス種類) AndAlso
                fc.d日付関係.時間HM(Me.サービス開始日時) = fc.d日付関係.時間HM(.サービス開始日時) AndAlso
                w_サービスコード = rcサービスコード AndAlso
                Me.対象_FK_サービス事業者 = .対象_FK_サービス事業者 Then
                Return True
            Else
                Return False
            End If

        End With

    End Function
    ''' <summary>
    ''' 月間スケジュール明細行と、請求マスターデータが同じデータかを判定する
    ''' </summary>
    ''' <param name="i請求_基本Data"></param>
    ''' <param name="is曜日は無視する"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Equals_スケジュール一致(i請求_基本Data As c請求_基本, Optional is曜日は無視する As Boolean = False) As Boolean

        With i請求_基本Data

            '曜日を取りまとめる
            Dim ソートList = ""
            ' Builds a string of distinct first characters of the weekday names for each day 1–31
            ' whose サービス日(0, i) is above zero. These days are taken within the month of the
            ' billing start date.
            For i As Int32 = 1 To 31    '1～31日分ループ
                If .日付リスト.サービス日(0, i) > 0 Then
                    Dim w = Mid(fc.d日付関係.曜日_String(DateSerial(Year(.サービス開始_日時), Month(.サービス開始_日時), i)), 1, 1) '曜日取得（月～日）
                    If w <> "" Then
                        If InStr(ソートList, w) = 0 Then    '重複をのぞく
                            ソートList &= w
                        End If
                    End If
                End If
            Next

            Dim rc As Boolean = True
            If .Is通院乗降 = False Then
                If fc.d日付関係.時間HM(Me.サービス終了日時) <> fc.d日付関係.時間HM(.サービス終了_日時) Then rc = False '通院乗降以外は終了時間一致をチェック
            End If
            ' The weekday check passes when the first character of this row's weekday appears
            ' anywhere in the collected list.
            If InStr(ソートList, Mid(対象_曜日, 1, 1)) = 0 Then rc = False '曜日を一致をチェック

            Dim w_サービスコード = 対象_サービスコード
            Dim rcサービスコード As String = .サービスコード
            If 15 = fc.ToInt(.サービス種類) Then
                '共同支援の場合は、比較時に通常訪問介護時と同じにする
                w_サービスコード = Mid(rcサービスコード, 1, 1) & Mid(w_サービスコード, 2)
            End If

            ' Same final conditions as the other overload, using the billing record's type, start
            ' time, code and FK_事業所.
            If rc AndAlso
                fc.ToInt(Me.対象_サービス種類) = fc.ToInt(.サービス種類) AndAlso
                fc.d日付関係.時間HM(Me.サービス開始日時) = fc.d日付関係.時間HM(.サービス開始_日時) AndAlso
                w_サービスコード = rcサービスコード AndAlso
                Me.対象_FK_サービス事業者 = .FK_事業所 Then
                Return True
            Else
                Return False
            End If

        End With


    End Function

    ''' <summary>
    ''' Returns True at the first field in the shared list whose values differ. Two Nothing values
    ''' count as equal, and Nothing against any value counts as different. Non-null values are
    ''' compared by ToString, so dates compare by their text form.
    ''' </summary>
    Public Function IsUpdate(ByRef i比較データ As c週間DB_データ) As Boolean
        Dim SyncObj = Me.GetType
        If Microsoft.VisualBasic.UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(SyncObj)
        For Each fld1 As System.Reflection.FieldInfo In mPublicFieldList
            With fld1
                If .GetValue(Me) Is Nothing AndAlso .GetValue(i比較データ) Is Nothing Then
                ElseIf .GetValue(Me) Is Nothing Then
                    Return True
                ElseIf .GetValue(i比較データ) Is Nothing Then
                    Return True
                ElseIf .GetValue(Me).ToString <> .GetValue(i比較データ).ToString Then
                    Return True
                End If
            End With
        Next
        Return False
    End Function
    ''' <summary>
    ''' Only fields whose names start with "対象" are compared. Nothing is treated as "". This method
    ''' does not fill the shared list itself; in the merge, the preceding Clone call has already
    ''' done so.
    ''' </summary>
    Private Function is対象XXフィールド更新(ByRef i比較データ As c週間DB_データ) As Boolean

        For Each fld As System.Reflection.FieldInfo In mPublicFieldList
            With fld
                If Mid(.Name, 1, 2) <> "対象" Then Continue For
                Dim tMotoVal As String = ""
                Dim tHikakuVal As String = ""
                If .GetValue(Me) IsNot Nothing Then
                    tMotoVal = .GetValue(Me).ToString
                End If
                If .GetValue(i比較データ) IsNot Nothing Then
                    tHikakuVal = .GetValue(i比較データ).ToString
                End If
                ' Both sides go through fc.ToInt before comparing, as in the other service-type
                ' checks, so text differences that fc.ToInt drops are not counted as changes.
                If .Name = "対象_サービス種類" Then
                    tMotoVal = fc.ToInt(tMotoVal)
                    tHikakuVal = fc.ToInt(tHikakuVal)
                End If
                If tMotoVal <> tHikakuVal Then Return True
            End With
        Next
        Return False
    End Function
    ''' <summary>
    ''' 変更を元に、週間スケジュールリストをマージする
    ''' </summary>
    ''' <param name="i変更前の参考データ"></param>
    ''' <param name="i変更後の曜日リスト"></param>
    ''' <param name="iOrg週間DBリスト">週間スケジュールのメモリ上のデータ</param>
    ''' <param name="iNew週間DBリスト">内容の変更された週間スケジュールのリスト</param>
    ''' <remarks></remarks>
    Public Shared Sub 週間DBリストのマージ(i変更前の参考データ As c週間DB_データ, i変更後の曜日リスト As List(Of String), ByRef iOrg週間DBリスト As List(Of c週間DB_データ), ByRef iNew週間DBリスト As List(Of c週間DB_データ))
        'iNew週間DBリスト を iOrg週間DBリスト に統合します

        '変更後に居ない週間スケジュールを取り除く
        Dim 削除リスト As New List(Of c週間DB_データ)
        '新規追加された週間スケジュール
        Dim NEWリスト As New List(Of c週間DB_データ)

        ' Each original item is first tested against the reference data placed on each new
        ' weekday. Items that match on some weekday are then compared with the edited item for
        ' that same weekday.
        For Each org曜日アイテム As c週間DB_データ In iOrg週間DBリスト
            Dim b一致曜日あり As Boolean = False
            '変更後の曜日で作成する
            Dim 比較用データ As New c週間DB_データ
            比較用データ.Clone(i変更前の参考データ)
            For Each n曜日 As String In i変更後の曜日リスト
                ' A one-character weekday gets "曜日" appended, so "月" becomes "月曜日" and matches the
                ' stored form.
                If n曜日.Length = 1 Then n曜日 &= "曜日"
                比較用データ.対象_曜日 = n曜日
                If org曜日アイテム.Equals_スケジュール一致(比較用データ) Then
                    b一致曜日あり = True
                    Exit For
                End If
            Next
            If b一致曜日あり Then
                'スケジュール一致

                For Each new曜日アイテム As c週間DB_データ In iNew週間DBリスト
                    ' Only the first new item with the same weekday is examined. The Exit For
                    ' below stops the search, whether or not it matched.
                    If new曜日アイテム.対象_曜日 = org曜日アイテム.対象_曜日 Then
                        'new曜日アイテム の、曜日、開始時間が、org曜日アイテムと一致するか
                        If org曜日アイテム.Equals_スケジュール一致(new曜日アイテム) AndAlso
                            org曜日アイテム.is対象XXフィールド更新(new曜日アイテム) = False Then

                            ' An unchanged match is recorded so it can be dropped from the new
                            ' list, leaving the original in place.
                            NEWリスト.Add(new曜日アイテム)
                        Else
                            削除リスト.Add(org曜日アイテム)    '一致するデータなし：元アイテムを削除リストへ
                        End If
                        Exit For
                    End If
                Next
            Else
                ' An original item on no new weekday is removed only if it is the reference item
                ' itself, identified by 更新キー. Other items stay.
                If (i変更前の参考データ.更新キー = org曜日アイテム.更新キー) Then
                    削除リスト.Add(org曜日アイテム)
                End If
            End If
        Next

        '元リストの不要データを削除
        For Each d As c週間DB_データ In 削除リスト
            ' Removals happen after the loop because the list cannot be changed while it is being
            ' enumerated.
            iOrg週間DBリスト.Remove(d)
        Next
        '変更のないデータを新規リストから削除
        For Each d As c週間DB_データ In NEWリスト
            iNew週間DBリスト.Remove(d)
        Next
        '居宅計画と無関係な情報を消す
        For Each d As c週間DB_データ In iNew週間DBリスト
            ' Clearing the key lets SaveData_Ado create a new one. The plan and user keys come
            ' from the reference data, so each added item is tied to that plan.
            d.PK_プラン_居宅週間 = ""
            d.FK_プラン_メイン = i変更前の参考データ.FK_プラン_メイン
            d.FK_利用者 = i変更前の参考データ.FK_利用者
            iOrg週間DBリスト.Add(d)
        Next
    End Sub


    Public Sub SaveData_Ado(adoObj As cAdo)

        ' Both keys are required, since the new primary key and the user lookup below depend on
        ' them.
        fc._Assert(FK_利用者 <> "", "FK_利用者が未設定")
        fc._Assert(FK_プラン_メイン <> "", "FK_プランメインが未設定")

        Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        With Me
            ' Every save builds a new primary key from the plan key, up to 8 name characters and
            ' the first 6 characters of a new GUID. Saving the same object twice therefore gives
            ' two different keys.
            .PK_プラン_居宅週間 = FK_プラン_メイン + "_" + Mid(riyosya.simei, 1, 8) + "_" + Mid(Guid.NewGuid.ToString, 1, 6)
        End With
        'サービス種類    "1.通常…"の後の文字は表示しない
        対象_サービス種類 = Replace(c請求_基本.Getサービス種類名称(fc.ToInt(対象_サービス種類), en.Getサービス種類名称_オプション.番号つき), ":", ".")

        Dim SyncObj = Me.GetType
        If Microsoft.VisualBasic.UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(SyncObj)

        For Each fld As System.Reflection.FieldInfo In mPublicFieldList
            Dim fld1 = fld

            ' Writes each field with the setter for its type; DateTime values pass through
            ' DateJp.CDate first.
            Dim colName1 = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.ClsClass名称_to_Ado, fld1.Name)
            If fld1.FieldType.Name = "String" Then
                adoObj.SetString(colName1, fld1.GetValue(Me))
            ElseIf fld1.FieldType.Name = "Int32" Then
                adoObj.SetInt(colName1, fld1.GetValue(Me))
            ElseIf fld1.FieldType.Name = "DateTime" Then
                adoObj.SetDate(colName1, DateJp.CDate(fld1.GetValue(Me)))
            End If
        Next

    End Sub

    ''' <summary>
    ''' 現在表示中の月次情報を基に対象_サービスコードを再計算する
    ''' </summary>
    ''' <param name="mainData"></param>
    ''' <remarks></remarks>
    Public Sub Setサービスコード再計算(mainData As c請求_月単位情報, cr As cCashRiyosya)
        With Me
            Dim rcSvsType As Int32 = fc.ToInt(.対象_サービス種類)
            ' Insurance details are taken as of the last day of the month being shown.
            Dim h As cCashHokensyo = cr.GetHokensyoInf(fc.d日付関係.月末(mainData.XX_対象年月_Date), True, "")
            Dim w要介護度 As String = h.Yokaigodo
            Dim w加算区分 As String = ""
            Dim w禁止設定 As String = mCashManager.認証適用後のサービス種類別自社FK_事業所List(rcSvsType)
            If "" = w禁止設定 Then w禁止設定 = vbTab
            'KEY取得 
            '	・事業所データを取得
            Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.対象_FK_サービス事業者)
            '	・事業所データから、事業所KEY取得
            Dim wKey As String = "" 'サービス種類別・介護内容別事業所KEY
            Dim wCodeListKey As String = "" 'CodeList参照KEY
            Dim wWork As String = ""

            'Key　から マスター検索
            If "" <> w要介護度 Then
                '	・KEYマスター検索
                '	・KEY取得
            End If

            If "" <> wCodeListKey Then .対象_サービスコード = wCodeListKey

            If 99 = fc.ToInt(.対象_サービス種類) Then
                '保険外サービスの場合
                '課金IDをセットする
                Dim mas = mCashManager.Get保険外サービス情報(.対象_99_保険外コード)

                ' An empty 課金コード for a non-insurance (保険外) schedule is reported to the user with
                ' its weekday and time range; the schedule itself is left unchanged.
                If "" = mas.課金コード Then
                    Dim msg = fc.d日付関係.時間HM(.サービス開始日時) & " ～ " & fc.d日付関係.時間HM(.サービス終了日時)
                    MsgBox("週間スケジュールの保険外サービス(" & .対象_99_保険外コード & ")が登録されていません。" & vbCr &
                           "スケジュール内容：" & .対象_曜日 & " " & msg)
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' ヘルパーアサイン情報をセットする
    ''' </summary>
    ''' <param name="i設定用_週間スケジュール"></param>
    ''' <remarks></remarks>
    Public Sub Setヘルパーアサイン情報(i設定用_週間スケジュール As c週間DB_データ)
        With Me
            ' Passing Nothing clears the same six fields that Clearヘルパーアサイン情報 clears.
            If i設定用_週間スケジュール Is Nothing Then
                .HA_ヘルパー１ｉｄ = ""
                .HA_ヘルパー１氏名 = ""
                .HA_ヘルパー２ｉｄ = ""
                .HA_ヘルパー２氏名 = ""
                .HA_割当メッセージ = ""
                .HA_割当済みフラグ = ""
            Else
                .HA_ヘルパー１ｉｄ = i設定用_週間スケジュール.HA_ヘルパー１ｉｄ
                .HA_ヘルパー１氏名 = i設定用_週間スケジュール.HA_ヘルパー１氏名
                .HA_ヘルパー２ｉｄ = i設定用_週間スケジュール.HA_ヘルパー２ｉｄ
                .HA_ヘルパー２氏名 = i設定用_週間スケジュール.HA_ヘルパー２氏名
                .HA_割当メッセージ = i設定用_週間スケジュール.HA_割当メッセージ
                .HA_割当済みフラグ = i設定用_週間スケジュール.HA_割当済みフラグ
            End If
        End With
    End Sub

    Public Sub DebugLoadData(iFK_Riyosya As String, iYYYYMM As String, iSyurui As Int32)
        Dim adoObj As cAdo = fc.AdoObj_Seq
        ' Selects monthly rows whose plan key starts with the user key and year-month, joined by
        ' underscores, and whose service type starts with iSyurui.
        adoObj.GetRs_SelectAll("T_予定管理_居宅月間", String.Format("[FK_プラン_メイン] Like '{0}_{1}_%' And [対象_サービス種類] Like '{2}%'", QuoteSqlText(iFK_Riyosya), QuoteSqlText(iYYYYMM), iSyurui), "")
        Do While adoObj.EOF = False
            ' Each row is loaded into this same object, so after the loop it holds the last row
            ' read.
            Me.LoadData_Ado(adoObj)
            For Each fld As System.Reflection.FieldInfo In mPublicFieldList
                Dim fld1 = fld

                Dim colName1 = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.ClsClass名称_to_Ado, fld1.Name)
                If fld1.FieldType.Name = "Int32" Then
                    ' Int32 fields are printed only when mAdo.isNullInt does not flag the value.
                    ' Other fields are always printed as assignment-style lines.
                    If Not (mAdo.isNullInt(fld1.GetValue(Me))) Then
                        Debug.WriteLine(String.Format(" .{0} = {1}", colName1, fld1.GetValue(Me)))
                    End If
                ElseIf fld1.FieldType.Name = "DateTime" Then
                    Debug.WriteLine(String.Format(" .{0} = DateJp.CDate(""{1}"")", colName1, fld1.GetValue(Me)))
                Else
                    Debug.WriteLine(String.Format(" .{0} = ""{1}""", colName1, fld1.GetValue(Me)))
                End If
            Next
            adoObj.MoveNext()
        Loop
    End Sub
End Class
