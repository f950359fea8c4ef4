' Holds one header record and its detail rows, and loads and saves them together. LoadData reads
' the header through the base class, then fetches the detail rows whose FK_作成ID equals the
' header's PK_作成ID_入所後, ordered by ソート番号. On save, SaveData_Lock直後 stamps each detail row with the
' header's keys and writes the rows as a set, and SaveData_Ado refreshes the cached user
' information after the base save.
Imports FCLib

Public Class cデータ_R4_8_総合計画書2
    Inherits cデータ_基本


    Public 　　  FK_利用者 As String
    Public 　　  PK_作成ID_入所後 As String
    Public 　　 作成基準日 As Date
    Public 　　  個人作成番号 As Integer
    Public 　　 FK_作成ID_入所前 As String
    Public 　　 作成日 As Date
    Public 　　 評価日 As Date
    Public 　　 ケア目標長期 As String
    Public 　　 短期集中リハ As Boolean
    Public 　　 認知症短期集中リハ As Boolean
    Public 　　 経口移行 As Boolean
    Public 　　 経口維持 As String

    ''' <summary>
    ''' Shared, so one list serves every instance: loading any record replaces it, and the screen
    ''' class rebuilds it when reading the form.
    ''' </summary>
    Public Shared データ内容リスト As New List(Of cデータ_R4_8_総合計画書2_内容)


    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_8_総合計画書2")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("PK_作成ID_入所後")
        Me.ModifyList("個人作成番号")
        Me.ModifyList("FK_作成ID_入所前")
 End Sub

    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean


        Dim ret As Boolean
        ret = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        ' If the header fails to load, the detail list keeps its previous contents.
        If ret = False Then Return ret

        データ内容リスト = New List(Of cデータ_R4_8_総合計画書2_内容)(cデータ_基本.MakeList(Of cデータ_R4_8_総合計画書2_内容)("T_施設利用管理_R4_8_総合計画書2_内容",
            String.Format("[FK_作成ID] = '{0}'", Replace(Me.PK_作成ID_入所後, "'", "''")), "[ソート番号]", ""))

        Return ret

    End Function
    ''' <summary>
    ''' Always returns True, and isNew has no effect.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean


        ' Stamping the keys first gives rows added on screen the keys of the header being saved.
        For Each item In データ内容リスト
            item.FK_利用者 = FK_利用者
            item.FK_作成ID = PK_作成ID_入所後
        Next

        ' The selection picks out this header's existing rows by FK_作成ID, with quotes doubled in
        ' the key.
        cデータ_R4_1_インテーク.SaveData複数行(Of cデータ_R4_8_総合計画書2_内容)(adoObj, データ内容リスト,
        "T_施設利用管理_R4_8_総合計画書2_内容", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'",
        "T_施設利用管理_R4_8_総合計画書2_内容", mAdo.AdoMakeSqlWhere("", False), Replace(Me.PK_作成ID_入所後, "'", "''")), "")

        Return True

    End Function

    Public Overrides Function SaveData_Ado(adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        ' Reached only when the base save succeeds.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)

        Return True
    End Function


    Private Shared mPublicFieldList(-1) As Reflection.FieldInfo
    Public Shared ReadOnly Property MyPublicFieldList As Reflection.FieldInfo()
        Get
            ' An empty array (upper bound -1) means the list is not built yet, so reflection runs
            ' on the first read only. GetFields returns public fields, including the Shared
            ' データ内容リスト.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_R4_8_総合計画書2().GetType.GetFields()

            End If
            Return mPublicFieldList

        End Get
    End Property

End Class
Public Class cデータ_R4_8_総合計画書2_内容
    Inherits cデータ_基本
    Public 　　 FK_利用者 As String
    Public 　　 FK_作成ID As String
    Public 　　  ソート番号 As Integer
    Public 　　 課題ニード As String
    Public 　　 ケア目標短期 As String
    Public 　　 ケア項目 As String
    Public 　　 ケア内容 As String
    Public 　　 担当 As String
    Public 　　 評価 As String

    Private Shared mPublicFieldList(-1) As Reflection.FieldInfo
    Public Shared ReadOnly Property MyPublicFieldList As Reflection.FieldInfo()
        Get
            ' Same lazy cache as the header class, reflected over this row type's public fields.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_R4_8_総合計画書2_内容().GetType.GetFields()

            End If
            Return mPublicFieldList

        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function


    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_8_総合計画書2_内容")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_作成ID")
        Me.ModifyList("ソート番号")
    End Sub

End Class
