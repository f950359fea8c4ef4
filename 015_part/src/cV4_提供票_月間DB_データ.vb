Option Strict Off
Option Explicit On

Imports FCLib

''' <summary>
''' One row of the monthly provision sheet: a service with its plan and actual per day. Public fields
''' are the table columns (read and written by reflection, like cV4_単位数管理DB_データ).
''' A day list holds one character per day for days 1 to 31 and slot 32 (the whole month); the
''' character is '0' + plan + 4 * actual, so "4" and "5" mean used in the actual.
''' Option and attached-service days are kept as lines "code=daylist" separated by vbCr.
''' </summary>
Partial Public Class cV4_提供票_月間DB_データ

    Public サービス種類 As String
    Public 利用者名 As String
    Public 開始時間 As String
    Public 終了時間 As String
    Public スケジュール日付_リスト As String
    Public オプション日付_リスト As String
    Public 付帯_サービスコード_リスト As String
    Public 付帯日付_リスト As String
    Public 対象99_単価 As String
    Public 対象_短期系_送迎区分 As String
    Public 対象_月単位_日割期間_開始 As Integer
    Public 対象_月単位_日割期間_終了 As Integer
    Public 対象_13_月１回_緊急時訪問, 対象_13_月１回_特別管理, 対象_16_月１回_訪問指導, 対象_3X_月１回_医療機関連携加算 As String
    Public 対象_14_月単位_退院日, 対象_64_月単位_退院日 As Date
    Public 対象_XX_月単位_ターミナルケア加算_死亡日, 対象_XX_月単位_ターミナルケア加算_開始日, 対象_XX_月単位_ターミナルケア加算_終了日 As Date
    Public 対象_61_月単位_訪問介護費区分, 対象_63_月１回_緊急時訪問, 対象_63_月１回_特別管理 As String
    Public 対象_65_月単位_減算指定, 対象_66_月単位_減算指定, 対象_73_月単位_減算指定, 対象_75_月単位_減算指定 As String
    Public 対象_21_月単位_摘要理由, 対象_22_月単位_摘要理由, 対象_24_月単位_摘要理由, 対象_25_月単位_摘要理由 As String
    Public 対象_51_月単位_摘要理由, 対象_2A_月単位_摘要理由, 対象_2B_月単位_摘要理由, 対象_55_月単位_摘要理由 As String
    Public IsLoad As Boolean
    Public Is編集したスケジュール As Boolean

    Private Const 日数 As Integer = 32

    Private Shared mFieldList() As Reflection.FieldInfo = {}
    Protected Shared ReadOnly Property myPublicFieldList() As Reflection.FieldInfo()
        Get
            If UBound(mFieldList) < 0 Then mFieldList = GetType(cV4_提供票_月間DB_データ).GetFields
            Return mFieldList
        End Get
    End Property

    Public ReadOnly Property strサービス種類() As String
        Get
            Return Left(サービス種類, 2)
        End Get
    End Property
    ''' <summary>"2A" and "2B" have no number and give 0.</summary>
    Public ReadOnly Property intサービス種類() As Integer
        Get
            Return If(IsNumeric(strサービス種類), CInt(strサービス種類), 0)
        End Get
    End Property

    Public ReadOnly Property Is施設系スケジュール() As Boolean
        Get
            Return cV4_請求_基本.Is入所系サービス種類(strサービス種類) OrElse cV4_請求_基本.Is短期系サービス種類(strサービス種類)
        End Get
    End Property
    Public ReadOnly Property Is入所系() As Boolean
        Get
            Return cV4_請求_基本.Is入所系サービス種類(strサービス種類)
        End Get
    End Property

    ''' <summary>Same rule as the weekly schedule's Is期間あり_スケジュール.</summary>
    Public ReadOnly Property Is期間あり_スケジュール() As Boolean
        Get
            Return intサービス種類 = 38 OrElse intサービス種類 = 39 OrElse Is小規模多機能_期間あり_スケジュール OrElse Is夜間訪問_期間あり_スケジュール _
                OrElse (21 <= intサービス種類 AndAlso intサービス種類 <= 26) OrElse Is福祉用具 OrElse "2A" = strサービス種類 OrElse "2B" = strサービス種類
        End Get
    End Property

#Region "日付リスト"

    ''' <summary>Count of plan or actual on day i日付 (1 to 32) of a day list; 0 outside the list.</summary>
    Public Shared Function Get実回数_By日付リスト(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i日付リスト As String) As Integer
        If i日付 < 1 OrElse Len(i日付リスト) < i日付 Then Return 0
        Dim v As Integer = AscW(Mid(i日付リスト, i日付, 1)) - AscW("0"c)
        Return If(iプランまたは実績 = en.プランまたは実績.実績, v \ 4, v Mod 4)
    End Function

    Private Shared Function set日付リスト(ByVal i日付リスト As String, ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i値 As Integer) As String
        If i日付 < 1 OrElse 日数 < i日付 Then Return i日付リスト
        Dim s As String = Left(i日付リスト & StrDup(日数, "0"c), 日数)
        Dim p As Integer = Get実回数_By日付リスト(en.プランまたは実績.予定, i日付, s), a As Integer = Get実回数_By日付リスト(en.プランまたは実績.実績, i日付, s)
        If iプランまたは実績 = en.プランまたは実績.実績 Then a = Math.Max(0, i値) Else p = Math.Min(3, Math.Max(0, i値))
        Return Left(s, i日付 - 1) & ChrW(AscW("0"c) + p + 4 * a) & Mid(s, i日付 + 1)
    End Function

    Protected Shared Function getXX_日付(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i日付リスト As String) As Integer
        Return Get実回数_By日付リスト(iプランまたは実績, i日付, i日付リスト)
    End Function

    ''' <summary>Day list of the i-th entry of the option code list.</summary>
    Protected Shared Function getオプション日付nn_リスト(ByVal iデータ As cV4_提供票_月間DB_データ, ByVal i As Integer) As String
        Dim codes As String() = iデータ.Getオプション_サービスコード_リスト
        If i < 0 OrElse UBound(codes) < i Then Return ""
        Return getコード別日付(iデータ.オプション日付_リスト, codes(i))
    End Function

    Private Shared Function getコード別日付(ByVal iリスト As String, ByVal iコード As String) As String
        For Each l As String In Split(iリスト & "", vbCr)
            If l.StartsWith(iコード & "=") Then Return Mid(l, Len(iコード) + 2)
        Next
        Return ""
    End Function

    Private Shared Function setコード別日付(ByVal iリスト As String, ByVal iコード As String, ByVal i日付リスト As String) As String
        Dim lines As New List(Of String)
        For Each l As String In Split(iリスト & "", vbCr)
            If "" <> l AndAlso Not l.StartsWith(iコード & "=") Then lines.Add(l)
        Next
        lines.Add(iコード & "=" & i日付リスト)
        Return Join(lines.ToArray, vbCr)
    End Function

    ''' <summary>Plan or actual of a day; iコード "" is the service itself, otherwise an option code.</summary>
    Public Function Get日付(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, Optional ByVal iコード As String = "") As Integer
        If "" = iコード Then Return Get実回数_By日付リスト(iプランまたは実績, i日付, スケジュール日付_リスト)
        Return Get実回数_By日付リスト(iプランまたは実績, i日付, getコード別日付(オプション日付_リスト, iコード))
    End Function

    Public Sub Set日付(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i値 As Integer, Optional ByVal iコード As String = "")
        If "" = iコード Then
            スケジュール日付_リスト = set日付リスト(スケジュール日付_リスト, iプランまたは実績, i日付, i値)
        Else
            オプション日付_リスト = setコード別日付(オプション日付_リスト, iコード, set日付リスト(getコード別日付(オプション日付_リスト, iコード), iプランまたは実績, i日付, i値))
        End If
    End Sub

    ''' <summary>iオプション番号 -1 is the service itself, otherwise the index in the option code list.</summary>
    Public Function Get予定_日付(ByVal i日付 As Integer, Optional ByVal iオプション番号 As Integer = -1) As Integer
        Return getXX_日付(en.プランまたは実績.予定, i日付, If(iオプション番号 < 0, スケジュール日付_リスト, getオプション日付nn_リスト(Me, iオプション番号)))
    End Function
    Public Function Get実績_日付(ByVal i日付 As Integer, Optional ByVal iオプション番号 As Integer = -1) As Integer
        Return getXX_日付(en.プランまたは実績.実績, i日付, If(iオプション番号 < 0, スケジュール日付_リスト, getオプション日付nn_リスト(Me, iオプション番号)))
    End Function
    Public Sub Set予定_日付(ByVal i日付 As Integer, ByVal i値 As Integer, Optional ByVal iコード As String = "")
        Set日付(en.プランまたは実績.予定, i日付, i値, iコード)
    End Sub
    Public Sub Set実績_日付(ByVal i日付 As Integer, ByVal i値 As Integer, Optional ByVal iコード As String = "")
        Set日付(en.プランまたは実績.実績, i日付, i値, iコード)
    End Sub

    ''' <summary>A positive whole-month slot counts once; otherwise the positive day counts are summed.</summary>
    Private Function get実回数(ByVal iプランまたは実績 As en.プランまたは実績) As Integer
        If 0 < Get日付(iプランまたは実績, 32) Then Return 1
        Dim ret As Integer = 0
        For i As Integer = 1 To 31
            ret += Get日付(iプランまたは実績, i)
        Next
        Return ret
    End Function
    Public ReadOnly Property 予定_実回数() As Integer
        Get
            Return get実回数(en.プランまたは実績.予定)
        End Get
    End Property
    Public ReadOnly Property 実績_実回数() As Integer
        Get
            Return get実回数(en.プランまたは実績.実績)
        End Get
    End Property
    Public ReadOnly Property Is実回数なしの無効なデータ() As Boolean
        Get
            Return 0 = 予定_実回数 AndAlso 0 = 実績_実回数
        End Get
    End Property

    ''' <summary>For each option code: whether any day (1 to 32) of it is entered in the plan or the actual.</summary>
    Public Function Get_サービスコード入力済み(ByVal iプランまたは実績 As en.プランまたは実績) As Boolean()
        Return Getオプション_サービスコード_リスト.Select(Function(c) Enumerable.Range(1, 日数).Any(Function(d) 0 < Get日付(iプランまたは実績, d, c))).ToArray
    End Function

    ''' <summary>An option row takes the days of its own option code as its day list.</summary>
    Public Sub Copy日付リスト_オプション日付リストから(ByVal iコード As String)
        スケジュール日付_リスト = getコード別日付(オプション日付_リスト, iコード)
    End Sub

