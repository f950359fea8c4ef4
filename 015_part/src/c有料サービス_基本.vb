' Serves as the base for fee-based service schedule records that are mapped field by field onto
' database columns. A shared flag lets only the static factory methods construct instances
' quietly: each sets it just before New T, and the constructor resets it. Loading and saving walk
' the subclass's MyPublicFieldList, converting field names to column names and dispatching on
' String, Int32, DateTime or Boolean. Saveデータ_リスト reconciles a list against existing rows: matched
' rows are kept or rewritten, unmatched rows deleted and leftover items appended.
Imports FCLib

Public MustInherit Class c有料サービス_基本
    Public 更新キー As String '排他チェック用
    Public 利用者名 As String
    Public FK_メイン As String
    Public FK_利用者 As String
    Public FK_事業所 As String
    Public サービス種類 As String '介護１・介護２・有料
    Public 対象年月 As Integer '対象年月
    Public 日付 As Integer '何日に行われるか？
    Public 開始時間 As String
    Public 終了時間 As String
    Public サービスコード As String 'サービスコード
    Public サービス名称 As String 'サービス名称
    Public 詳細_内容 As String
    Public 詳細_開始時間 As Date
    Public 詳細_終了時間 As Date

    Private Shared isLegalNew As Boolean
    Public Sub New()
        ' Construction outside the factories still succeeds but shows a message box first;
        ' resetting the flag means each factory call permits exactly one New.
        If isLegalNew = False Then
            MsgBox("Create指定日データ_デフォルト値()以外からのNew 不可")

        End If
        isLegalNew = False
    End Sub

#Region "プロパティー"
    Public Overridable ReadOnly Property aDebug内容 As String
        Get
            Dim s内容 As String = ""
            s内容 &= Me.利用者名
            s内容 &= " "
            s内容 &= Me.FK_事業所
            s内容 &= " "
            s内容 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月), False)
            s内容 &= CStr(Me.日付)
            s内容 &= "日 "
            s内容 &= Me.開始時間
            ' The end time and its ～ separator are added only when 終了時間 is not empty; Nothing
            ' compares equal to "" in Visual Basic, so an unset end time is also omitted.
            If "" <> Me.終了時間 Then s内容 = s内容 & "～" & Me.終了時間
            s内容 = s内容 & " " & Me.サービスコード & " " & Me.サービス名称
            Return s内容
        End Get
    End Property

    Public ReadOnly Property a更新キー As String
        Get
            Return 更新キー
        End Get
    End Property

#End Region

#Region "仮想プロパティー・メソッド"
    ''' <summary>
    ''' Derived classes must override this to return their mapped fields, because the loops in
    ''' debugPrint, LoadData_Ado and SaveData_Ado iterate over it directly.
    ''' </summary>
    Public Overridable Function MyPublicFieldList() As System.Reflection.FieldInfo()

        Return Nothing
    End Function
