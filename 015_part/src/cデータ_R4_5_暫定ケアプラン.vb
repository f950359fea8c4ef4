''' <summary>
''' Provisional care plan header record: user and plan keys, a creation number, and service flags.
''' Its detail rows live in the Shared データ内容リスト. LoadData fills that list with rows whose FK_作成ID
''' equals PK_作成ID_入所前, ordered by ソート番号. SaveData_Lock直後 stamps each row with this record's keys
''' and saves the list under the same lock. Because the list is Shared, it holds the rows of
''' whichever record loaded or was edited last.
''' </summary>
Public Class cデータ_R4_5_暫定ケアプラン
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    Public FK_利用者 As String
    Public PK_作成ID_入所前 As String
    '2021/12/6<99>
    Public 作成基準日 As Date ' 作成基準日
    Public 個人作成番号 As Integer
    '2021/12/17<93>
    '2021/3/26に要件定義変更になり内部の保存項目が変更になっている
    Public 短期集中リハビリ実施 As Boolean
    Public 認知症短期集中リハビリ実施 As Boolean
    Public 個別リハビリ実施 As Boolean
    Public 栄養ケアマネジメント実施 As Boolean
    Public 経口移行加算 As Boolean
    Public 経口維持加算 As String
    Public 入所後早期訪問実施 As Boolean
    Public リハマネ実施 As Boolean
    Public 通リハ計画作成 As Boolean

    ''' <summary>
    ''' Shared across all instances; the screen replaces it in InvokeScreen2Data and LoadData
    ''' replaces it on load.
    ''' </summary>
    Public Shared データ内容リスト As New List(Of cデータ_R4_5_暫定ケアプラン_内容)

    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_5_暫定ケアプラン")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("PK_作成ID_入所前")
        MyBase.ModifyList("個人作成番号")

    End Sub

    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        If MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr) = False Then
            Return False
        End If
        データ内容リスト = New List(Of cデータ_R4_5_暫定ケアプラン_内容)(cデータ_基本.MakeList(Of cデータ_R4_5_暫定ケアプラン_内容)("T_施設利用管理_R4_5_暫定ケアプラン_内容",
                                                                                                                            $"[FK_作成ID] = '{If(Me.PK_作成ID_入所前, "").Replace("'", "''")}'", "[ソート番号]", ""))
        Return True
    End Function
    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean

        ' Each row is bound to this record's user and plan keys before saving. The select passed
        ' to SaveData複数行 picks out the existing rows with the same FK_作成ID.
        For Each r As cデータ_R4_5_暫定ケアプラン_内容 In データ内容リスト
            r.FK_利用者 = FK_利用者
            r.FK_作成ID = Me.PK_作成ID_入所前
        Next
        cデータ_R4_1_インテーク.SaveData複数行(Of cデータ_R4_5_暫定ケアプラン_内容)(adoObj, データ内容リスト, "T_施設利用管理_R4_5_暫定ケアプラン_内容",
                    $"Select * From [T_施設利用管理_R4_5_暫定ケアプラン_内容] {FCLib.mAdo.AdoMakeSqlWhere("", False)} [FK_作成ID] = '{If(Me.PK_作成ID_入所前, "").Replace("'", "''")}'", "")


        Return True

    End Function

#Region "MyPublicFieldList"  '従業者レコード取得用-------------------------------------------------------------------

    ''' <summary>
    ''' Starts as an empty array (upper bound -1), which marks the cache as not yet built.
    ''' </summary>
    Private Shared mPublicFieldList(-1) As System.Reflection.FieldInfo
    Public Shared ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' Built once from a fresh instance's public fields and reused on later calls.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_R4_5_暫定ケアプラン).GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

#End Region
End Class
