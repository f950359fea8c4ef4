' Represents one row of the daily report's list of residents who are out or staying away
' overnight. LoadData_外出外泊 builds the row from an outing record, the reservations active that day
' and the report date. It finds the resident's room and classifies the entry as an outing, the
' start of a stay, the return from a stay, or a stay in progress. Sorting uses the cached kana
' name. Saving runs in two steps, SaveData_Lock直後 and then SaveData_Ado, and a new row gets its
' primary key in the first step.
Option Strict On
Option Explicit On

Imports FCLib

Public Class cデータ_施設利用管理_事業所日報_外出外泊
    Inherits cデータ_基本
    Implements IComparable

    ''' <summary>
    ''' Left at 0 by LoadData_外出外泊 and only given a real value by SaveData_Lock直後 when the row is
    ''' saved as new.
    ''' </summary>
    Public PK_事業所日報_外出外泊 As Integer
    Public FK_事業所日報 As Integer
    Public FK_利用者 As String
    Public FK_部屋コード As String

    ''' <summary>
    ''' Stores an en_外出外泊区分 value as a plain Integer, so callers compare it after CInt or by
    ''' implicit conversion.
    ''' </summary>
    Public 外出外泊区分 As Integer
    Public 氏名 As String
    Public 外出先_分類 As String
    Public 外出先_詳細 As String
    Public 開始日時 As Date
    Public 終了日時 As Date
    Public 部屋名称 As String
    Public メモ As String

    Private mErrMsg As String
    ''' <summary>
    ''' A blank ErrMsg keeps the previous message. Exception text and stack trace are appended only
    ''' when fc._IsDebug is True.
    ''' </summary>
    Private Sub SetErrMsg(Optional ByVal ErrMsg As String = "", Optional ByVal ex As Exception = Nothing)
        If ErrMsg <> "" Then
            mErrMsg = ErrMsg
        End If

        If ex IsNot Nothing Then
            If fc._IsDebug = True Then
                mErrMsg &= vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.StackTrace
            End If
        End If
    End Sub


    ''' <summary>
    ''' Orders rows by kana name, then by FK_利用者, then by 開始日時. A Nothing argument sorts before this
    ''' row, and any other type throws.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        If obj Is Nothing Then
            Return 1
        End If

        '自分のほうが小さい時は、マイナスを返す
        '自分のほうが大きい時は、プラスを返す
        '同じ時は、0を返す
        If Me.GetType Is obj.GetType Then
            Dim wTarget As cデータ_施設利用管理_事業所日報_外出外泊 = CType(obj, cデータ_施設利用管理_事業所日報_外出外泊)

            ' Each comparison looks up both names in the cache, so List.Sort triggers several
            ' cache lookups per element.
            Dim res As Integer = Me._並び替え用_氏名かな.CompareTo(wTarget._並び替え用_氏名かな)

            If res = 0 Then
                res = FK_利用者.CompareTo(wTarget.FK_利用者)
            End If

            If res = 0 Then
                res = 開始日時.CompareTo(wTarget.開始日時)
            End If

            Return res

        End If

        Throw New ArgumentException("別の型とは比較できません。", "obj")

    End Function


    Public ReadOnly Property 本人_氏名 As String
        Get
            Return mCashManager.Get利用者情報(Me.FK_利用者).simei
        End Get
    End Property


    Public ReadOnly Property _並び替え用_氏名かな As String
        Get
            Return mCashManager.Get利用者情報(Me.FK_利用者).simeiKana
        End Get
    End Property


    Public ReadOnly Property _ErrMsg() As String
        Get
            Return Me.mErrMsg
        End Get
    End Property

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_事業所日報_外出外泊")
    End Sub

    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("PK_事業所日報_外出外泊")
        Me.ModifyList("FK_事業所日報")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_部屋コード")

        Me.ModifyList("外出外泊区分")
        Me.ModifyList("氏名")
        Me.ModifyList("外出先_分類")
        Me.ModifyList("外出先_詳細")
        Me.ModifyList("開始日時")
        Me.ModifyList("終了日時")
        Me.ModifyList("部屋名称")
        Me.ModifyList("メモ")
    End Sub

    ''' <summary>
    ''' Always returns True after setting 外出外泊区分, unless no room name is found. In that case the
    ''' error text goes into _ErrMsg, 外出外泊区分 is left unset, and the method returns False.
    ''' </summary>
    Public Function LoadData_外出外泊(ByVal 外出外泊情報 As cデータ_外出外泊, ByVal 予約情報リスト As List(Of cデータ_予約情報), ByVal 対象年月日 As Date) As Boolean

        PK_事業所日報_外出外泊 = 0
        FK_事業所日報 = 0
        FK_利用者 = 外出外泊情報.FK_利用者

        Dim wRis As cCashRiyosya = mCashManager.Get利用者情報(外出外泊情報.FK_利用者)
        氏名 = 外出外泊情報.本人_氏名

        外出先_分類 = ""
        外出先_詳細 = 外出外泊情報.外出外泊先

        開始日時 = 外出外泊情報.開始日時
        終了日時 = 外出外泊情報.終了日時

        メモ = 外出外泊情報.コメント

        ' Only the first reservation for the same resident is used. Any later reservations in the
        ' list are ignored.
        For Each v As cデータ_予約情報 In 予約情報リスト
            If 外出外泊情報.FK_利用者 <> v.FK_利用者 Then Continue For

            FK_部屋コード = v.FK_部屋コード
            Dim o部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(v.FK_部屋コード)
            部屋名称 = o部屋情報.部屋名称
            Exit For
        Next

        ' Because VB treats Nothing as equal to "", this branch also catches the case where no
        ' reservation matched and 部屋名称 was never assigned.
        If 部屋名称 = "" Then
            '部屋名称が見つからなかった時
            Dim wMsg As String = "外出外泊情報：該当の部屋情報が存在しません。外出外泊管理画面を確認してください。" & vbCrLf & "氏名：" & 外出外泊情報.本人_氏名 & vbCrLf

            If 外出外泊情報.Is外出 = True Then
                wMsg &= "【外出】" & vbCrLf & "外出開始：" & 外出外泊情報.開始日時 & vbCrLf & "外出戻り：" & 外出外泊情報.終了日時 & vbCrLf
            Else
                wMsg &= "【外泊】" & vbCrLf & "外泊開始：" & 外出外泊情報.開始日時 & vbCrLf & "外泊戻り：" & 外出外泊情報.終了日時 & vbCrLf
            End If

            SetErrMsg(wMsg)
            Return False
        End If

        '外出・外泊区分を決定

        If 外出外泊情報.Is外出 = True Then
            外出外泊区分 = cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出

        Else
            ' Only the date part is compared, and the start-date check is made first. For a stay
            ' that starts and ends on the target day, this gives 外泊開始. For a stay from the 1st to
            ' the 3rd, targets of the 1st, 3rd and 2nd give 外泊開始, 外泊戻り and 外泊中.
            If 外出外泊情報.開始日時.ToShortDateString = 対象年月日.ToShortDateString Then
                外出外泊区分 = cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始

            ElseIf 外出外泊情報.終了日時.ToShortDateString = 対象年月日.ToShortDateString Then
                外出外泊区分 = cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り

            Else
                外出外泊区分 = cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中

            End If
        End If

        Return True

    End Function

    Public Enum en_外出外泊区分

        外出 = 0
        外泊開始 = 1
        外泊戻り = 2
        外泊中 = 3

    End Enum

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew = True Then
            ' The key is taken inside the save sequence, after the table is locked, so each new
            ' row gets its number just before SaveData_Ado writes it.
            Me.PK_事業所日報_外出外泊 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, Me.SQL_TblName, "PK_事業所日報_外出外泊", True, "")
        End If

        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew = True Then
            Me.更新キー = ""
        End If

        If isNew = True Then
            adoObj.GetRs_Update(Me.SQL_TblName, mV4_Ado.SQL_検索_更新キー("", False))
        Else
            ' Single quotes in 更新キー are doubled before being embedded in the filter string.
            adoObj.GetRs_Update(Me.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(Me.更新キー, "'", "''")))
        End If

        Return MyBase.SaveData_Ado(adoObj, isNew)
    End Function

End Class