#End Region

    Private mIsLoad_Ado As Boolean = False
    Public Property IsLoad As Boolean
        Get
            Return mIsLoad_Ado
        End Get
        Set(value As Boolean)
            mIsLoad_Ado = value
        End Set
    End Property

    Public Sub debugPrint()
        For Each info As Reflection.FieldInfo In MyPublicFieldList()
            With info
                Debug.Print(.Name, .FieldType.ToString)
            End With
        Next
    End Sub

    Public Shared Function Find(Of T)(iリスト As List(Of T), i日付_int As Integer, i開始時間 As String, i終了時間 As String, iサービス種類 As String, iサービスコード As String) As c有料サービス_基本
        If iリスト Is Nothing Then Return Nothing
        Dim p予定 As c有料サービス_基本
        For i As Integer = 0 To iリスト.Count - 1
            ' The double cast through Object lets any T reach the base type; a T not derived from
            ' this class throws InvalidCastException here.
            p予定 = CType(CType(iリスト(i), Object), c有料サービス_基本)
            With p予定
                If .日付 <> i日付_int Then Continue For
                If .開始時間 <> i開始時間 Then Continue For
                If .終了時間 <> i終了時間 Then Continue For
                If .サービス種類 <> iサービス種類 Then Continue For
                If .サービスコード <> iサービスコード Then Continue For

                ' Returns the first item matching all five keys; later duplicates are never
                ' returned.
                Return p予定
            End With
        Next
        Return Nothing
    End Function

    Public Shared Function LoadData_Ado(Of T As New)(ByVal adoObj As cAdo) As T
        isLegalNew = True
        Dim p有料サービス As T = New T
        Dim sFieldName As String

        With CType(CType(p有料サービス, Object), c有料サービス_基本)
            .IsLoad = True
            For Each info As Reflection.FieldInfo In .MyPublicFieldList
                With info
                    sFieldName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.DB_名, .Name)
                    ' Fields of any other type are skipped and keep their defaults.
                    If .FieldType.Name = "String" Then
                        .SetValue(p有料サービス, adoObj.GetString(sFieldName))
                    ElseIf .FieldType.Name = "Int32" Then
                        .SetValue(p有料サービス, adoObj.GetInt(sFieldName))
                    ElseIf .FieldType.Name = "DateTime" Then
                        .SetValue(p有料サービス, adoObj.GetDate(sFieldName))
                    ElseIf .FieldType.Name = "Boolean" Then
                        .SetValue(p有料サービス, adoObj.GetBoolean(sFieldName))
                    End If
                End With
            Next

        End With

        Return p有料サービス
    End Function

    Public Shared Function Makeデータ_リスト(Of T As New)(ByVal iTBL_名 As String, iFK_メイン As String) As List(Of T)
        isLegalNew = True
        Dim pAdo As cAdo
        ' This New T consumes the flag set above; each row then gets a fresh instance from
        ' LoadData_Ado, which sets the flag again.
        Dim p有料サービス As T = New T
        Dim list予定一覧 As New List(Of T)
        pAdo = FCLib.fc.AdoObj_Seq
        With pAdo
            .GetRs_SelectAll(iTBL_名, mV4_Ado.SQL_検索_FK_メイン(iFK_メイン, False), "")
            Do While Not .EOF
                p有料サービス = LoadData_Ado(Of T)(pAdo)
                list予定一覧.Add(p有料サービス)
                .MoveNext()
            Loop
        End With

        Return list予定一覧

    End Function

    Public Shared Sub SaveData_Ado(ByVal AdoObj As cAdo, ByVal item As c有料サービス_基本, ByVal isNew As Boolean)
        Dim Field_Obj As c有料サービス_基本
        Dim sFieldName As String
        Field_Obj = item
        With Field_Obj
            If isNew Then
                ' New rows get a GUID as update key unless one is already present; Nothing also
                ' counts as empty here.
                If "" = Field_Obj.更新キー Then
                    Field_Obj.更新キー = Guid.NewGuid.ToString()
                End If
                ' Without isNew, values are written into whichever record is current, so callers
                ' must position the recordset first.
                AdoObj.Append()
            End If
            For Each info As Reflection.FieldInfo In item.MyPublicFieldList
                With info
                    sFieldName = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.DB_名, .Name)
                    If .FieldType.Name = "String" Then
                        AdoObj.SetString(sFieldName, CStr(.GetValue(item)))
                    ElseIf .FieldType.Name = "Int32" Then
                        AdoObj.SetInt(sFieldName, CInt(.GetValue(item)))
                    ElseIf .FieldType.Name = "DateTime" Then
                        AdoObj.SetDate(sFieldName, DateJp.CDate(.GetValue(item)))
                    ElseIf .FieldType.Name = "Boolean" Then
                        AdoObj.SetBoolean(sFieldName, CBool(.GetValue(item)))
                    End If
                End With
            Next

            AdoObj.Update()
        End With
    End Sub


    Public Shared Sub Saveデータ_リスト(Of T)(adoObj As cAdo, iTBL_名 As String, iFK_メイン As String, iデータ_リスト As List(Of T))

        If iデータ_リスト Is Nothing Then Return
        ' A separate list lets matched items be removed without altering the caller's list; the
        ' items are the same objects, so adopted update keys are visible to the caller.
        Dim p予定一覧 As New List(Of c有料サービス_基本)
        For Each Item As T In iデータ_リスト
            p予定一覧.Add(CType(CType(Item, Object), c有料サービス_基本))
        Next

        With adoObj
            ' With an empty FK_メイン no existing rows are examined and every item is appended as
            ' new.
            If "" <> iFK_メイン Then
                .GetRs_Update(iTBL_名, mV4_Ado.SQL_検索_FK_メイン(iFK_メイン, False))
                Dim b削除 As Boolean
                Do While Not .EOF
                    b削除 = False

                    For Each p予定 As c有料サービス_基本 In p予定一覧
                        If .GetString("サービス種類") = p予定.サービス種類 Then
                            If .GetString("サービスコード") = p予定.サービスコード Then
                                If .GetInt("日付") = p予定.日付 Then
                                    If .GetString("開始時間") = p予定.開始時間 Then
                                        If .GetString("終了時間") = p予定.終了時間 Then
                                            ' A matched row whose key already equals the item's is
                                            ' left untouched; otherwise an item without a key
                                            ' adopts the row's key before its fields overwrite the
                                            ' row.
                                            If .GetString("更新キー") <> p予定.更新キー Then
                                                If "" = p予定.更新キー Then
                                                    p予定.更新キー = .GetString("更新キー")
                                                End If
                                                SaveData_Ado(adoObj, p予定, False)
                                            End If
                                            ' The removal during For Each is followed at once by
                                            ' Exit For, so the enumeration does not continue after
                                            ' the change.
                                            p予定一覧.Remove(p予定)
                                            b削除 = True
                                            Exit For
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' Rows matching no item are deleted. For example, with rows for days 3 and 5
                    ' and items for days 3 and 7 (other keys equal), the day-5 row is deleted, the
                    ' day-3 row is kept or rewritten, and day 7 is appended below.
                    If b削除 = False Then
                        .Delete()
                        .Update()
                    End If
                    .MoveNext()
                Loop
            End If

            For Each p予定 As c有料サービス_基本 In p予定一覧
                SaveData_Ado(adoObj, p予定, True)
            Next
        End With

    End Sub

    Public Shared Function Create指定日データ_デフォルト値(Of T As New)(ByVal iFK_メイン As String, ByVal iFK_利用者 As String, ByVal i利用者名 As String, ByVal i対象年月_int As Integer, ByVal i日付_int As Integer, ByVal iFK_事業所 As String, ByVal iサービス種類 As String, ByVal iサービスコード As String, ByVal iサービス名称 As String, ByVal i開始時間 As String, ByVal i終了時間 As String) As T
        isLegalNew = True
        Dim p予定 As T = New T

        ' 更新キー is left unset, so SaveData_Ado assigns a GUID when this item is first saved as new.
        With CType(CType(p予定, Object), c有料サービス_基本)
            .FK_メイン = iFK_メイン
            .FK_利用者 = iFK_利用者
            .利用者名 = i利用者名
            .FK_事業所 = iFK_事業所
            .対象年月 = i対象年月_int
            .日付 = i日付_int
            .開始時間 = i開始時間
            .終了時間 = i終了時間
            .サービス種類 = iサービス種類
            .サービスコード = iサービスコード
            .サービス名称 = iサービス名称


        End With
        Return p予定
    End Function

End Class
