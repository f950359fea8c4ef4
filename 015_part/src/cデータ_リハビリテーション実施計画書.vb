''' <summary>
''' Rehabilitation plan.
''' </summary>
Public Class cデータ_リハビリテーション実施計画書
    Inherits cデータ_基本

    Public 登録seq番号 As Integer
    Public FK_利用者 As String
    Public 作成番号 As Integer
    Public 作成年月日 As Date
    Public 要介護度 As String
    Public 本人の希望 As String
    ''' <summary>Set when the plan was made by copying another (not stored).</summary>
    Public Is複写 As Boolean

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_リハビリ実施計画書")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("登録seq番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("作成番号")
        Me.ModifyList("作成年月日")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>A new plan is numbered: 登録seq番号 over all plans, 作成番号 per resident.</summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
            登録seq番号 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "登録seq番号", True, "")
            作成番号 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "作成番号", False, mV4_Ado.SQL_検索_FK_利用者(FK_利用者))
        End If
        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function
End Class
