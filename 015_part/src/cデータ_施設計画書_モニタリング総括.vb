' Saves, deletes and links a monitoring summary main record with its detail rows, and groups plan
' and summary data into nested holder classes for printing. The main class keeps its detail rows
' in a private list and saves them after itself in SaveData. When a main record is new,
' SaveData_Lock直後 assigns its key and copies that key into every detail row held at that moment.
' Deleting the main record also removes its detail rows by foreign key. The print holders nest
' three deep: plan 1 with the summary, then plan 2 rows, then evaluation and detail pairs.
Imports FCLib

''' <summary>
''' cデータ_施設計画書_モニタリング総括_01メインのクラスです（モニタリング総括成形データ）
''' </summary>
''' <remarks></remarks>
Public Class cデータ_施設計画書_モニタリング総括_01メイン
    Inherits cデータ_基本

    Public PK_モニタリング総括_メイン As Integer '自動 numeric(18, 0)
    Public FK_計画_基準 As Integer 'numeric(18, 0)
    Public FK_利用者 As String 'nvarchar(13)
    Public 総括番号 As Integer 'numeric(18, 0)
    Public 総括 As String 'nvarchar(max)
    Public 本人満足度 As String 'nvarchar(max)
    Public 家族満足度 As String 'nvarchar(max)
    Public 利用者の生活に対する意向の変化_有無 As String 'nvarchar(max)
    Public 利用者の生活に対する意向の変化 As String 'nvarchar(max)
    Public 家族の生活に対する意向の変化_有無 As String 'nvarchar(max)
    Public 家族の生活に対する意向の変化 As String 'nvarchar(max)
    Public 再アセスメントの必要性_有無 As String 'nvarchar(max)
    Public 再アセスメントの必要性 As String 'nvarchar(max)
    Public 新しい課題_有無 As String 'nvarchar(max)
    Public 新しい課題 As String 'nvarchar(max)
    Public 作成者 As String 'numeric(18, 0)
    Public 作成年月日 As Date 'datetime
    Public 要介護度 As String
    Public 認定の有効期間_開始 As Date
    Public 認定の有効期間_終了 As Date
    Public 利用者名 As String 'nvarchar(max)
    Public 作成者名 As String 'nvarchar(max)

    ''' <summary>
    ''' Set to a new list in the second constructor, so it is never Nothing once an instance exists;
    ''' the parameterless constructor goes through that constructor too.
    ''' </summary>
    Private 行データ_リスト As List(Of cデータ_施設計画書_モニタリング総括_02詳細)

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    ''' <summary>
    ''' Appends without checking for duplicates, so adding the same rows twice makes SaveData save
    ''' them twice.
    ''' </summary>
    Public Sub add総括_詳細(ByVal value As List(Of cデータ_施設計画書_モニタリング総括_02詳細))

        行データ_リスト.AddRange(value)
    End Sub
    ''' <summary>
    ''' Replaces the list with a new empty one rather than clearing the old one, so any list a
    ''' caller passed in earlier keeps its items.
    ''' </summary>
    Public Sub Clear総括_詳細()
        行データ_リスト = New List(Of cデータ_施設計画書_モニタリング総括_02詳細)
    End Sub

    '1「計画書」用
    Public Sub New()
        ' Passes Nothing as the item list and binds to the main summary table.
        MyClass.New(Nothing, "T_サービス計画_施設サービス計画_モニタリング総括_01メイン")
    End Sub

    '2 別のデータクラスから利用する場合
    Public Sub New(itemList As List(Of cItemData), tblName As String)

        MyBase.New(itemList, tblName)

        行データ_リスト = New List(Of cデータ_施設計画書_モニタリング総括_02詳細)

        MyBase.ModifyList("PK_モニタリング総括_メイン")
        MyBase.ModifyList("FK_計画_基準")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("総括番号")
        MyBase.ModifyList("利用者名")
        MyBase.ModifyList("作成者名")


    End Sub
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        If isNew = True Then
            ' Only for new records. 総括番号 is numbered only among rows for the selected user and
            ' this record's FK_計画_基準, with single quotes doubled so the key stays inside the SQL
            ' literal. The filter uses the shared selected-user key, not FK_利用者, which
            ' SaveData_Ado also takes from that key for new records.
            Me.PK_モニタリング総括_メイン = Get最大_計画基準番号_改(adoObj, "T_サービス計画_施設サービス計画_モニタリング総括_01メイン", "PK_モニタリング総括_メイン", True)
            Me.総括番号 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_施設サービス計画_モニタリング総括_01メイン", "総括番号", , String.Format("[FK_利用者] = '{0}' AND [FK_計画_基準] = {1} ", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), FK_計画_基準))
            ' Only detail rows already in the list at this point receive the new main key; rows
            ' added later keep whatever key they had.
            For Each wdata As cデータ_施設計画書_モニタリング総括_02詳細 In 行データ_リスト
                wdata.FK_モニタリング総括_メイン = Me.PK_モニタリング総括_メイン
            Next
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew = True Then
            ' Existing records keep their stored user key; only new ones take the currently
            ' selected user.
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If
        ' Both names are looked up from the cache on every save, before the base save, so the
        ' saved record carries the current cached names.
        Me.利用者名 = mCashManager.Get利用者情報(Me.FK_利用者).simei
        Me.作成者名 = mCashManager.Get職員情報(Me.作成者).氏名
        ' If the base save fails, this returns before the user management information is updated.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return True

    End Function

    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean

        ' Saves the main record first and its detail rows only if that succeeds. A row counts as
        ' new when its 更新キー is empty. With three rows where the second fails, the third is not
        ' attempted and False is returned, while the first stays saved.
        Dim 成功 As Boolean = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If 成功 = True Then
            For Each wkData As cデータ_施設計画書_モニタリング総括_02詳細 In 行データ_リスト
                成功 = wkData.SaveData(wkData.更新キー = "")
                If 成功 = False Then Exit For
            Next
        End If
        Return 成功
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim ret As Boolean
        ret = MyBase.DeleteData_Ado(adoObj)
        If ret = True Then
            ' Runs only after the main delete succeeds. It removes the detail rows matching the
            ' plan, this main key and the user, so a failed main delete leaves the details
            ' untouched.
            ret = adoObj.ReflectDeleteToDB("T_サービス計画_施設サービス計画_モニタリング総括_02詳細",
                String.Format("[FK_計画_基準] ={0} And [FK_モニタリング総括_メイン] = {1} And [FK_利用者] = '{2}'",
                Me.FK_計画_基準, Me.PK_モニタリング総括_メイン, Replace(Me.FK_利用者, "'", "''")))
        End If
        ' Either failure skips the management information update.
        If ret = False Then Return False

        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return True
    End Function

    Public Function Get計画書1() As cデータ_施設計画書_計画書1
        ' Looks up plan 1 records for the same plan and user and returns the first one, or Nothing
        ' when none match, so callers must check for Nothing.
        Dim wList As List(Of cデータ_施設計画書_計画書1) = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_計画書1)(mAdo.TBL_KEIKAKUSYO_1, String.Format("FK_計画_基準 = {0} AND FK_利用者 = '{1}' ",
                                                                       Me.FK_計画_基準, Replace(Me.FK_利用者, "'", "''")))
        If wList.Count = 0 Then
            Return Nothing
        Else
            Return wList(0)
        End If
    End Function

