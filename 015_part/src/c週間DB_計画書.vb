' Holds one weekly service schedule entry of a care plan, with public fields that map onto
' database columns through reflection in LoadData_Ado and SaveData_Ado. The field list is fetched
' once and shared. Loaded times are pinned to a fixed date so that only the time of day counts,
' and overnight services end on the following day. Equals_スケジュール一致 decides when two entries
' describe the same service. The shared routines build entries from plan weekly rows and merge an
' edited weekday list into an existing list.
Imports FCLib

Public Class c週間DB_計画書
    Public 更新キー As String '新規レコードに設定する一意な値
    ''' <summary>
    ''' Built in SaveData_Ado from the user's name, FK_計画_基準 and the first six characters of 更新キー;
    ''' entries created from plan rows start with the plan row's key.
    ''' </summary>
    Public PK_計画_居宅週間 As String
    Public FK_計画_基準 As Integer '紐付け元の計画支援ファイルのPK
    Public FK_利用者 As String


    Public サービス開始日時 As Date
    Public サービス終了日時 As Date
    Public 対象_曜日 As String
    Public 対象_サービス種類 As String
    Public 対象_11_介護内容区分 As String
    Public 対象_サービス事業所名 As String
    '==============================================================================
    Private mIs新規スケジュール As Boolean
    Public Property Is新規スケジュール As Boolean
        Set(value As Boolean)
            mIs新規スケジュール = value
        End Set
        Get
            Return mIs新規スケジュール
        End Get
    End Property
    Private mIsSelected As Boolean = False
    Public Property Is選択中 As Boolean
        Set(value As Boolean)
            ' Clone sets the new-schedule flag to True on each copy.
            mIsSelected = value
        End Set
        Get
            Return mIsSelected
        End Get
    End Property
    '-----------------------------------------------------------
    Public ReadOnly Property Is通院乗降 As Boolean
        Get
            ' True when the service type number is 11 and the care category starts with 2; such
            ' entries keep only a start time, and Equals_スケジュール一致 ignores their end time.
            Dim result As Boolean = (11 = fc.ToInt(対象_サービス種類, False)) And _
                                    ("2" = Mid(対象_11_介護内容区分, 1, 1))
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Shared by all instances and empty until first use; an upper bound below 0 triggers a single
    ''' fill from mClassPool, and every later load, save and clone reuses it.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = New Reflection.FieldInfo() {}
    ''' <summary>
    ''' Fills each String, Int32 or DateTime field from the column whose name is derived from the
    ''' field name, leaving fields of other types untouched, and then normalises the times.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As cAdo)
        Dim mType As Type = Me.GetType

        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)


        For Each field As Reflection.FieldInfo In mPublicFieldList
            With field
                Dim colName As String = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.Query2Field, .Name)
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(colName))
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(colName))
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(colName))
                End If
            End With
        Next
        Me.set開始終了日時()
    End Sub
    ''' <summary>
    ''' Rebuilds both times on 2099-01-01, keeping only hour and minute, so entries compare by time
    ''' of day alone.
    ''' </summary>
    Private Sub set開始終了日時()
        Dim timeStr As String
        timeStr = fc.d日付関係.時間HM(Me.サービス開始日時, False)
        Me.サービス開始日時 = FCLib.DateJp.CDate("2099-01-01 " & timeStr)

        ' Entries of type 11 whose care category starts with 2 end at the moment they start.
        If (11 = fc.ToInt(対象_サービス種類, False)) AndAlso ("2" = Mid(対象_11_介護内容区分, 1, 1)) Then
            Me.サービス終了日時 = Me.サービス開始日時
            Return
        End If

        timeStr = fc.d日付関係.時間HM(Me.サービス終了日時, False)
        Me.サービス終了日時 = FCLib.DateJp.CDate("2099-01-01 " & timeStr)


        ' An end earlier than the start means the service runs past midnight: a start of 22:00 and
        ' an end of 06:00 give an end of 2099-01-02 06:00, built from the fixed date's year, month
        ' and day plus one.
        If Me.サービス開始日時 > Me.サービス終了日時 Then
            Me.サービス終了日時 = FCLib.DateJp.CDate( _
                                     fc.d日付関係.西暦YMD(DateSerial(Year(FCLib.DateJp.CDate("2099-01-01")), Month(FCLib.DateJp.CDate("2099-01-01")), fc.d日付関係.日付D_Int(FCLib.DateJp.CDate("2099-01-01")) + 1)) & " " & timeStr _
                                                )
        End If
    End Sub
    ''' <summary>
    ''' Requires FK_利用者 and a positive FK_計画_基準; the user lookup must succeed, because the user's
    ''' name becomes part of the key.
    ''' </summary>
    Public Sub SaveData_Ado(ByVal adoObj As cAdo)
        Debug.Assert("" <> FK_利用者, "FK_利用者が未設定")
        Debug.Assert(0 < FK_計画_基準, "FK_計画_基準が未設定")
        Dim setData As cCashRiyosya
        setData = mCashManager.Get利用者情報(FK_利用者)
        ' For example, plan 15 and an update key starting a1b2c3 give the user's name &
        ' "_15_a1b2c3".
        PK_計画_居宅週間 = setData.simei & "_" & CStr(FK_計画_基準) & "_" & Mid(更新キー, 1, 6)
        ' Outside the 居宅サービス計画 tab, colons in the service type are turned into dots before saving.
        If Run.MajorNo <> en.タブボタン_番号.居宅サービス計画 Then
            対象_サービス種類 = Replace(対象_サービス種類, ":", ".")
        End If


        Dim mType As Type = Me.GetType

        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)

        ' Writes each String, Int32 or DateTime field to its derived column; DateTime values pass
        ' through FCLib.DateJp.CDate first.
        For Each field As Reflection.FieldInfo In mPublicFieldList
            With field
                Dim colName As String = cデータ_基本.Convertフィールド名(FCLib.en.フィールド名_変換モード.Query2Field, .Name)
                If .FieldType.Name = "String" Then
                    adoObj.SetString(colName, .GetValue(Me))
                ElseIf .FieldType.Name = "Int32" Then
                    adoObj.SetInt(colName, .GetValue(Me))
                ElseIf .FieldType.Name = "DateTime" Then
                    adoObj.SetDate(colName, FCLib.DateJp.CDate(.GetValue(Me)))
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Copies every cached field value from the source by reflection, then gives the copy its own
    ''' new 更新キー and flags it as new, so the source and the copy never share a key.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As c週間DB_計画書)
        '"Me = fromスケジュール"の様にオブジェクト全体をcopyする方法にしていたが手動で行う事にした。原因は同じ更新キーを持つスケジュールが複数できる為
        Dim mType As Type = Me.GetType

        If UBound(mPublicFieldList) < 0 Then mPublicFieldList = mClassPool.GetClassPool(mType)


        Dim setFieldInfo As Reflection.FieldInfo
        For Each setFieldInfo In mPublicFieldList
            With setFieldInfo
                .SetValue(Me, .GetValue(fromスケジュール))
            End With
        Next

        With Me
            .更新キー = System.Guid.NewGuid.ToString
            .Is新規スケジュール = True
        End With
    End Sub
    ''' <summary>
    ''' Two entries match when their start hour-minute and service type number agree. The end
    ''' hour-minute must also agree unless targetData is a type-11, category-2 entry. The weekday
    ''' must agree unless is曜日は無視する is set, the care category when Me is type 11, and the full type
    ''' text when Me is type 99. Because Me's type selects the extra rules, swapping the two entries
    ''' can change the result.
    ''' </summary>
    Public Function Equals_スケジュール一致(ByVal targetData As c週間DB_計画書, _
                                    Optional ByVal is曜日は無視する As Boolean = False _
                                   ) As Boolean
        Dim b As c週間DB_計画書 : b = targetData
        Dim result As Boolean = True
        If Not b.Is通院乗降 Then
            If fc.d日付関係.時間HM(Me.サービス終了日時, False) <> fc.d日付関係.時間HM(b.サービス終了日時, False) Then result = False
        End If

        If is曜日は無視する Then
        Else
            If Me.対象_曜日 <> b.対象_曜日 Then result = False
        End If
        If (11 = fc.ToInt(Me.対象_サービス種類, False)) Then
            If Me.対象_11_介護内容区分 <> b.対象_11_介護内容区分 Then result = False
        End If
        If (99 = fc.ToInt(Me.対象_サービス種類, False)) Then
            If (Me.対象_サービス種類 <> b.対象_サービス種類) Then result = False
        End If
        If (result) AndAlso _
            (fc.ToInt(Me.対象_サービス種類, False) = fc.ToInt(b.対象_サービス種類, False)) AndAlso _
            (fc.d日付関係.時間HM(Me.サービス開始日時, False) = fc.d日付関係.時間HM(b.サービス開始日時, False)) Then
            Return True
        Else
            b = Nothing
            Return False
        End If
    End Function
    ''' <summary>
    ''' Merges an edit into iOrg週間DBリスト in place. A copy of i変更前の参考データ is set to each weekday in
    ''' i変更後の曜日リスト, and an original entry matching one of those copies is paired with the first new
    ''' entry on the same weekday. If the pair matches, the new entry is dropped; otherwise the
    ''' original is dropped. Originals on no listed weekday are dropped only when they are the
    ''' reference entry. What remains in iNew週間DBリスト gets the reference user and plan keys and is
    ''' appended.
    ''' </summary>
    Public Shared Sub 計画書DBリストのマージ(ByVal i変更前の参考データ As c週間DB_計画書 _
                                     , ByVal i変更後の曜日リスト As List(Of String) _
                                     , ByRef iOrg週間DBリスト As List(Of c週間DB_計画書) _
                                     , ByRef iNew週間DBリスト As List(Of c週間DB_計画書) _
                                    )
        Dim 残すスケジュールリスト As New List(Of c週間DB_計画書)
        Dim 残す週間DBリスト As New List(Of c週間DB_計画書)
        For Each data As c週間DB_計画書 In iOrg週間DBリスト
            Dim updated曜日が存在する As Boolean = False
            Dim q As New c週間DB_計画書
            q.Clone(i変更前の参考データ)

            For Each update曜日 As String In i変更後の曜日リスト
                ' A one-character weekday such as 月 is widened to 月曜日, the form compared against
                ' the stored entries.
                If update曜日.Length = 1 Then update曜日 &= "曜日"
                q.対象_曜日 = update曜日
                If data.Equals_スケジュール一致(q) Then
                    updated曜日が存在する = True
                    Exit For
                End If
            Next
            If updated曜日が存在する Then
                For Each schedule As c週間DB_計画書 In iNew週間DBリスト
                    If schedule.対象_曜日 = data.対象_曜日 Then
                        If data.Equals_スケジュール一致(schedule) Then
                            残す週間DBリスト.Add(schedule)
                        Else
                            残すスケジュールリスト.Add(data)
                        End If
                        Exit For
                    End If
                Next
            Else
                If i変更前の参考データ.更新キー = data.更新キー Then
                    '閲覧前のレコードは残さない事で曜日の追加は反映されるハズだが
                    '手入力ファイルを新しい方式に移行する際以前に作成された手入力ファイルを残さねば
                    '誤動作するかもしれないので変更前のはずのレコードも残しスケジュールは重複する形になる
                    残すスケジュールリスト.Add(data)
                End If
            End If
        Next
        ' The removals run after the loop because a list cannot change while For Each is
        ' enumerating it.
        For Each data As c週間DB_計画書 In 残すスケジュールリスト
            iOrg週間DBリスト.Remove(data)
        Next
        For Each data As c週間DB_計画書 In 残す週間DBリスト
            iNew週間DBリスト.Remove(data)
        Next
        For Each data As c週間DB_計画書 In iNew週間DBリスト
            With data
                .FK_利用者 = i変更前の参考データ.FK_利用者
                .FK_計画_基準 = i変更前の参考データ.FK_計画_基準
            End With
            iOrg週間DBリスト.Add(data)
        Next
    End Sub
    ''' <summary>
    ''' Replaces 計画書週間リスト with a new list that holds one entry for each plan weekly row whose type
    ''' is a prevention service type exactly when is予防 is True; other rows are skipped.
    ''' </summary>
    Public Shared Sub プラン週間から計画書スケジュールを作成(ByVal iFK_計画_基準 As Integer _
                                                     , ByVal is予防 As Boolean _
                                                     , ByVal プラン週間リスト As List(Of c週間DB_データ) _
                                                     , ByRef 計画書週間リスト As List(Of c週間DB_計画書) _
                                                            )
        計画書週間リスト = New List(Of c週間DB_計画書)
        Dim isListed As Boolean
        For Each プラン週間 As c週間DB_データ In プラン週間リスト
            isListed = False
            '予防・介護による表示対象の設定-------------------------------------------------------
            If is予防 AndAlso c請求_基本.Is予防サービス種類(fc.ToInt(プラン週間.対象_サービス種類, False)) Then
                isListed = True
            ElseIf Not is予防 AndAlso Not c請求_基本.Is予防サービス種類(fc.ToInt(プラン週間.対象_サービス種類, False)) Then
                isListed = True
            End If

            'リスト化-----------------------------------------------------------------------------
            If isListed Then
                Dim 計画書週間Row As New c週間DB_計画書
                With 計画書週間Row

                    ' Each created entry gets its own fresh GUID key.
                    .更新キー = System.Guid.NewGuid.ToString

                    'FK,PKの初期化はとりあえず別のルーチンで行う
                    .PK_計画_居宅週間 = プラン週間.PK_プラン_居宅週間
                    .FK_計画_基準 = iFK_計画_基準
                    .FK_利用者 = プラン週間.FK_利用者

                    .サービス開始日時 = プラン週間.サービス開始日時
                    .サービス終了日時 = プラン週間.サービス終了日時

                    .対象_サービス種類 = プラン週間.対象_サービス種類
                    .対象_曜日 = プラン週間.対象_曜日
                    .対象_11_介護内容区分 = プラン週間.対象_11_介護内容区分

                    ' The provider name comes from the cached provider record and is chosen by the
                    ' service type number.
                    Dim setData As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(プラン週間.対象_FK_サービス事業者)
                    .対象_サービス事業所名 = setData.GetKobetuMeisyo(fc.ToInt(.対象_サービス種類, False))

                    ' Type 99 entries carry the non-insurance service name in the type text, as
                    ' 99. followed by that name, and no provider name.
                    If (99 = fc.ToInt(.対象_サービス種類, False)) Then
                        .対象_サービス種類 = "99." & プラン週間.保険外サービス名称
                        .対象_サービス事業所名 = ""
                    End If
                End With
                計画書週間リスト.Add(計画書週間Row)

            End If
        Next
    End Sub
End Class