#End Region

#Region "付帯サービス"

    ''' <summary>The attached-service codes (vbCr separated). The flag is passed by callers as False only.</summary>
    Public Function Get付帯_サービスコード_リスト(Optional ByVal iフラグ As Boolean = False) As String()
        Dim ret As New List(Of String)
        For Each s As String In Split(付帯_サービスコード_リスト & "", vbCr)
            If "" <> s Then ret.Add(s)
        Next
        Return ret.ToArray
    End Function

    Public Sub Add付帯サービス(ByVal iコード As String)
        If "" = iコード OrElse Array.IndexOf(Get付帯_サービスコード_リスト, iコード) >= 0 Then Return
        付帯_サービスコード_リスト = If("" = 付帯_サービスコード_リスト & "", iコード, 付帯_サービスコード_リスト & vbCr & iコード)
    End Sub

    Public Sub Clear付帯サービス()
        付帯_サービスコード_リスト = ""
        付帯日付_リスト = ""
    End Sub

    Public Function Get日付_付帯サービス(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal iコード As String) As Integer
        Return Get実回数_By日付リスト(iプランまたは実績, i日付, getコード別日付(付帯日付_リスト, iコード))
    End Function

    Public Sub Set日付_付帯サービス(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i値 As Integer, ByVal iコード As String)
        付帯日付_リスト = setコード別日付(付帯日付_リスト, iコード, set日付リスト(getコード別日付(付帯日付_リスト, iコード), iプランまたは実績, i日付, i値))
    End Sub

#End Region

#Region "DB"

    Public Sub LoadData_Ado(ByVal adoObj As FCLib.cAdo)
        IsLoad = True
        For Each f As Reflection.FieldInfo In myPublicFieldList
            Dim fld As String = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.en項目名_アンダーバー, f.Name)
            If f.FieldType Is GetType(String) Then
                f.SetValue(Me, adoObj.GetString(fld))
            ElseIf f.FieldType Is GetType(Integer) Then
                f.SetValue(Me, adoObj.GetInt(fld))
            ElseIf f.FieldType Is GetType(Date) Then
                f.SetValue(Me, adoObj.GetDate(fld))
            End If
        Next
    End Sub

    ''' <summary>The fields go into the cursor's current row, which is written (the bulk month expansion appends row after row).</summary>
    Public Sub SaveData_Ado(ByVal adoObj As FCLib.cAdo)
        For Each f As Reflection.FieldInfo In myPublicFieldList
            Dim fld As String = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.en項目名_アンダーバー, f.Name)
            If f.FieldType Is GetType(String) Then
                adoObj.SetString(fld, f.GetValue(Me))
            ElseIf f.FieldType Is GetType(Integer) Then
                adoObj.SetInt(fld, f.GetValue(Me))
            ElseIf f.FieldType Is GetType(Date) Then
                adoObj.SetDate(fld, DateJp.CDate(f.GetValue(Me)))
            End If
        Next
        adoObj.Update()
    End Sub

    ''' <summary>
    ''' Saves the month's rows under the month header: stored rows missing from the list are deleted,
    ''' rows without a stored record are appended, the others updated. o保存リスト gets the saved rows;
    ''' rows with no day in plan or actual are not kept.
    ''' </summary>
    Public Shared Function Saveデータ_リスト(ByVal adoObj As FCLib.cAdo, ByVal iTBL_Name As String, ByVal i利用者情報 As cV4_請求_利用者情報, ByVal i月単位情報 As cV4_請求_月単位情報, ByVal iリスト As List(Of cV4_提供票_月間DB_データ), ByRef o保存リスト As List(Of cV4_提供票_月間DB_データ)) As Boolean
        If iリスト Is Nothing Then Return False
        o保存リスト = New List(Of cV4_提供票_月間DB_データ)
        Dim keys As New Dictionary(Of String, cV4_提供票_月間DB_データ)
        For Each d As cV4_提供票_月間DB_データ In iリスト
            If d.Is実回数なしの無効なデータ Then Continue For
            If "" = d.更新キー & "" Then d.更新キー = Guid.NewGuid.ToString
            d.FK_メイン = i月単位情報.PK_メイン
            d.FK_利用者 = i利用者情報.FK_利用者
            d.利用者名 = i利用者情報.氏名
            keys(d.更新キー) = d
            o保存リスト.Add(d)
        Next
        Dim saved As New List(Of String)
        With adoObj
            .GetRs_Update(iTBL_Name, SQL_検索_FK_メイン(i月単位情報.PK_メイン, False))
            Do Until .EOF
                Dim k As String = .GetString("更新キー")
                If keys.ContainsKey(k) Then
                    keys(k).SaveData_Ado(adoObj)
                    saved.Add(k)
                Else
                    .Delete()
                End If
                .Update()
                .MoveNext()
            Loop
            .GetRs_Update(iTBL_Name, SQL_検索_更新キー("", False))
            For Each d As cV4_提供票_月間DB_データ In o保存リスト
                If saved.Contains(d.更新キー) Then Continue For
                .Append()
                d.SaveData_Ado(adoObj)
                .Update()
            Next
        End With
        Return True
    End Function

#End Region

End Class

Partial Public Class cV4_提供票_月間DB_データ

    ' The reason properties are called by their accessor names.
    Public Function get__対象_入所_短期系_適用理由(Optional ByVal iプランまたは実績 As en.プランまたは実績 = en.プランまたは実績.実績) As String
        Return __対象_入所_短期系_適用理由(iプランまたは実績)
    End Function
    Public Sub set__対象_入所_短期系_適用理由(ByVal iプランまたは実績 As en.プランまたは実績, ByVal value As String)
        __対象_入所_短期系_適用理由(iプランまたは実績) = value
    End Sub
    Public Function get__対象_短期系_重度療養管理加算の摘要(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return __対象_短期系_重度療養管理加算の摘要(iプランまたは実績)
    End Function
    Public Sub set__対象_短期系_重度療養管理加算の摘要(ByVal iプランまたは実績 As en.プランまたは実績, ByVal value As String)
        __対象_短期系_重度療養管理加算の摘要(iプランまたは実績) = value
    End Sub
    Public Function get__対象_短期21_医療連携強化加算の摘要(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return __対象_短期21_医療連携強化加算の摘要(iプランまたは実績)
    End Function
    Public Sub set__対象_短期21_医療連携強化加算の摘要(ByVal iプランまたは実績 As en.プランまたは実績, ByVal value As String)
        __対象_短期21_医療連携強化加算の摘要(iプランまたは実績) = value
    End Sub

    ''' <summary>In the actual, an empty 多床室 reason takes the plan's.</summary>
    Public Sub Add多床室_適用理由_予定に存在し実績に無い時()
        If "" = 対象_入所_短期系_摘要理由_実績 & "" Then 対象_入所_短期系_摘要理由_実績 = 対象_入所_短期系_摘要理由_予定
    End Sub

    ''' <summary>The room kind read from the service name, by the rule of ServiceCodeManager.Get_51_ServiceProperty.</summary>
    Public ReadOnly Property Get加減算M_短期系_居住の種類 As String
        Get
            If "" = サービスコード名称 & "" Then Return ""
            Dim b個室 As Boolean = 0 < InStr(サービスコード名称, "Ⅰ")
            If 0 < InStr(サービスコード名称, "ユ") Then Return If(b個室, "3.ユニット型個室", "4.ユニット型準個室")
            Return If(b個室, "1.従来型個室", "2.多床室")
        End Get
    End Property

    Public Overridable ReadOnly Property aDebugデータ内容 As String
        Get
            Return strサービス種類 & サービスコード & " " & サービスコード名称 & " [" & スケジュール日付_リスト & "] " & 更新キー
        End Get
    End Property

End Class
