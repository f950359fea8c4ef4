' Holds one user's row in the billing procedure: name, insurer and insured numbers, billing-form
' flags, a selection mark and an error state. It also supplies shared helpers that work on a list
' of such rows. The Select helpers set or clear the selection mark and form flags, and
' Get選択済み_利用者リスト returns the marked rows. Select利用者一括 only touches rows whose エラー要因 is エラー_なし.
' Set請求エラー情報 recomputes エラー要因 for every row from the monthly results table and then unmarks rows
' still in error, so running it after selection can unmark rows.
Imports FCLib

Public Class cデータ_請求手順_利用者別
    Inherits cデータ_基本
    Public 作成番号 As Integer
    Public FK_利用者 As String
    Public 氏名, 氏名_フリガナ, 保険者番号, 被保険者番号, 要介護度 As String

    '入所用の次のIsX項目はcData_計算用利用者Job内の位置付けと同じ定義にしてある。
    Public 請求区分_様式１１_タイプ As String                      '④　請求書のタイプ
    Public 請求区分_様式７_区分 As Boolean                         '⑥　当月分(請求区分_負担j上限管轄)
    Public 請求区分_様式２_区分 As Boolean                         '③　（介護保険対象外サービス以外の場合に請求する）請求書、請求明細書（３と同じ）
    Public wKey_複数サービス種類のときのサービス種類群 As String  'Keyとしてのみ意味を持つ

    Private mサービス中止日付 As Date
    Public Property サービス中止日付 As Date
        Get
            Return mサービス中止日付
        End Get
        Set(value As Date)
            mサービス中止日付 = value
        End Set
    End Property
    Private mサービス中止理由 As String
    Public Property サービス中止理由 As String
        Get
            Return mサービス中止理由
        End Get
        Set(value As String)
            mサービス中止理由 = value
        End Set
    End Property
    ''' <summary>
    ''' Compact one-line dump: 作成番号 padded to two digits (7 gives "07"), then user, name, and
    ''' insurer_insured number with the form-11 type text appended directly, then both form flags.
    ''' </summary>
    Public ReadOnly Property aDebug As String
        Get
            Return Format(作成番号, "00") & " " & FK_利用者 & " " & 氏名 & " " & 保険者番号 & "_" & 被保険者番号 & 請求区分_様式１１_タイプ & " 様式第七：" & 請求区分_様式７_区分 & " 様式第二：" & 請求区分_様式２_区分
        End Get
    End Property

    Private mIs予防 As Boolean
    Public Property Is予防 As Boolean
        Get
            Return mIs予防
        End Get
        Set(value As Boolean)
            mIs予防 = value
        End Set
    End Property
    Private mIs他事業所 As Boolean
    Public Property Is他事業所 As Boolean
        Get
            Return mIs他事業所
        End Get
        Set(value As Boolean)
            mIs他事業所 = value
        End Set
    End Property
    Public Property _p申請区分 As String
    Private mIs選択済み As Boolean
    Public Property Is選択済み As Boolean                           'データを作成するか否かの印
        Get
            Return mIs選択済み
        End Get
        Set(value As Boolean)
            mIs選択済み = value
        End Set
    End Property
    Private m請求_スケジュール読込み指定 As en請求_スケジュール読込み指定 = en請求_スケジュール読込み指定.なし
    Public Property 請求_スケジュール読込み指定 As en請求_スケジュール読込み指定
        Get
            Return m請求_スケジュール読込み指定
        End Get
        Set(value As en請求_スケジュール読込み指定)
            m請求_スケジュール読込み指定 = value
        End Set
    End Property
    ''' <summary>
    ''' Only shown by ToString, under the label 請求書タイプ; nothing in this class sets it.
    ''' </summary>
    Public Property _pJob内のスケジュールの構成_入所_ショート_保険外のみ As en請求_スケジュール読込み指定
    Public Enum en請求_スケジュール読込み指定
        なし
        入所のみ
        短期のみ
        通所のみ
    End Enum
    ''' <summary>
    ''' True when either half-month card flag is set.
    ''' </summary>
    Public ReadOnly Property Is被保険者証の切替りあり As Boolean
        Get
            Return Is月内保険者変更あり_前半 OrElse Is月内保険者変更あり_後半
        End Get
    End Property
    Private mIs月内保険者変更あり_前半 As Boolean
    Public Property Is月内保険者変更あり_前半 As Boolean           '前半・後半の実績に相違あり（月またぎ終了後も継続）
        Get
            Return mIs月内保険者変更あり_前半
        End Get
        Set(value As Boolean)
            mIs月内保険者変更あり_前半 = value
        End Set
    End Property
    Private m被保険者証_前半開始日 As Date
    Public Property 被保険者証_前半開始日 As Date
        Get
            Return m被保険者証_前半開始日
        End Get
        Set(value As Date)
            m被保険者証_前半開始日 = value
        End Set
    End Property
    Private m被保険者証_前半最終日 As Date
    Public Property 被保険者証_前半最終日 As Date
        Get
            Return m被保険者証_前半最終日
        End Get
        Set(value As Date)
            m被保険者証_前半最終日 = value
        End Set
    End Property
    Private mIs月内保険者変更あり_後半 As Boolean
    Public Property Is月内保険者変更あり_後半 As Boolean           '保険者の切替りがあった
        Get
            Return mIs月内保険者変更あり_後半
        End Get
        Set(value As Boolean)
            mIs月内保険者変更あり_後半 = value
        End Set
    End Property
    Private m被保険者証_後半開始日 As Date
    Public Property 被保険者証_後半開始日 As Date
        Get
            Return m被保険者証_後半開始日
        End Get
        Set(value As Date)
            m被保険者証_後半開始日 = value
        End Set
    End Property
    Private m被保険者証_後半最終日 As Date
    Public Property 被保険者証_後半最終日 As Date
        Get
            Return m被保険者証_後半最終日
        End Get
        Set(value As Date)
            m被保険者証_後半最終日 = value
        End Set
    End Property

    Private mIs保険外サービスも含む As Boolean
    Public Property Is保険外サービスも含む As Boolean              '請求データを作成するか
        Get
            Return mIs保険外サービスも含む
        End Get
        Set(value As Boolean)
            mIs保険外サービスも含む = value
        End Set
    End Property
    ''' <summary>
    ''' Passing Nothing as the filter makes Select利用者一括 take every error-free row.
    ''' </summary>
    Public Shared Sub SelectAll利用者(i利用者リスト As List(Of cデータ_請求手順_利用者別))
        Select利用者一括(i利用者リスト, Nothing)
    End Sub
    Public Shared Sub Select利用者一括(i利用者リスト As List(Of cデータ_請求手順_利用者別), iFKs As IList(Of String))
        For Each i明細 In i利用者リスト
            With i明細
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    ' With a filter list, rows whose FK is not in it are skipped and keep their
                    ' current selection and flags, so an empty list selects nothing.
                    If Not IsNothing(iFKs) AndAlso iFKs.Contains(.FK_利用者) = False Then Continue For
                    '対象を選ぶ
                    .Is選択済み = True
                    ' Facility mode or another office's user gets form 7 off and form-11 type なし;
                    ' otherwise form 7 is on and the type is 通常, which the 様式11_タイプ setter stores
                    ' as "新規".
                    If fc.Is施設系 OrElse .Is他事業所 Then
                        '施設系は同時請求
                        .請求区分_様式７_区分 = False
                        .様式11_タイプ = FCLib.en.請求_利用者JOB_様式11.なし
                    Else
                        .請求区分_様式７_区分 = True
                        .様式11_タイプ = FCLib.en.請求_利用者JOB_様式11.通常
                    End If
                    ' Form 2/3 is turned on for every row selected here, whichever branch ran.
                    .請求区分_様式２_区分 = True
                Else
                    '対象なし
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Resets every row, including rows with errors, so unlike Select利用者一括 it ignores エラー要因.
    ''' </summary>
    Public Shared Sub SelectClear利用者(i利用者リスト As List(Of cデータ_請求手順_利用者別))
        For Each i明細 In i利用者リスト
            With i明細
                .Is選択済み = False
                .請求区分_様式２_区分 = False
                .請求区分_様式７_区分 = False
                .様式11_タイプ = FCLib.en.請求_利用者JOB_様式11.なし
            End With
        Next
    End Sub
    ''' <summary>
    ''' Sets only the selection mark of the first row whose FK matches and leaves the form flags
    ''' untouched; returns that row, or Nothing when no row matches, so callers must check.
    ''' </summary>
    Public Shared Function Select利用者(i利用者リスト As List(Of cデータ_請求手順_利用者別), iFK_利用者 As String, isSelected As Boolean) As cデータ_請求手順_利用者別
        For Each i明細 In i利用者リスト
            '全データを捜査（既に選択中）
            If iFK_利用者 = i明細.FK_利用者 Then
                i明細.Is選択済み = isSelected
                Return i明細
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a new list in the original order holding the same row objects, so changes made
    ''' through the returned rows show in the source list.
    ''' </summary>
    Public Shared Function Get選択済み_利用者リスト(i利用者リスト As List(Of cデータ_請求手順_利用者別)) As List(Of cデータ_請求手順_利用者別)
        Dim rList As New List(Of cデータ_請求手順_利用者別)
        For Each i明細 In i利用者リスト
            If i明細.Is選択済み Then
                rList.Add(i明細)
            End If
        Next
        Return rList
    End Function
    ''' <summary>
    ''' Wraps the string field 請求区分_様式１１_タイプ: get maps "新規", "修正" and "取消" to 通常, 訂正 and 取消, and
    ''' anything else, including "なし", to なし. Set writes the matching text, so なし round-trips
    ''' through "なし", and an enum value outside these four leaves the string unchanged.
    ''' </summary>
    Property 様式11_タイプ As FCLib.en.請求_利用者JOB_様式11
        Get
            Select Case 請求区分_様式１１_タイプ
                Case "新規"
                    Return FCLib.en.請求_利用者JOB_様式11.通常
                Case "修正"
                    Return FCLib.en.請求_利用者JOB_様式11.訂正
                Case "取消"
                    Return FCLib.en.請求_利用者JOB_様式11.取消
                Case Else
                    Return FCLib.en.請求_利用者JOB_様式11.なし
            End Select
        End Get
        Set
            If Value = FCLib.en.請求_利用者JOB_様式11.通常 Then 請求区分_様式１１_タイプ = "新規"
            If Value = FCLib.en.請求_利用者JOB_様式11.訂正 Then 請求区分_様式１１_タイプ = "修正"
            If Value = FCLib.en.請求_利用者JOB_様式11.取消 Then 請求区分_様式１１_タイプ = "取消"
            If Value = FCLib.en.請求_利用者JOB_様式11.なし Then 請求区分_様式１１_タイプ = "なし"
        End Set
    End Property
    ''' <summary>
    ''' Is様式7 and Is様式2_3 are aliases that read and write the public flag fields directly.
    ''' </summary>
    Property Is様式7 As Boolean
        Get
            Return 請求区分_様式７_区分
        End Get
        Set
            請求区分_様式７_区分 = Value
        End Set
    End Property
    Property Is様式2_3 As Boolean
        Get
            Return 請求区分_様式２_区分
        End Get
        Set
            請求区分_様式２_区分 = Value
        End Set
    End Property
    Private mエラー要因 As en.請求_利用者JOB_定義
    Property エラー要因 As en.請求_利用者JOB_定義
        Get
            Return mエラー要因
        End Get
        Set
            mエラー要因 = Value
            ' Setting エラー_なし also wipes ErrMsg and replaces ErrMsg_リスト with a new empty list; any
            ' other value leaves existing messages in place.
            If Value = en.請求_利用者JOB_定義.エラー_なし Then
                ErrMsg = ""
                ErrMsg_リスト = New List(Of String)
            End If
        End Set
    End Property
    Private mErrMsg As String
    Public Property ErrMsg As String                                    '不明な管理帳票の表示に使う
        Get
            Return mErrMsg
        End Get
        Set
            mErrMsg = Value
        End Set
    End Property
    Private mErrMsg_リスト As List(Of String)                           'まとめてエラーが取れるように
    Public Property ErrMsg_リスト As List(Of String)
        Get
            Return mErrMsg_リスト
        End Get
        Set
            mErrMsg_リスト = Value
        End Set
    End Property
    Private mYomiIndex As Integer
    Public Property YomiIndex As Integer
        Get
            Return mYomiIndex
        End Get
        Set
            mYomiIndex = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared Shadows rather than Overrides, so this text is produced only when called through a
    ''' reference typed as this class; through Object the base ToString runs.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim rStr As String = ""
        rStr &= 氏名 & "(" & FK_利用者 & ")"
        ' When both half-month flags are set the 前半 tag wins; with neither set the row shows ●１枚●.
        rStr &= " " & IIf(Is月内保険者変更あり_前半, "【前半】", IIf(Is月内保険者変更あり_後半, "《後半》", "●１枚●"))
        rStr &= " " & 保険者番号 & "-" & 被保険者番号
        rStr &= " 読込み指定：" & 請求_スケジュール読込み指定.ToString & " 請求書タイプ=" & _pJob内のスケジュールの構成_入所_ショート_保険外のみ.ToString
        rStr &= " エラー：" & エラー要因.ToString & " " & ErrMsg
        Return rStr
    End Function
    Public Sub New()
        ' Passes no item list and the table name T_請求管理_請求手順_利用者別.
        Me.New(Nothing, "T_請求管理_請求手順_利用者別")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        'リストから削除
        ModifyList("作成番号")
        ModifyList("FK_利用者")
        ModifyList("氏名")
        ModifyList("氏名_フリガナ")
        ModifyList("保険者番号")
        ModifyList("被保険者番号")
        ModifyList("要介護度")
        ModifyList("請求区分_様式１１_タイプ")
        ModifyList("請求区分_様式７_区分")
        ModifyList("請求区分_様式２_区分")
    End Sub
    ''' <summary>
    ''' Returns the runtime type, so a subclass reports itself rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Shared Sub Set請求エラー情報(ByVal i請求画面 As en.画面_請求関連, ByVal i対象年月 As Date, ByRef i請求手順_利用者別リスト As List(Of cデータ_請求手順_利用者別))
        Dim adoObj As FCLib.cAdo = fc.AdoObj_Seq
        '対象者のエラーを様式毎に解除し、新規のエラーを記録する
        Dim aSql As String = ""
        Dim sqlStr As New FCLib.cSqlString
        ' Phase 1: every error-free row is provisionally marked 実績データ_なし and its FK is quoted and
        ' comma-joined into sqlStr; rows already in error are not queried.
        For Each i利用者 In i請求手順_利用者別リスト
            With i利用者
                If .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                    .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし
                    sqlStr.Add(.FK_利用者, "'", ",", "")
                End If
            End With
        Next
        ' Only the second assignments matter: the query reads the columns 状態 and 請求対象外フラグ.
        Dim i実績_状態項目名 As String = "実績_状態"
        Dim i請求対象外フラグ項目名 As String = "請求外フラグ"
        i実績_状態項目名 = "状態"
        i請求対象外フラグ項目名 = "請求対象外フラグ"
        ' Condition: 対象年月 equals the target month as a western year-month number, plus whatever
        ' sqlStr.Text builds on FK_利用者 from the collected IDs.
        aSql = "[対象年月] = '" & fc.d日付関係.西暦YM_Int(i対象年月) & "' " & sqlStr.Text("FK_利用者", True, False)
        adoObj.GetRs_SelectAll("T_実績管理_月間個人実績_月単位", aSql, "")
        ' Phase 2: each results row is matched to the first list row with the same FK, and Exit
        ' For stops the search there.
        While Not adoObj.EOF
            Dim iFK_利用者 As String = adoObj.GetString("FK_利用者")
            For Each i利用者 In i請求手順_利用者別リスト
                If iFK_利用者 = i利用者.FK_利用者 Then
                    With i利用者
                        ' During the TMS upload calculation the state and exclusion checks are
                        ' skipped, so a matched row simply returns to エラー_なし below.
                        If cTMS_請求計算.IsTMS_アップロード用の請求計算中() Then
                            'アップロードの時だけは別処理
                        Else
                            ' Order matters: a state other than 確定 sets 暫定, and only a 確定 row can
                            ' be flagged 請求対象外. Either one replaces 実績データ_なし, so the reset below
                            ' does not undo it.
                            If "確定" <> adoObj.GetString(i実績_状態項目名) Then
                                .エラー要因 = en.請求_利用者JOB_定義.エラー_実績が暫定
                            Else
                                If adoObj.GetBoolean(i請求対象外フラグ項目名) Then
                                    .エラー要因 = en.請求_利用者JOB_定義.エラー_実績が請求対象外
                                End If
                            End If
                        End If
                        '実績はあるため
                        If .エラー要因 = en.請求_利用者JOB_定義.エラー_実績データ_なし Then
                            ' Example: 状態 = 確定 with the flag False leaves 実績データ_なし, which is
                            ' cleared here. A user with no results row never reaches this and
                            ' keeps 実績データ_なし.
                            .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                        End If
                    End With
                    Exit For
                End If
            Next
            adoObj.MoveNext()
        End While
        ' Phase 3: screen-specific relief, then deselection of rows still in error.
        For Each i利用者 In i請求手順_利用者別リスト
            ' i操作用 refers to the same object as i利用者, so assignments through it change the list
            ' row.
            Dim i操作用 As cデータ_請求手順_利用者別 = i利用者
            With i利用者
                If i請求画面 = en.画面_請求関連.利用者請求書 Then
                    ' On the user-invoice screen, any error ordered above エラー_なし in the enum, and
                    ' also 実績単位数が０, is cleared.
                    If en.請求_利用者JOB_定義.エラー_なし < .エラー要因 OrElse .エラー要因 = en.請求_利用者JOB_定義.エラー_実績単位数が０ Then
                        '様式11,様式７の当月分についてのエラー要因を解除
                        .エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                    End If
                    If en.請求_利用者JOB_定義.エラー_実績データ_なし = .エラー要因 Then
                        ' A row still showing 実績データ_なし is cleared when the residence-use cache has
                        ' an entry matching its FK, an underscore, the first seven characters of
                        ' the target date's 西暦YMD text and a trailing "*". The check is skipped
                        ' when the cache is Nothing.
                        If cデータ_居住利用.CashList_居住利用一覧用リスト IsNot Nothing Then
                            If cデータ_居住利用.CashList_居住利用一覧用リスト.IsExist(.FK_利用者 & "_" & Mid(fc.d日付関係.西暦YMD(i対象年月), 1, 7) & "*") Then
                                i操作用.エラー要因 = en.請求_利用者JOB_定義.エラー_なし
                            End If
                        End If
                    End If
                End If
                ' Rows left in error are unmarked, while rows cleared here keep whatever selection
                ' they already had.
                If i操作用.エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then
                    i操作用.Is選択済み = False
                End If
            End With
        Next
    End Sub

End Class
