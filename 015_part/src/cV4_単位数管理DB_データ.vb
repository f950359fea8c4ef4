' Holds one row of the monthly unit-count table for a user, month, service kind and office. Each
' row carries unit counts, amounts split between insurance, public funding and the user, and a
' self-pay priority rank where 0 means none. Public fields map to table columns by reflection
' through the cached MyPublicFieldList, which LoadData_Ado, SaveData_Ado, Clone and IsUpdate all
' walk; values kept in properties are computed and never stored. Calc当月単位数 and
' Calc給付単位数や自費単位数や利用者負担額など only add, so rows must first be zeroed as Makeサービス種類別単位数リスト_初期化 does.
' Calcサービス種類別_制限給付値 reads the ranks and overwrites 単位数_自費分, and Saveデータ_リスト diffs the list against
' stored rows by 更新キー.
Option Explicit On

Imports FCLib

Public Class cV4_単位数管理DB_データ

    ''' <summary>
    ''' Each public field below is a table column: LoadData_Ado and SaveData_Ado convert its name
    ''' with cデータ_基本.Convertフィールド名 and move only String, Int32 and DateTime fields, so adding a
    ''' public field adds a column they read and write.
    ''' </summary>
    Public ログ更新情報                            As String
    ''' <summary>
    ''' 更新キー is the row identity Saveデータ_リスト uses to pair stored and new rows; the public
    ''' constructor and Clone give a fresh GUID, while the private constructor leaves it empty until
    ''' LoadData_Ado fills it.
    ''' </summary>
    Public 更新キー, 利用者名, FK_メイン, FK_利用者    As String
    ''' <summary>
    ''' Filled in the public constructor from a date through d日付関係.西暦YM_Int.
    ''' </summary>
    Public 対象年月                                As Integer
    ''' <summary>
    ''' サービス種類 may hold more than its two-character code once SaveData_Ado has rewritten it, so
    ''' comparisons go through strサービス種類.
    ''' </summary>
    Public サービス種類, FK_事業所                 As String

    ''' <summary>
    ''' ToString shows the collection flag as 済 whenever 実績回収フラグ is not empty, whatever its text.
    ''' </summary>
    Public 実績回収フラグ, 提供実施フラグ          As String
    ''' <summary>
    ''' Besides the reflective pass, LoadData_Ado and Saveデータ_リスト read and write this value a second
    ''' time under its literal column name.
    ''' </summary>
    Public 単位数_当月利用分                       As Integer

    ''' <summary>
    ''' Holds within-limit units summed by Calc給付単位数や自費単位数や利用者負担額など; the same amount also goes to
    ''' 単位数_支給限度内単位数 there.
    ''' </summary>
    Public 単位数_保険対象分                       As Integer
    ''' <summary>
    ''' Amounts are sums over the office's invoice total rows; 金額_公費負担分 adds the three
    ''' public-funding slots of each row.
    ''' </summary>
    Public 金額_保険負担分, 金額_公費負担分        As Integer
    Public 金額_利用者負担分                       As Integer
    ''' <summary>
    ''' Set only from kind 99 rows, where Is有効なデータ uses it instead of the unit count.
    ''' </summary>
    Public 金額_その他課金分                       As Integer

    ''' <summary>
    ''' Summed by Calc給付単位数や自費単位数や利用者負担額など, then overwritten by Calcサービス種類別_制限給付値 for rows that take
    ''' part of the excess over the monthly limit.
    ''' </summary>
    Public 単位数_自費分                           As Integer

    ''' <summary>
    ''' Becomes True as LoadData_Ado starts and is never set back to False, so IsLoad also reports
    ''' rows whose load threw part way.
    ''' </summary>
    Private mIsLoad_Ado As Boolean = False

    ''' <summary>
    ''' Builds a one-line debug label from the user name in the cache and the two-character kind. It
    ''' adds three unit counts, each formatted with thousands separators and fixed to six half-width
    ''' columns. It ends with the collection flag, the office's individual name for this kind and
    ''' the update key.
    ''' </summary>
    Public Function ToString() As String
        Dim l利用者 As cCashRiyosya
        Dim l事業所 As cCashJigyosyo
        Dim ret As String = ""
        l利用者 = mCashManager.Get利用者情報(FK_利用者)
        ret = ret & l利用者.simei & "(" & FK_利用者 & ")"
        ret = ret & " サ：" & Mid(サービス種類, 1, 2)
        ' For example 12345 becomes "12,345" before being fixed to six columns.
        ret = ret & " 全(" & s文字関係.To文字列_半角文字数桁固定(Format(単位数_当月利用分, "#,##0"), 6, False) & ")"
        ret = ret & " 保(" & s文字関係.To文字列_半角文字数桁固定(Format(単位数_保険対象分, "#,##0"), 6, False) & ")"
        ret = ret & " ★超(" & s文字関係.To文字列_半角文字数桁固定(Format(単位数_自費分, "#,##0"), 6, False) & ")"
        ret = ret & " 回収:" & CStr(IIf("" <> 実績回収フラグ, "済", "　"))
        l事業所 = mCashManager.Get_サービス事業所情報_PK_Key(FK_事業所)
        ret = ret & " 事：" & l事業所.GetKobetuMeisyo(Left(サービス種類, 2)) & "(" & FK_事業所 & ")"
        ret = ret & " " & 更新キー
        Return ret
    End Function

    Public ReadOnly Property IsLoad() As Boolean
        Get
            Return mIsLoad_Ado
        End Get
    End Property


    ''' <summary> 今月の制限給付値（要は支給限度額） </summary>
    Private m制限給付値 As Integer = Integer.MinValue
    ''' <summary> 今月の制限給付値（要は支給限度額） </summary>
    Public Property 制限給付値() As Integer
        Get
            ' Integer.MinValue means no limit has been set yet. LoadData_Ado skips it when
            ' is自社の利用者 is True, and Makeサービス種類別単位数リスト_初期化 sets it only for kinds whose ToInt value
            ' is positive. It is not a field, so it is never saved.
            Return Me.m制限給付値
        End Get
        Set(ByVal Value As Integer)
            ' Written by LoadData_Ado, Makeサービス種類別単位数リスト_初期化 and Calcサービス種類別_制限給付値; the last
            ' lowers it to the units left after the excess is taken.
            Me.m制限給付値 = Value
        End Set
    End Property

    ''' <summary>
    ''' Reset to 0 by both the initialiser and Calc給付単位数や自費単位数や利用者負担額など, then summed from total
    ''' rows; like the other property-backed values it is not a table column.
    ''' </summary>
    Private m単位数_支給限度内単位数 As Integer = 0  ' 折り返しの結果
    ''' <summary> 折り返しの結果 </summary>
    Public Property 単位数_支給限度内単位数() As Integer
        Get
            Return Me.m単位数_支給限度内単位数
        End Get
        Set(ByVal Value As Integer)
            Me.m単位数_支給限度内単位数 = Value
        End Set
    End Property

    ''' <summary>
    ''' Limit-exempt units. Additive rows add their units, exempt detail rows add units minus their
    ''' over-limit part, and total rows add special care and treatment units.
    ''' </summary>
    Private m単位数_限度対象外 As Integer
    Public Property 単位数_限度対象外() As Integer
        Get
            Return Me.m単位数_限度対象外
        End Get
        Set(ByVal Value As Integer)
            Me.m単位数_限度対象外 = Value
        End Set
    End Property
    ''' <summary>
    ''' Over-limit units from additive and exempt detail rows; Calc給付単位数や自費単位数や利用者負担額など writes the
    ''' backing field directly.
    ''' </summary>
    Private m単位数_限度対象外_超過分 As Integer
    Public Property 単位数_限度対象外_超過分() As Integer
        Get
            Return Me.m単位数_限度対象外_超過分
        End Get
        Set(ByVal Value As Integer)
            Me.m単位数_限度対象外_超過分 = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigned, not added, by Calc給付単位数や自費単位数や利用者負担額など, so the last matching total row wins; total
    ''' rows that are not 30-day-over schedules set it to 0.
    ''' </summary>
    Private m単位数_30日超ショートステイ As Integer
    Public Property 単位数_30日超ショートステイ() As Integer
        Get
            Return Me.m単位数_30日超ショートステイ
        End Get
        Set(ByVal Value As Integer)
            Me.m単位数_30日超ショートステイ = Value
        End Set
    End Property
    ''' <summary>
    ''' 0 means no self-pay priority, and 1 to 3 map to the first to third slots of the month info;
    ''' only code in this class can change it.
    ''' </summary>
    Private m自費_優先順位 As Integer = 0
    Public ReadOnly Property 自費_優先順位() As Integer
        Get
            Return Me.m自費_優先順位
        End Get
    End Property
    ''' <summary>
    ''' Only the first two characters identify the kind; Find, Equals_スケジュール一致 and the priority
    ''' methods all match on this plus FK_事業所.
    ''' </summary>
    Public ReadOnly Property strサービス種類() As String
        Get
            Return Left(Me.サービス種類, 2)
        End Get
    End Property

    ''' <summary> 優先順位が 1 以上だったのを 0 にする</summary>
    Public Shared Sub 自費_優先順位_リセット(ByRef i単位数管理_リスト As List(Of cV4_単位数管理DB_データ))
        '' 優先順位が 1 以上だったのを 0 にする
        For Each d単位数管理 In i単位数管理_リスト
            With d単位数管理
                ' Ranks of 0 or below are left as they are; the rows stay in the list with their
                ' amounts.
                If .自費_優先順位 > 0 Then .m自費_優先順位 = 0
            End With
        Next
    End Sub

    ''' <summary> 最大の優先順位をとる</summary>
    Public Shared Function MAX_自費_優先順位(ByRef i単位数管理_リスト As List(Of cV4_単位数管理DB_データ)) As Integer
        ' Returns the next free rank, not the maximum. Ranks {0, 1, 2} give 3, and once the
        ' highest rank reaches 3 it returns 0, meaning no rank is left; an empty list gives 1.
        Dim max As Integer = 0
        '' 最大の優先順位をとる
        For Each d単位数管理 In i単位数管理_リスト
            If d単位数管理.自費_優先順位 > max Then
                max = d単位数管理.自費_優先順位
            End If
        Next
        If max >= 3 Then
            max = 0
        Else
            max += 1
        End If
        Return max
    End Function

    ''' <summary> 最大定数をとり、設定する。</summary>
    Public Shared Sub Set最大の自費_優先順位(ByRef i単位数管理_リスト As List(Of cV4_単位数管理DB_データ), iサービス種類 As Object, iFK_事業所 As String)
        'A. サービス No を指定して、No の優先順位を設定する
        'B. 最大優先順位をとり、それに 1 加算する
        Dim max As Integer = 0

        '' 最大の優先順位をとる
        For Each d単位数管理 In i単位数管理_リスト
            ' The highest positive rank across all offices and kinds becomes the base for the new
            ' rank.
            With d単位数管理
                If .自費_優先順位 > 0 Then
                    If .自費_優先順位 > max Then
                        max = .自費_優先順位
                    End If
                End If
            End With
        Next

        '' 同じ、サービス　事業所 で最も高い順位を設定する
        For Each d単位数管理 In i単位数管理_リスト
            With d単位数管理
                ' The kind is compared through ToString, so a number or a string holding the
                ' two-character code both match.
                If .strサービス種類 = iサービス種類.ToString _
            AndAlso .FK_事業所 = iFK_事業所 Then
                    ' The first matching row that already has a rank ends the whole method,
                    ' leaving later rows untouched; otherwise every matching row gets max + 1,
                    ' with no wrap at 3. For ranks {1, 2} an unranked row gets 3;
                    ' Set月単位情報に自費優先順位情報 ignores ranks above 3.
                    If .自費_優先順位 > 0 Then
                        Return
                    End If
                    .m自費_優先順位 = max + 1       '' 最も高い順位を加算
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Creates an unsaved row with a new GUID as 更新キー; amounts stay 0 and 制限給付値 stays at
    ''' Integer.MinValue until a calculation sets them.
    ''' </summary>
    Public Sub New(ByVal iFK_メイン As String, ByVal iFK_利用者 As String, ByVal i年月 As Date, ByVal iサービス種類 As String, ByVal iFK_事業所 As String)
        With Me

            .更新キー = System.Guid.NewGuid.ToString()
            .FK_メイン = iFK_メイン
            .FK_利用者 = iFK_利用者
            .対象年月 = d日付関係.西暦YM_Int(i年月)
            .FK_事業所 = iFK_事業所
            .サービス種類 = iサービス種類

        End With
    End Sub

    ''' <summary>
    ''' Selects all columns of tblName for one user and month, joined through FK_メイン to the monthly
    ''' master row. The master is the actual-result table when tblName contains 実績, otherwise the
    ''' plan table. Masters that carry deletion info are excluded.
    ''' </summary>
    Public Shared Function MakeSQL_単位数管理データ(ByVal tblName As String, ByVal iFK_利用者 As String, ByVal i年月 As Integer, ByVal iその他条件 As String) As String
        Dim tbl_FK_メイン As String
        Dim sqlYM As String
        Dim sqlJyotai As String

        Dim tbl As String = "T_予定管理_月間個人予定_月単位"
        tbl_FK_メイン = "PK_メイン"
        sqlYM = "対象年月"
        sqlJyotai = "状態"
        If InStr(tblName, "実績") > 0 Then
            tbl = "T_実績管理_月間個人実績_月単位"
        End If

        ' iその他条件 is placed right after M.[状態] and must complete that comparison, for example with
        ' an operator and value. The clause from AdoMakeSqlWhere for alias K follows it, and
        ' single quotes in the user key are doubled before insertion.
        Dim sql As String = "Select K.* From [{0}] K " &
            "Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = K.[FK_メイン] And M.[FK_利用者] = '{3}' And M.[{4}] = '{5}' And M.[{6}] {7} {8}"
        Dim msg As String = String.Format(sql, tblName, tbl, tbl_FK_メイン, Replace(iFK_利用者, "'", "''"), sqlYM, i年月, sqlJyotai, iその他条件, AdoMakeSqlWhere("K", True))
        Return msg
    End Function


    ''' <summary>
    ''' Private, so it is used only inside this class: to get the type for the field cache and to
    ''' create rows that LoadData_Ado then fills.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Starts as an empty array with upper bound -1, which the property below treats as not yet
    ''' built.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo(-1) {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' Filled on first access with the public fields of the class. Properties are not
            ' fields, so 制限給付値, the ranks and the other property-backed values never take part in
            ' load, save, clone or compare.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cV4_単位数管理DB_データ().GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>
    ''' Fills this row from the current record of adoObj. When the user is not the company's own, it
    ''' also takes the month's limit for the two-character kind from i月単位情報.
    ''' </summary>
    Public Sub LoadData_Ado(adoObj As FCLib.cAdo, i月単位情報 As cV4_請求_月単位情報, is自社の利用者 As Boolean)

        mIsLoad_Ado = True  ' Load の最初に設定

        Dim fldInfo As System.Reflection.FieldInfo
        Dim fld As String
        Dim サービス名称 As String
        For Each fldInfo In MyPublicFieldList
            With fldInfo
                fld = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.en項目名_アンダーバー, .Name)  ' 名前「制限給付値」はセットしない
                ' Fields of any type other than String, Int32 and DateTime are skipped.
                If .FieldType.Name = "String" Then
                    .SetValue(Me, adoObj.GetString(fld))
                ElseIf .FieldType.Name = "Int32" Then
                    .SetValue(Me, adoObj.GetInt(fld))
                ElseIf .FieldType.Name = "DateTime" Then
                    .SetValue(Me, adoObj.GetDate(fld))
                End If
            End With
        Next

        ' When is自社の利用者 is True, 制限給付値 keeps whatever it had, Integer.MinValue on a fresh row.
        If is自社の利用者 Then
            ' Nop
        Else
            サービス名称 = Left(Me.サービス種類, 2)
            Me.制限給付値 = i月単位情報.get_サービス種類別_制限給付値(サービス名称)
        End If


        ' Read again by its literal column name, matching the explicit SetInt in Saveデータ_リスト, so
        ' this column is used whatever name the conversion produced for the field.
        Me.単位数_当月利用分 = adoObj.GetInt("単位数_当月利用分")

        mIsLoad_Ado = True  ' Load の最後にも設定

    End Sub

    ''' <summary>
    ''' Copies every public field from the source by reflection, then gives this row a new key so
    ''' both can be saved as separate records; ranks, 制限給付値 and other property-backed values are not
    ''' copied.
    ''' </summary>
    Public Sub Clone(ByRef fromスケジュール As cV4_単位数管理DB_データ)
        Dim fldInfo As System.Reflection.FieldInfo
        For Each fldInfo In cV4_単位数管理DB_データ.MyPublicFieldList
            With fldInfo
                .SetValue(Me, .GetValue(fromスケジュール))

            End With
        Next
        Me.更新キー = System.Guid.NewGuid.ToString()
    End Sub

    ''' <summary>
    ''' Two rows are the same schedule when their two-character kinds and office keys match;
    ''' amounts, user and month are not compared.
    ''' </summary>
    Public Function Equals_スケジュール一致(ByVal targetData As cV4_単位数管理DB_データ) As Boolean
        Dim other As cV4_単位数管理DB_データ = targetData
        If Left(Me.サービス種類, 2) = other.strサービス種類 AndAlso
            Me.FK_事業所 = other.FK_事業所 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns the first row with the office key and two-character kind, so later duplicates are
    ''' never returned; a Nothing list or no match gives Nothing. iサービス種類 goes through ToString, so
    ''' a number or a string works.
    ''' </summary>
    Public Shared Function Find(ByRef i単位数管理_リスト As List(Of cV4_単位数管理DB_データ), ByVal iFK_事業所 As String, ByVal iサービス種類 As Object) As cV4_単位数管理DB_データ
        If i単位数管理_リスト Is Nothing Then
            Return Nothing
        End If

        For Each d単位数管理 In i単位数管理_リスト
            With d単位数管理
                If .FK_事業所 = iFK_事業所 AndAlso
                    .strサービス種類 = iサービス種類.ToString Then
                    Return d単位数管理
                End If
            End With
        Next
        Return Nothing
    End Function

    Public ReadOnly Property Is有効なデータ() As Boolean
        Get
            ' Kinds other than 99 count when units used this month are above 0, while kind 99
            ' counts only by its other-charge amount. Saveデータ_リスト uses this to decide which
            ' matched rows keep their stored record.
            If 99 <> ToInt(Me.サービス種類, False) AndAlso Me.単位数_当月利用分 > 0 Then
                Return True
            ElseIf 99 = ToInt(Me.サービス種類, False) AndAlso Me.金額_その他課金分 > 0 Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Clears the three self-pay slots and writes each ranked row as office key and two-character
    ''' kind joined by a comma. A later row with the same rank overwrites an earlier one, and ranks
    ''' above 3 are ignored. Makeサービス種類別単位数リスト_初期化 reads these slots and accepts both the comma and
    ''' the &amp;c_ separator.
    ''' </summary>
    Public Shared Sub Set月単位情報に自費優先順位情報(ByRef i単位数管理_リスト As List(Of cV4_単位数管理DB_データ), ByRef o月単位情報 As c請求_月単位情報)
        With o月単位情報
            .自費_第一優先_指定事業所番号 = ""
            .自費_第二優先_指定事業所番号 = ""
            .自費_第三優先_指定事業所番号 = ""

            For Each d単位数管理 In i単位数管理_リスト
                With d単位数管理
                    ' ///////////////////////// 優先順位設定
                    If .自費_優先順位 > 0 Then
                        Select Case .自費_優先順位
                            Case 1
                                o月単位情報.自費_第一優先_指定事業所番号 = .FK_事業所 & "," & .strサービス種類
                            Case 2
                                o月単位情報.自費_第二優先_指定事業所番号 = .FK_事業所 & "," & .strサービス種類
                            Case 3
                                o月単位情報.自費_第三優先_指定事業所番号 = .FK_事業所 & "," & .strサービス種類
                        End Select
                    End If

                End With
            Next
        End With

    End Sub
    ''' <summary>
    ''' Prepares the list for a month. It zeros units and amounts, refreshes 制限給付値 and adds a row
    ''' for each schedule kind and office not yet present. For own-company months when fc.Is施設系 is
    ''' False, it also rebuilds the ranks from the three priority slots of the month info.
    ''' </summary>
    Public Shared Sub Makeサービス種類別単位数リスト_初期化(iプランまたは実績 As en.プランまたは実績, ByRef i月間スケジュールDB_リスト As List(Of cV4_提供票_月間DB_データ), ByRef io月単位情報 As cV4_請求_月単位情報, ByRef io単位数管理_リスト As List(Of cV4_単位数管理DB_データ))
        '' 予定作成
        '' 実績作成        実績回収フラグ = "調査済み"
        For Each d In io単位数管理_リスト
            With d
                .単位数_当月利用分 = 0
                .単位数_支給限度内単位数 = 0
                ' Kinds whose ToInt value is not above 0 keep their current 制限給付値. 単位数_保険対象分 and
                ' 単位数_自費分 are not reset here.
                If 0 < ToInt(.サービス種類, False) Then
                    Dim サービス名称 As String = .strサービス種類
                    .制限給付値 = io月単位情報.get_サービス種類別_制限給付値(サービス名称)
                End If
                .金額_保険負担分 = 0
                .金額_利用者負担分 = 0
                .金額_公費負担分 = 0
                .金額_その他課金分 = 0
            End With
        Next


        For Each d月間 In i月間スケジュールDB_リスト
            With d月間
                '' 1)まず、今の明細データから単位数一覧データに追加
                Dim lFind As Boolean = False
                ' The search includes rows added earlier in this loop, so several schedule lines
                ' for one kind and office produce a single row.
                For Each d月単位 In io単位数管理_リスト
                    With d月単位
                        If .strサービス種類 = d月間.strサービス種類 AndAlso
                            .FK_事業所 = d月間.FK_事業所 Then
                            lFind = True
                            Exit For
                        End If
                    End With
                Next
                If lFind = False Then
                    ' The new row takes its main key, user key and month from the schedule line,
                    ' with a fresh GUID and zero amounts.
                    Dim d As New cV4_単位数管理DB_データ(.FK_メイン, .FK_利用者, d日付関係.月初(.対象年月), d月間.サービス種類, d月間.FK_事業所)
                    io単位数管理_リスト.Add(d)
                End If
            End With
        Next

        ' Priorities are rebuilt only under those two conditions; otherwise existing ranks stay as
        ' they were.
        If io月単位情報.Is自社 = False OrElse fc.Is施設系 Then
            '' NOP
        Else
            '' 4) 自費優先順位リストの検討

            '' // 全サービス事業所を対象とする場合（まだ対象にしていない）
            ' q) 別表3のデータから、自費全サービス事業所リストを作成
            ' w) 自費優先順位の区分支給限度基準額の合計と、支給限度基準額と比較する（3つ）
            ' w1)合計が支給限度額を超えている場合、ｑのリストを優先順位設定する

            Dim l制限給付順位_リスト As New List(Of cV4_単位数管理DB_データ.順位別_制限給付_データ)
            Dim l制限給付順位データ As New cV4_単位数管理DB_データ.順位別_制限給付_データ
            Dim buf() As String
            ' Each slot holds office key and kind joined by "," or "&c_". Replacing &c_ lets one
            ' Split handle both, and a slot whose office part is empty adds nothing.
            buf = Split(Replace(io月単位情報.自費_第一優先_指定事業所番号, "&c_", ","), ",")
            buf = s文字関係.RedimPreserve(buf, 2)
            If "" <> buf(0) Then
                l制限給付順位データ = New cV4_単位数管理DB_データ.順位別_制限給付_データ
                l制限給付順位データ.FK_事業所 = buf(0)
                l制限給付順位データ.サービス種類 = buf(1)
                l制限給付順位_リスト.Add(l制限給付順位データ)
            End If

            buf = Split(Replace(io月単位情報.自費_第二優先_指定事業所番号, "&c_", ","), ",")
            buf = s文字関係.RedimPreserve(buf, 2)
            If "" <> buf(0) Then
                l制限給付順位データ = New cV4_単位数管理DB_データ.順位別_制限給付_データ
                l制限給付順位データ.FK_事業所 = buf(0)
                l制限給付順位データ.サービス種類 = buf(1)
                l制限給付順位_リスト.Add(l制限給付順位データ)
            End If

            buf = Split(Replace(io月単位情報.自費_第三優先_指定事業所番号, "&c_", ","), ",")
            buf = s文字関係.RedimPreserve(buf, 2)
            If "" <> buf(0) Then
                l制限給付順位データ = New cV4_単位数管理DB_データ.順位別_制限給付_データ
                l制限給付順位データ.FK_事業所 = buf(0)
                l制限給付順位データ.サービス種類 = buf(1)
                l制限給付順位_リスト.Add(l制限給付順位データ)
            End If

            ' Walks backwards so RemoveAt does not skip the entry after a removed one. An entry is
            ' dropped when no schedule line this month has its kind and office.
            For i = l制限給付順位_リスト.Count - 1 To 0 Step -1
                Dim l見つかった As Boolean = False
                For Each d月間 In i月間スケジュールDB_リスト
                    With d月間
                        If .strサービス種類 = l制限給付順位_リスト(i).サービス種類 AndAlso
                           .FK_事業所 = l制限給付順位_リスト(i).FK_事業所 Then
                            l見つかった = True
                            Exit For
                        End If
                    End With
                Next
                If l見つかった = False Then
                    l制限給付順位_リスト.RemoveAt(i)
                End If
            Next

            ' When no priority survives, ranks and slots are left unchanged.
            If l制限給付順位_リスト.Count > 0 Then
                For Each d単位数管理 In io単位数管理_リスト
                    With d単位数管理
                        ' All ranks are cleared before reassigning, so a row that lost its slot
                        ' ends with 0.
                        .m自費_優先順位 = 0
                    End With
                Next

                For Each d単位数管理 In io単位数管理_リスト
                    With d単位数管理
                        For j = 0 To l制限給付順位_リスト.Count - 1
                            If .strサービス種類 = l制限給付順位_リスト(j).サービス種類 AndAlso
                            .FK_事業所 = l制限給付順位_リスト(j).FK_事業所 Then
                                ' Ranks follow positions in the surviving list, closing gaps: with
                                ' slots A, B and C where B has no schedule, A gets 1 and C gets 2.
                                .m自費_優先順位 = j + 1
                                Exit For
                            End If
                        Next
                    End With
                Next

                ' The slots are rewritten from the surviving list with &c_ as separator. In the
                ' example above, C moves to the second slot and the third is left empty.
                io月単位情報.自費_第二優先_指定事業所番号 = ""
                io月単位情報.自費_第三優先_指定事業所番号 = ""
                If "" <> l制限給付順位_リスト(0).FK_事業所 Then io月単位情報.自費_第一優先_指定事業所番号 = l制限給付順位_リスト(0).FK_事業所 & "&c_" & l制限給付順位_リスト(0).サービス種類
                If l制限給付順位_リスト.Count >= 2 Then
                    If "" <> l制限給付順位_リスト(1).FK_事業所 Then io月単位情報.自費_第二優先_指定事業所番号 = l制限給付順位_リスト(1).FK_事業所 & "&c_" & l制限給付順位_リスト(1).サービス種類 Else io月単位情報.自費_第二優先_指定事業所番号 = "" : io月単位情報.自費_第三優先_指定事業所番号 = ""
                End If
                If l制限給付順位_リスト.Count >= 3 Then
                    If "" <> l制限給付順位_リスト(2).FK_事業所 Then io月単位情報.自費_第三優先_指定事業所番号 = l制限給付順位_リスト(2).FK_事業所 & "&c_" & l制限給付順位_リスト(2).サービス種類 Else io月単位情報.自費_第三優先_指定事業所番号 = ""
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds each total row's units to the matching row's 単位数_当月利用分. Because it only adds, the list
    ''' must already be zeroed; rows with no matching management row are ignored.
    ''' </summary>
    Public Shared Sub Calc当月単位数(ByRef i別表_リスト As List(Of cV4_請求_基本), ByRef io単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ))

        For Each d請求_基本 As cV4_請求_基本 In i別表_リスト
            ' 単位数管理_リスト = 別表_リスト
            ' 当月単位数 = 単位数又は金額
            With d請求_基本
                If .Is合計行 = False Then Continue For

                ' Units within the kind limit are the default; additive rows and kinds 31 and 34
                ' use the limit-exempt units instead.
                Dim c単位数又は金額 As Integer = .公費含む種類支給限度基準内単位数(0)
                Dim d単位数管理 As cV4_単位数管理DB_データ = cV4_単位数管理DB_データ.Find(io単位数管理DB_リスト, .FK_事業所, .strサービス種類)
                If d単位数管理 IsNot Nothing Then
                    With d単位数管理
                        If d請求_基本.Is特地加算行 OrElse
                            d請求_基本.intサービス種類 = 31 Then
                            c単位数又は金額 = d請求_基本.公費含む区分支給限度対象外_単位数(0)
                        ElseIf d請求_基本.intサービス種類 = 34 Then
                            c単位数又は金額 = d請求_基本.公費含む区分支給限度対象外_単位数(0)
                        End If
                        .単位数_当月利用分 += c単位数又は金額
                    End With
                End If
            End With
        Next

        Return

    End Sub

    '''<summary>  単位数管理_リストに次のものを更新
    '''           【単位数管理_リスト】
    '''           *  FK        ：基本の利用者 FK と事業所 FK
    '''           *  単位数_保険対象分           ：http://127.0.0.1/_Language/crview.php?crname=計画書等/居宅サービス計画書(2)/08-2.html
    '''           *  単位数_支給限度内単位数     ：http://127.0.0.1/_Language/crview.php?crname=計画書等/居宅サービス計画書(2)/08-1.html
    '''           *  単位数_自費分               ：http://127.0.0.1/_Language/crview.php?crname=計画書等/居宅サービス計画書(2)/08-3.html
    '''           *  単位数_30日超ショートステイ
    '''           *  単位数_限度対象外
    '''           *  単位数_限度対象外_超過分
    '''           *  制限給付値</summary>
    Public Shared Sub Calc給付単位数や自費単位数や利用者負担額など(ByRef i別表_リスト As List(Of cV4_請求_基本),
                                ByRef io単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ),
                                i集計行_52特別療養費データ As cデータ_特別療養費,
                                i集計行_22特別療養費データ As cデータ_特別療養費,
                                i集計行_25特別療養費データ As cデータ_特別療養費,
                                i集計行_52特定治療データ As cデータ_特定治療,
                                i集計行_22特定治療データ As cデータ_特定治療,
                                i集計行_25特定治療データ As cデータ_特定治療)

        ' Resets the accumulators this method fills. 制限給付値 and 金額_その他課金分 are not reset here,
        ' although the latter is added to below.
        For Each d単位数管理 In io単位数管理DB_リスト
            With d単位数管理
                '// 集計　利用者個別計画サービス（別表）
                .単位数_保険対象分 = 0
                .単位数_自費分 = 0
                .単位数_支給限度内単位数 = 0
                .単位数_当月利用分 = 0
                .単位数_限度対象外 = 0
                .単位数_限度対象外 = 0
                .単位数_限度対象外_超過分 = 0
                .金額_保険負担分 = 0
                .金額_公費負担分 = 0
                .金額_利用者負担分 = 0
            End With
        Next

        For Each d請求_基本 As cV4_請求_基本 In i別表_リスト
            With d請求_基本
                ' Rows accepted by c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算 are routed before the exempt
                ' check. Both branches skip 30-day-over schedules and feed only the exempt and
                ' over-limit counters, not 当月利用分.
                If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(.strサービス種類, .サービスコード) Then
                    If .Is30日超スケジュール Then Continue For
                    Dim d処遇改善 As cV4_単位数管理DB_データ = Find(io単位数管理DB_リスト, .FK_事業所, .strサービス種類)
                    If d処遇改善 IsNot Nothing Then
                        d処遇改善.m単位数_限度対象外_超過分 += .区分支給限度基準を超える単位数
                        d処遇改善.単位数_限度対象外 += .公費含むサービス単位数_金額(0)
                    End If
                ' Exempt detail rows keep only their within-limit part as exempt: 500 units with
                ' 100 over the limit add 400 to 単位数_限度対象外 and 100 to the over-limit count.
                ElseIf .Is明細行の限度基準対象外サービス Then
                    If .Is30日超スケジュール Then Continue For
                    Dim d限度対象外 As cV4_単位数管理DB_データ = Find(io単位数管理DB_リスト, .FK_事業所, .strサービス種類)
                    If d限度対象外 IsNot Nothing Then
                        d限度対象外.単位数_限度対象外 += .公費含むサービス単位数_金額(0)
                        d限度対象外.m単位数_限度対象外_超過分 += .区分支給限度基準を超える単位数
                        d限度対象外.単位数_限度対象外 -= .区分支給限度基準を超える単位数
                    End If
                Else
                    ' Only total rows reach the main accumulation.
                    If Not .Is合計行 Then Continue For

                    Dim l当月利用分 As Integer = .公費含むサービス単位数_金額(0)
                    Dim l30日超ショートステイ As Integer = 0
                    Dim l限度対象外 As Integer = 0
                    Dim l支給限度内単位数 As Integer = .公費含む区分支給限度基準内単位数(0)
                    ' Over-limit units from both the category and kind limits. For a 30-day-over
                    ' schedule they move to the short-stay figure instead.
                    Dim l超過単位数 As Integer = .区分支給限度基準を超える単位数 + .種類支給限度基準を超える単位数
                    If .Is30日超スケジュール Then
                        l30日超ショートステイ = l超過単位数
                        l超過単位数 = 0
                    End If
                    Dim l公費請求額 As Integer = .公費請求額(0) + .公費請求額(1) + .公費請求額(2)
                    Dim l公費本人負担額 As Integer = .公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)
                    Dim l費用総額 As Integer = .費用総額
                    Dim l保険給付額 As Integer = .保険給付額
                    Dim l全額自費分 As Integer = .利用者負担額_全額自費分
                    Dim lその他課金分 As Integer = 0
                    ' Only kind 99 rows report their full self-pay as other charges.
                    If 99 = ToInt(.サービス種類, False) Then lその他課金分 = .利用者負担額_全額自費分
                    Dim l自費分 As Integer = 0
                    Dim l療養費_単位数 As Integer = 0
                    Dim l療養費_費用総額 As Integer = 0
                    Dim l療養費_保険請求額 As Integer = 0
                    Dim l療養費_公費請求額 As Integer = 0
                    Dim l特定治療_単位数 As Integer = 0
                    Dim l特定治療_費用総額 As Integer = 0
                    Dim l特定治療_保険請求額 As Integer = 0
                    Dim l特定治療_公費請求額 As Integer = 0
                    ' Special care and treatment totals are added to total rows of kinds 52 or 55,
                    ' 22 or 2A, and 25 or 2B, each group using its own pair of aggregates; a
                    ' Nothing aggregate adds 0.
                    If .Is合計行 AndAlso Not .Is30日超スケジュール Then
                        If 52 = .intサービス種類 OrElse 55 = .intサービス種類 Then
                            If i集計行_52特別療養費データ IsNot Nothing Then
                                l療養費_単位数 = i集計行_52特別療養費データ._p合計_保険分_単位数X回数
                                l療養費_費用総額 = i集計行_52特別療養費データ._p合計_費用総額
                                l療養費_保険請求額 = i集計行_52特別療養費データ._p合計_保険分_請求額
                                l療養費_公費請求額 = i集計行_52特別療養費データ._p合計_公費1_請求額 + i集計行_52特別療養費データ._p合計_公費2_請求額 + i集計行_52特別療養費データ._p合計_公費3_請求額
                            End If
                            If i集計行_52特定治療データ IsNot Nothing Then
                                l特定治療_単位数 = i集計行_52特定治療データ._p合計_保険分_単位数X回数
                                l特定治療_費用総額 = i集計行_52特定治療データ._p合計_費用総額
                                l特定治療_保険請求額 = i集計行_52特定治療データ._p合計_保険分_請求額
                                l特定治療_公費請求額 = i集計行_52特定治療データ._p合計_公費1_請求額 + i集計行_52特定治療データ._p合計_公費2_請求額 + i集計行_52特定治療データ._p合計_公費3_請求額
                            End If
                        ElseIf 22 = .intサービス種類 OrElse "2A" = .strサービス種類 Then
                            If i集計行_22特別療養費データ IsNot Nothing Then
                                l療養費_単位数 = i集計行_22特別療養費データ._p合計_保険分_単位数X回数
                                l療養費_費用総額 = i集計行_22特別療養費データ._p合計_費用総額
                                l療養費_保険請求額 = i集計行_22特別療養費データ._p合計_保険分_請求額
                                l療養費_公費請求額 = i集計行_22特別療養費データ._p合計_公費1_請求額 + i集計行_22特別療養費データ._p合計_公費2_請求額 + i集計行_22特別療養費データ._p合計_公費3_請求額
                            End If
                            If i集計行_22特定治療データ IsNot Nothing Then
                                l特定治療_単位数 = i集計行_22特定治療データ._p合計_保険分_単位数X回数
                                l特定治療_費用総額 = i集計行_22特定治療データ._p合計_費用総額
                                l特定治療_保険請求額 = i集計行_22特定治療データ._p合計_保険分_請求額
                                l特定治療_公費請求額 = i集計行_22特定治療データ._p合計_公費1_請求額 + i集計行_22特定治療データ._p合計_公費2_請求額 + i集計行_22特定治療データ._p合計_公費3_請求額
                            End If
                        ElseIf 25 = .intサービス種類 OrElse "2B" = .strサービス種類 Then
                            If i集計行_25特別療養費データ IsNot Nothing Then
                                l療養費_単位数 = i集計行_25特別療養費データ._p合計_保険分_単位数X回数
                                l療養費_費用総額 = i集計行_25特別療養費データ._p合計_費用総額
                                l療養費_保険請求額 = i集計行_25特別療養費データ._p合計_保険分_請求額
                                l療養費_公費請求額 = i集計行_25特別療養費データ._p合計_公費1_請求額 + i集計行_25特別療養費データ._p合計_公費2_請求額 + i集計行_25特別療養費データ._p合計_公費3_請求額
                            End If
                            If i集計行_25特定治療データ IsNot Nothing Then
                                l特定治療_単位数 = i集計行_25特定治療データ._p合計_保険分_単位数X回数
                                l特定治療_費用総額 = i集計行_25特定治療データ._p合計_費用総額
                                l特定治療_保険請求額 = i集計行_25特定治療データ._p合計_保険分_請求額
                                l特定治療_公費請求額 = i集計行_25特定治療データ._p合計_公費1_請求額 + i集計行_25特定治療データ._p合計_公費2_請求額 + i集計行_25特定治療データ._p合計_公費3_請求額
                            End If
                        End If
                        ' Those units count both as used this month and as limit-exempt, and their
                        ' costs and claims join the row's cost and claim totals.
                        l当月利用分 += l療養費_単位数 + l特定治療_単位数
                        l限度対象外 += l療養費_単位数 + l特定治療_単位数
                        l費用総額 += l療養費_費用総額 + l特定治療_費用総額
                        l保険給付額 += l療養費_保険請求額 + l特定治療_保険請求額
                        l公費請求額 += l療養費_公費請求額 + l特定治療_公費請求額
                    End If

                    Dim d単位数管理 As cV4_単位数管理DB_データ = Find(io単位数管理DB_リスト, .FK_事業所, .strサービス種類)
                    If d単位数管理 IsNot Nothing Then
                        With d単位数管理
                            .単位数_当月利用分 += l当月利用分
                            .単位数_保険対象分 += l支給限度内単位数
                            ' 自費分 is recomputed from the invoice row, so 30-day-over rows still
                            ' add their over-limit units here.
                            l自費分 = d請求_基本.区分支給限度基準を超える単位数 + d請求_基本.種類支給限度基準を超える単位数
                            .単位数_自費分 += l自費分
                            .単位数_支給限度内単位数 += l支給限度内単位数
                            .単位数_限度対象外 += l限度対象外
                            .金額_保険負担分 += l保険給付額
                            .金額_公費負担分 += l公費請求額
                            ' The user share is cost minus insurance and public claims, plus full
                            ' self-pay: cost 10000, insurance 9000, public 0 and self-pay 500 give
                            ' 1500.
                            .金額_利用者負担分 += l費用総額 - l保険給付額 - l公費請求額 + l全額自費分
                            .金額_その他課金分 += lその他課金分
                            .単位数_30日超ショートステイ = l30日超ショートステイ
                        End With
                    End If
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Spreads the month's units above i月内_最高区分支給限度額 across offices: ranked rows give up units
    ''' first in rank order, then the rows with the most within-limit units. Each affected row gets
    ''' 制限給付値 set to the units left and 単位数_自費分 to the units taken, replacing what the accumulation
    ''' stored.
    ''' </summary>
    Public Shared Sub Calcサービス種類別_制限給付値(ByRef i別表_リスト As List(Of cV4_請求_基本), ByVal i月内_最高区分支給限度額 As Integer, ByRef io単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ))
        ' Four slots indexed by rank minus 1, so ranks used here must lie in 1 to 4.
        Dim l事業所別制限給付_順位(3) As cV4_単位数管理DB_データ.順位別_制限給付_データ
        Dim l全データから抽出した限度額内_単位数の大きい順に30個_リスト() As cV4_単位数管理DB_データ.順位別_制限給付_データ
        For Each d単位数管理 In io単位数管理DB_リスト
            With d単位数管理
                If .自費_優先順位 > 0 Then
                    ' Asserts that no two offices hold the same rank; a later row of the same rank
                    ' still overwrites the slot.
                    _Assert(Not (l事業所別制限給付_順位(.自費_優先順位 - 1).FK_事業所 <> "" AndAlso .FK_事業所 <> l事業所別制限給付_順位(.自費_優先順位 - 1).FK_事業所), "cV4_単位数管理DB_データ:Calcサービス種類別_制限給付値() 事業所別制限給付順位が重複している？ - " & .自費_優先順位 & " FK_事業所=" & .FK_事業所 & " サービス種類=" & .サービス種類)
                    With l事業所別制限給付_順位(.自費_優先順位 - 1)
                        .FK_事業所 = d単位数管理.FK_事業所
                        .サービス種類 = d単位数管理.strサービス種類
                    End With
                End If
            End With
        Next

        '' 8-1 事業所別制限給付_順位合計を求める
        _Assert(l事業所別制限給付_順位(0).FK_事業所 <> "" OrElse
                (l事業所別制限給付_順位(1).FK_事業所 = "" AndAlso l事業所別制限給付_順位(2).FK_事業所 = ""),
                "cV4_単位数管理DB_データ:Calcサービス種類別_制限給付値() 事業所別制限給付順位が1番目からでない？ - 1:(なし) 2:" & l事業所別制限給付_順位(1).FK_事業所 & " 3:" & l事業所別制限給付_順位(2).FK_事業所)
        ' Together with the assert above, this requires ranks to fill from 1 without gaps, so rank
        ' 2 without rank 1 fails.
        _Assert(l事業所別制限給付_順位(1).FK_事業所 <> "" OrElse
                l事業所別制限給付_順位(2).FK_事業所 = "", "cV4_単位数管理DB_データ:Calcサービス種類別_制限給付値() 事業所別制限給付順位が1番目からでない？ - 1:" & l事業所別制限給付_順位(0).FK_事業所 & " 2:(なし) 3:" & l事業所別制限給付_順位(2).FK_事業所)

        '// ///////////////////////////////////////////////////////
        Dim l月内制限給付値_合計 As Integer = 0
        ' The top list holds 7 entries, indexes 0 to 6, sorted by within-limit units, largest
        ' first. An empty FK_事業所 marks an unused entry; structure defaults hold Nothing there,
        ' which VB string comparison treats as equal to "".
        ReDim l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6)

        For Each d別表_基本 As cV4_請求_基本 In i別表_リスト
            If Not d別表_基本.Is合計行 Then Continue For
            If d別表_基本.Is特地加算行 Then Continue For
            ' Additive rows and short-stay 30-day-over rows take no part in the limit split.
            If d別表_基本.Is加減算M_短期系_30日超え Then Continue For

            '// 8-2 順位別制限給付を求める
            Dim 支給限度内サービス単位数 As Integer

            支給限度内サービス単位数 = d別表_基本.公費含む種類支給限度基準内単位数(0) - d別表_基本.公費含む区分支給限度対象外_単位数(0)
            ' Within-limit units are kind-limit units minus exempt units, floored at 0: 12000 and
            ' 2000 give 10000.
            If 支給限度内サービス単位数 < 0 Then 支給限度内サービス単位数 = 0
            With d別表_基本
                Dim i As Integer = 0
                ' 順位1～3 (内部では 0 ～ 2）を設定
                For i = 0 To l事業所別制限給付_順位.Length - 1
                    If l事業所別制限給付_順位(i).FK_事業所 = .FK_事業所 AndAlso
                        l事業所別制限給付_順位(i).サービス種類 = .strサービス種類 Then
                        ' A ranked slot takes the units of its own total row by assignment, so a
                        ' second total row for the same pair replaces the first.
                        l事業所別制限給付_順位(i).単位数 = 支給限度内サービス単位数
                    End If
                Next
                Dim updated As Boolean = False
                ' Every counted row adds to the month total, ranked or not, whether or not it
                ' enters the top list.
                l月内制限給付値_合計 += 支給限度内サービス単位数 ' 全事業所中の 単位数をすべて加算
                For i = 0 To l全データから抽出した限度額内_単位数の大きい順に30個_リスト.Length - 1
                    Dim tmp As cV4_単位数管理DB_データ.順位別_制限給付_データ = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i)
                    '//  a. 抽出が最後なら抽出終了
                    If tmp.FK_事業所 = "" Then
                        Exit For
                    End If
                    ' b)　すでに抽出してあるデータより大きかったら後ろへずらして、値を保管する。
                    If tmp.単位数 < 支給限度内サービス単位数 Then
                        If i = 5 Then
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5)
                        ElseIf i = 4 Then
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4)
                        ElseIf i = 3 Then
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3)
                        ElseIf i = 2 Then
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(2)
                        ElseIf i = 1 Then
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(2)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(2) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(1)
                        ElseIf i = 0 Then
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(6) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(5) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(4) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(3) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(2)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(2) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(1)
                            l全データから抽出した限度額内_単位数の大きい順に30個_リスト(1) = l全データから抽出した限度額内_単位数の大きい順に30個_リスト(0)
                        End If
                        '// c) 新規データを保管
                        l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i).FK_事業所 = .FK_事業所
                        l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i).サービス種類 = .strサービス種類
                        l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i).単位数 = 支給限度内サービス単位数
                        updated = True
                        Exit For
                    End If
                Next

                ' Reached when the value beat no stored entry. It is appended at the empty entry
                ' found, or dropped when the scan ran through all 7 entries and left i at 7.
                If updated = False And
                    i <= l全データから抽出した限度額内_単位数の大きい順に30個_リスト.Length - 1 Then
                    l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i).FK_事業所 = .FK_事業所
                    l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i).サービス種類 = .strサービス種類
                    l全データから抽出した限度額内_単位数の大きい順に30個_リスト(i).単位数 = 支給限度内サービス単位数
                End If

            End With
        Next

        '// 8-3 単位数の多い順にならべる
        Dim shortd As Integer = -1
        ' The merged order puts ranked pairs first by rank, then top-list pairs not already
        ' ranked, cut at 7 entries; empty top-list entries are copied too and skipped later.
        Dim w30_Fix_sjr(UBound(l全データから抽出した限度額内_単位数の大きい順に30個_リスト)) As cV4_単位数管理DB_データ.順位別_制限給付_データ
        For Each d順位別制限給付 As cV4_単位数管理DB_データ.順位別_制限給付_データ In l事業所別制限給付_順位
            If d順位別制限給付.FK_事業所 <> "" Then
                shortd += 1
                w30_Fix_sjr(shortd) = d順位別制限給付
            End If
        Next
        For Each d30順位別制限給付 As cV4_単位数管理DB_データ.順位別_制限給付_データ In l全データから抽出した限度額内_単位数の大きい順に30個_リスト
            Dim l抹消行 As Boolean = False
            For j = 0 To shortd
                If w30_Fix_sjr(j).FK_事業所 = d30順位別制限給付.FK_事業所 AndAlso
                    w30_Fix_sjr(j).サービス種類 = d30順位別制限給付.サービス種類 Then
                    l抹消行 = True
                End If
            Next
            If l抹消行 = False Then
                shortd += 1
                w30_Fix_sjr(shortd) = d30順位別制限給付
                If shortd = UBound(w30_Fix_sjr) Then
                    Exit For
                End If
            End If

        Next

        '' 8-4
        If l月内制限給付値_合計 <= i月内_最高区分支給限度額 Then
            'NOP
        Else
            ' When the total fits the limit nothing changes, so earlier values stand. Otherwise
            ' the excess is taken from entries in merged order. With limit 20000 and total 23000,
            ' 3000 is taken: an entry of 2000 gets 制限給付値 0 and 自費分 2000, a next entry of 10000
            ' gets 9000 and 1000, and the walk stops.
            l月内制限給付値_合計 = l月内制限給付値_合計 - i月内_最高区分支給限度額
            For Each wsjr As cV4_単位数管理DB_データ.順位別_制限給付_データ In w30_Fix_sjr
                If wsjr.FK_事業所 <> "" Then
                    '' 8-4
                    Dim wDataRow As cV4_単位数管理DB_データ = cV4_単位数管理DB_データ.Find(io単位数管理DB_リスト, wsjr.FK_事業所, wsjr.サービス種類)
                    ' An entry with no matching management row leaves the remaining excess as it
                    ' is, and any excess left after the last entry is assigned to no row.
                    If wDataRow IsNot Nothing Then
                        If wsjr.単位数 >= l月内制限給付値_合計 Then
                            wDataRow.制限給付値 = wsjr.単位数 - l月内制限給付値_合計
                            wDataRow.単位数_自費分 = l月内制限給付値_合計
                            l月内制限給付値_合計 = 0
                        Else
                            wDataRow.制限給付値 = 0
                            wDataRow.単位数_自費分 = wsjr.単位数
                            l月内制限給付値_合計 = l月内制限給付値_合計 - wsjr.単位数
                        End If
                    End If
                End If
                If l月内制限給付値_合計 = 0 Then
                    Exit For
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Compares every public field by its ToString text and returns True at the first difference.
    ''' Two Nothing values are equal, but Nothing against "" counts as a change; property-backed
    ''' values such as 制限給付値 are not compared.
    ''' </summary>
    Public Function IsUpdate(ByRef i比較データ As cV4_単位数管理DB_データ) As Boolean
        Dim fldInfo As System.Reflection.FieldInfo
        For Each fldInfo In cV4_単位数管理DB_データ.MyPublicFieldList
            With fldInfo
                If .GetValue(Me) Is Nothing AndAlso .GetValue(i比較データ) Is Nothing Then
                    GoTo Next_fld
                End If
                If .GetValue(Me) Is Nothing Then
                    Return True
                End If
                If .GetValue(i比較データ) Is Nothing Then
                    Return True
                End If
                If .GetValue(Me).ToString <> .GetValue(i比較データ).ToString Then
                    Return True
                End If
Next_fld:
            End With
        Next

        Return False
    End Function

    ''' <summary>
    ''' Synchronises the stored rows of one month with iリスト by 更新キー. Stored rows not matched by a
    ''' valid input row are deleted, unmatched input rows are appended, and matched rows that differ
    ''' are rewritten. It returns False only for a Nothing list, leaving o実績確定用リスト as passed.
    ''' </summary>
    Public Shared Function Saveデータ_リスト(ByVal adoObj As FCLib.cAdo, ByVal iTBL_Name As String, ByVal i利用者情報 As cV4_請求_利用者情報, ByVal i月単位情報 As cV4_請求_月単位情報, ByVal iリスト As List(Of cV4_単位数管理DB_データ), ByRef o実績確定用リスト As List(Of cV4_単位数管理DB_データ)) As Boolean
        If iリスト Is Nothing Then Return False

        ''// 実績確定用_単位数管理データの作成
        ''//   ※　請求額計算時に単位数を求める必要がある。
        o実績確定用リスト = New List(Of cV4_単位数管理DB_データ)
        Dim b月間単位数_保存済リスト As New List(Of cV4_単位数管理DB_データ)



        With adoObj
            ' 1) データのロード
            .GetRs_SelectAll(iTBL_Name, SQL_検索_FK_メイン(i月単位情報.PK_メイン, False), "")

            Dim データ_ As cV4_単位数管理DB_データ

            ' Each stored row is loaded through the private constructor and LoadData_Ado, so for
            ' other users its 制限給付値 comes from i月単位情報.
            Do Until .EOF
                データ_ = New cV4_単位数管理DB_データ
                データ_.LoadData_Ado(adoObj, i月単位情報, i利用者情報.保険証情報.Is自社の利用者)
                b月間単位数_保存済リスト.Add(データ_)
                .MoveNext()
            Loop

            ' Both working lists start as full copies; the matching loop removes paired rows,
            ' leaving what to delete and what to append.
            Dim o削除され_新規追加で保存される対象リスト As New List(Of cV4_単位数管理DB_データ)
            For Each d確定済みリスト連結 In b月間単位数_保存済リスト
                o削除され_新規追加で保存される対象リスト.Add(d確定済みリスト連結)
            Next

            Dim i保存リスト As New List(Of cV4_単位数管理DB_データ)
            For Each d月間単位_リスト連結 In iリスト
                i保存リスト.Add(d月間単位_リスト連結)
            Next
            Dim o更新リスト As New List(Of cV4_単位数管理DB_データ)
            ' ///////////////////////////////////////////////////////////////////////////////
            '   ・テーブルデータ　更新＆追加・削除　　実績確定用_単位数管理データ作成
            ' 　保存リスト　vs　保存済リスト
            ' a) 既存のデータを除外　削除 ...
            ' b) 残ったすべてを保存リストとして、保存 新規追加
            ' o実績確定用リスト() 出力
            For Each d確定済み As cV4_単位数管理DB_データ In b月間単位数_保存済リスト
                ' For each stored row only the first input row with the same key is considered.
                For Each d保存リスト_連結 As cV4_単位数管理DB_データ In iリスト
                    With d確定済み
                        ' 1) 既存のデータを除外
                        If .更新キー = d保存リスト_連結.更新キー Then
                            ' A matched row that is no longer valid stays in both copies: the
                            ' stored record is deleted (marked, so its key stays taken) and this
                            ' row is appended again under a new key.
                            If d保存リスト_連結.Is有効なデータ Then
                                o削除され_新規追加で保存される対象リスト.Remove(d確定済み)
                                i保存リスト.Remove(d保存リスト_連結)
                                ' An unchanged pair needs no write and goes straight to the
                                ' output.
                                If .IsUpdate(d保存リスト_連結) Then
                                    o更新リスト.Add(d保存リスト_連結)
                                Else
                                    o実績確定用リスト.Add(d保存リスト_連結)

                                End If
                            End If
                            Exit For
                        End If
                    End With
                Next

            Next

            ' //////////////////////////////////////////////////////////////////////////////// テーブル内の“単位数管理リスト”の 削除、新規、更新を行う 
            Dim ustr As New cSqlString

            If 0 < o削除され_新規追加で保存される対象リスト.Count Then
                For Each d削除データ As cV4_単位数管理DB_データ In o削除され_新規追加で保存される対象リスト
                    ' cSqlString quotes and comma-joins the keys to select the records to delete,
                    ' which are then removed one by one through the open recordset.
                    ustr.Add(d削除データ.更新キー, "'", ",", "")
                Next
                .GetRs_Update(iTBL_Name, ustr.Text("更新キー", False, False))
                Do Until .EOF
                    Debug.Print(iTBL_Name & "<削除>: " & .GetString("サービス種類") & ":" & .GetString("FK_事業所"))
                    .Delete()
                    .Update()
                    .MoveNext()
                Loop
            End If

            ' ///////////////////////////////////////////////////////////////////////
            ' 新規追加

            If 0 < i保存リスト.Count Then
                Dim w新規データ As cV4_単位数管理DB_データ
                ' The recordset is opened with SQL_検索_更新キー on an empty key and used only to append
                ' records.
                .GetRs_Update(iTBL_Name, SQL_検索_更新キー("", False))
                For Each w新規データ In i保存リスト
                    With w新規データ
                        ' Rows from the public constructor already carry a GUID, so these owner
                        ' fields are filled only for rows whose key is empty or was the deleted record's.
                        If "" = .更新キー OrElse o削除され_新規追加で保存される対象リスト.Exists(Function(x) x.更新キー = w新規データ.更新キー) Then
                            .更新キー = System.Guid.NewGuid.ToString()
                            .利用者名 = i利用者情報.氏名
                            .FK_メイン = i月単位情報.PK_メイン
                            .FK_利用者 = i利用者情報.FK_利用者
                        End If
                        Debug.Print(iTBL_Name & "<追加>: " & .サービス種類 & ":" & .FK_事業所)
                        ' Each new record takes all public fields, then 単位数_当月利用分 again under its
                        ' literal column name, before Update.
                        adoObj.Append()
                        .SaveData_Ado(adoObj)
                        adoObj.SetInt("単位数_当月利用分", .単位数_当月利用分)
                        adoObj.Update()
                    End With
                Next
            End If

            ' ///////////////////////////////////////////////////////////////////////
            ' 更新
            Dim d更新データ As cV4_単位数管理DB_データ
            If 0 < o更新リスト.Count Then
                ustr = New cSqlString()
                For Each d保存リスト_連結 As cV4_単位数管理DB_データ In o更新リスト
                    ustr.Add(d保存リスト_連結.更新キー, "'", ",", "")
                Next
                .GetRs_Update(iTBL_Name, ustr.Text("更新キー", False, False))
                Do Until .EOF
                    ' Each fetched record is matched back to its input row by 更新キー before the
                    ' fields are written.
                    For Each d更新データ In o更新リスト
                        If .GetString("更新キー") = d更新データ.更新キー Then
                            d更新データ.SaveData_Ado(adoObj)
                            adoObj.SetInt("単位数_当月利用分", d更新データ.単位数_当月利用分)
                            .Update()
                            Exit For
                        End If
                    Next
                    .MoveNext()
                Loop
            End If

            For Each d In i保存リスト
                o実績確定用リスト.Add(d)
            Next
            For Each d In o更新リスト
                o実績確定用リスト.Add(d)   '　連結データを実績用リストにする
            Next

        End With

        Return True
    End Function

    ''' <summary>
    ''' Writes this row into the current record of adoObj; FK_利用者 and FK_メイン must be set, as the
    ''' asserts require.
    ''' </summary>
    Public Sub SaveData_Ado(adoObj As FCLib.cAdo)

        _Assert(Not (FK_利用者 = ""), "FK_利用者が未設定")
        _Assert(Not (FK_メイン = ""), "FK_メインが未設定")

        ' Before writing, it overwrites 利用者名 from the cache and replaces サービス種類 with the numbered
        ' kind name for its first two characters, with ":" changed to ".". These changes stay on
        ' the object after the save.
        Dim buffer As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者) ' Dicがあればそっちを検索する
        利用者名 = buffer.simei
        サービス種類 = Replace(cV4_請求_基本.Getサービス種類名称(Left(サービス種類, 2), en.Getサービス種類名称_オプション.番号つき), ":", ".")

        Dim fldInfo As System.Reflection.FieldInfo
        Dim fld As String
        For Each fldInfo In MyPublicFieldList
            With fldInfo
                fld = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.en項目名_アンダーバー, .Name)  ' 名前「制限給付値」はセットしない
                ' Only String, Int32 and DateTime fields are written; DateTime values go through
                ' DateJp.CDate.
                If .FieldType.Name = "String" Then
                    adoObj.SetString(fld, .GetValue(Me))
                ElseIf .FieldType.Name = "Int32" Then
                    adoObj.SetInt(fld, .GetValue(Me))
                ElseIf .FieldType.Name = "DateTime" Then
                    adoObj.SetDate(fld, DateJp.CDate(.GetValue(Me)))
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' A value type: assigning an array element copies it, so the shifts in Calcサービス種類別_制限給付値 move
    ''' whole entries, and a default instance holds Nothing in its strings.
    ''' </summary>
    Public Structure 順位別_制限給付_データ
        Public FK_事業所 As String
        Public サービス種類 As String
        Public 単位数 As Integer
    End Structure

End Class