End Class

''' <summary>
''' cデータ_施設計画書_モニタリング総括_02詳細のクラスです（モニタリング総括成形データ）
''' </summary>
''' <remarks></remarks>
Public Class cデータ_施設計画書_モニタリング総括_02詳細
    Inherits cデータ_基本

    Public PK_モニタリング総括_詳細 As Integer '自動 numeric(18, 0)
    Public FK_計画_基準 As Integer ' numeric(18, 0)
    Public FK_計画書2 As Integer ' numeric(18, 0)
    Public FK_モニタリング評価 As Integer ' numeric(18, 0)
    Public FK_モニタリング総括_メイン As Integer ' numeric(18, 0)
    Public FK_利用者 As String 'nvarchar(13)
    Public 利用者名 As String 'nvarchar(MAX)
    Public 印刷対象 As Integer

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    '1 計画書用
    Public Sub New()
        MyClass.New(Nothing, "T_サービス計画_施設サービス計画_モニタリング総括_02詳細")
    End Sub

    '2 別のデータクラスから利用する場合
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)

        MyBase.ModifyList("PK_モニタリング総括_詳細")
        MyBase.ModifyList("FK_計画_基準")
        MyBase.ModifyList("FK_計画書2")
        MyBase.ModifyList("FK_モニタリング評価")
        MyBase.ModifyList("FK_モニタリング総括_メイン")
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("利用者名")
        MyBase.ModifyList("印刷対象")

    End Sub

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        If isNew = True Then
            ' Only the detail row's own key is assigned here; its FK_モニタリング総括_メイン must already be
            ' set by the main record.
            Me.PK_モニタリング総括_詳細 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_施設サービス計画_モニタリング総括_02詳細", "PK_モニタリング総括_詳細", True)
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew = True Then
            ' Like the main record, the user key is set only for new rows and the name is
            ' refreshed on every save.
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If
        Me.利用者名 = mCashManager.Get利用者情報(Me.FK_利用者).simei
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)

        Return True
    End Function


    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' Deletes only this row; the management information is updated only if the delete
        ' succeeds.
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return True
    End Function
