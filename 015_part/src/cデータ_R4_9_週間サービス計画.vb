' Loads and saves a weekly service plan header record together with its detail rows. LoadData
' reads the header through the base class, then builds a filter on the detail table from the
' header's PK_作成ID_入所後 and fills the shared 計画書_週間リスト. SaveData_Lock直後 uses that same filter to
' delete detail rows that are no longer in the list, update rows whose 更新キー matches, and append
' the rest. Each row it writes is stamped with the selected user key. LoadData must run before
' saving, because the filter strings are only built there.
Option Strict Off
Option Explicit On

Imports FCLib

Public Class cデータ_R4_9_週間サービス計画
    Inherits cデータ_基本
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
#Region ""
    Public FK_利用者 As String
    Public PK_作成ID_入所後 As String
    Public 作成基準日 As Date
    Public 個人作成番号 As Integer
    Public FK_作成ID_入所前 As String
    Public 一日の注意点 As String
#End Region
#Region "T_施設利用管理_R4_9_週間サービス計画_詳細"
    ''' <summary>
    ''' Shared, so every instance reads and replaces the same list, and the most recent LoadData
    ''' determines what the next save writes.
    ''' </summary>
    Public Shared 計画書_週間リスト As List(Of c週間DB_計画書)
#End Region
#Region " コンストラクタ"
    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_9_週間サービス計画")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("PK_作成ID_入所後")
        ModifyList("個人作成番号")
        ModifyList("FK_作成ID_入所前")
    End Sub
#End Region

#Region "DB 操作"
    Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
        '基本 LoadData
        If MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr) = False Then
            Return False
        End If

        ' Val turns the key into a number before formatting, so "0012" becomes '12' and a
        ' non-numeric key becomes '0'.
        makeWeekSql(String.Format("[FK_計画_基準] = '{0}'", Val(PK_作成ID_入所後)) + " And [PK_計画_居宅週間] Is Not Null")

        If Me.LoadData_週間() = False Then
            Return False
        End If

        Return True
    End Function
#Region " Weekly "
    Private mTBL_計画書_週間 As String = "T_施設利用管理_R4_9_週間サービス計画_詳細"
    Private mWeekFindStr As String = ""
    Private mWeekSqlStr As String = ""
    Private Sub makeWeekSql(findStr As String)
        ' Every detail query is further limited to rows whose サービス開始日時 is on or after 2099-01-01,
        ' and this same string is reused as the update filter in SaveData_Lock直後.
        mWeekFindStr = findStr + " And [サービス開始日時] >= '2099-01-01'"
        mWeekSqlStr = String.Format("Select * From [{0}] {1} {2}", mTBL_計画書_週間, mAdo.AdoMakeSqlWhere("", False), mWeekFindStr)
    End Sub
    Private Function LoadData_週間() As Boolean
        計画書_週間リスト = New List(Of c週間DB_計画書)

        Dim adoObj As cAdo = fc.AdoObj_Seq

        adoObj.GetRs(mWeekSqlStr)

        While adoObj.EOF = False
            Dim cls計画書_週間 As New c週間DB_計画書
            cls計画書_週間.LoadData_Ado(adoObj)
            計画書_週間リスト.Add(cls計画書_週間)
            adoObj.MoveNext()
        End While

        ' Always returns True; a query with no rows just leaves the list empty.
        Return True
    End Function
#End Region
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean

        '------------------------------------------------------------------
        'クラスから、DB へ Save する直前に処理する。
        '　masterKeyはセット済みを想定。

        '（１）週間計画書 Delete
        Dim deleteList As New List(Of c週間DB_計画書)
        ' Re-reads the stored detail rows so they can be compared with the in-memory list by 更新キー.
        adoObj.GetRs(mWeekSqlStr)
        While adoObj.EOF = False
            Dim cls計画書 As New c週間DB_計画書
            cls計画書.LoadData_Ado(adoObj)
            deleteList.Add(cls計画書)
            adoObj.MoveNext()
        End While
        Dim ss As New cSqlString
        For Each fromList In deleteList
            Dim isExist As Boolean = False
            For Each 計画書 In 計画書_週間リスト
                If fromList.更新キー = 計画書.更新キー Then
                    isExist = True
                    Exit For
                End If
            Next
            ' Each stored key with no match in memory is added to ss, and ss then builds the
            ' filter for one query that opens all of those rows for deletion.
            If isExist = False Then
                '見つからなかった
                ss.Add(fromList.更新キー, "'", ",", "")
            End If
        Next
        If ss.IsEmpty = False Then
            adoObj.GetRs_Update(mTBL_計画書_週間, ss.Text("更新キー", False, False))
            While adoObj.EOF = False
                adoObj.Delete()
                adoObj.Update()
                adoObj.MoveNext()
            End While
        End If

        '（２）週間計画書 Update or Add
        Dim appendList As New List(Of c週間DB_計画書)
        For Each 計画書 In 計画書_週間リスト
            ' Entries with an empty FK_利用者 are left out of the append candidates, but if their key
            ' matches a stored row they are still updated in the loop below.
            If "" = 計画書.FK_利用者 Then
                Continue For
            End If
            appendList.Add(計画書)
        Next

        adoObj.GetRs_Update(mTBL_計画書_週間, mWeekFindStr)
        While adoObj.EOF = False
            For Each toList In 計画書_週間リスト
                If toList.更新キー = adoObj.GetString("更新キー") Then
                    toList.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                    toList.SaveData_Ado(adoObj)
                    adoObj.Update()
                    ' Removing the matched entry means only list items with no stored counterpart
                    ' remain to be appended afterward.
                    appendList.Remove(toList)
                End If
            Next
            adoObj.MoveNext()
        End While
        For Each list In appendList
            adoObj.Append()
            list.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            list.SaveData_Ado(adoObj)
            adoObj.Update()
        Next

        Return True
    End Function
#End Region
#Region ""
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}
    Public Shared ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' UBound of the empty array is -1, so the field list is filled by reflection on first
            ' access and cached for later calls.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_R4_9_週間サービス計画().GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property
#End Region
End Class