End Class

''' <summary>
''' Top level of the print data: one plan 1 record, one summary main record and a list of plan 2
''' groups.
''' </summary>
Public Class cデータ_施設計画書_モニタリング総括_印刷用_1

    Private mData_計画書1 As 施設版.cデータ_施設計画書_計画書1
    Private mData_総括メイン As 施設版.cデータ_施設計画書_モニタリング総括_01メイン
    Private listOf計画書2 As List(Of 施設版.cデータ_施設計画書_モニタリング総括_印刷用_2)

    Public ReadOnly Property getData_計画書1() As 施設版.cデータ_施設計画書_計画書1
        Get
            Return Me.mData_計画書1
        End Get
    End Property

    Public ReadOnly Property getData_総括メイン() As 施設版.cデータ_施設計画書_モニタリング総括_01メイン
        Get
            Return Me.mData_総括メイン
        End Get
    End Property

    Public ReadOnly Property getlistOf計画書2() As List(Of 施設版.cデータ_施設計画書_モニタリング総括_印刷用_2)
        Get
            Return Me.listOf計画書2
        End Get
    End Property

    ''' <summary>
    ''' Stores the references it is given without copying, so later changes to those objects or
    ''' lists show through the properties.
    ''' </summary>
    Public Sub New(ByVal mData_計画書1 As cデータ_施設計画書_計画書1, ByVal mData_総括メイン As 施設版.cデータ_施設計画書_モニタリング総括_01メイン, ByVal listOf計画書2 As List(Of cデータ_施設計画書_モニタリング総括_印刷用_2))
        Me.mData_計画書1 = mData_計画書1
        Me.mData_総括メイン = mData_総括メイン
        Me.listOf計画書2 = listOf計画書2
    End Sub

End Class

''' <summary>
''' Middle level of the print data: one plan 2 row and the evaluation and detail pairs listed under
''' it.
''' </summary>
Public Class cデータ_施設計画書_モニタリング総括_印刷用_2

    Private mData_計画書2 As 施設版.cデータ_施設計画書_計画書2_行
    Private listOf詳細 As List(Of 施設版.cデータ_施設計画書_モニタリング総括_印刷用_詳細)

    Public ReadOnly Property getData_計画書2() As 施設版.cデータ_施設計画書_計画書2_行
        Get
            Return Me.mData_計画書2
        End Get
    End Property

    Public ReadOnly Property getlistOf詳細() As List(Of 施設版.cデータ_施設計画書_モニタリング総括_印刷用_詳細)
        Get
            Return Me.listOf詳細
        End Get
    End Property

    Public Sub New(ByVal mData_計画書2 As cデータ_施設計画書_計画書2_行, ByVal listOf詳細 As List(Of cデータ_施設計画書_モニタリング総括_印刷用_詳細))
        Me.mData_計画書2 = mData_計画書2
        Me.listOf詳細 = listOf詳細
    End Sub

End Class

''' <summary>
''' Bottom level of the print data: pairs one monitoring evaluation with one summary detail row.
''' </summary>
Public Class cデータ_施設計画書_モニタリング総括_印刷用_詳細

    Private mData_評価 As 施設版.cデータ_施設計画書_モニタリング評価
    Private mData_総括詳細 As 施設版.cデータ_施設計画書_モニタリング総括_02詳細

    Public ReadOnly Property getData_評価() As 施設版.cデータ_施設計画書_モニタリング評価
        Get
            Return Me.mData_評価
        End Get
    End Property

    Public ReadOnly Property getData_総括詳細() As 施設版.cデータ_施設計画書_モニタリング総括_02詳細
        Get
            Return Me.mData_総括詳細
        End Get
    End Property

    Public Sub New(ByVal mData_評価 As cデータ_施設計画書_モニタリング評価, ByVal mData_総括詳細 As cデータ_施設計画書_モニタリング総括_02詳細)
        Me.mData_評価 = mData_評価
        Me.mData_総括詳細 = mData_総括詳細
    End Sub

End Class
