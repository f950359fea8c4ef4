' Data record for M_登録情報_食事課金. It holds a meal-type key, three meal-type category keys, and one
' charge code each for breakfast, lunch and dinner. SaveData and DeleteData_Ado add nothing to
' cデータ_基本.
Imports FCLib
Imports FCLib.fc

Public Class cデータ_登録_食事課金
    Inherits cデータ_基本

    Public PK_食種マスタ As Integer
    Public FK食種_食事区分 As Integer
    Public FK食種_主食形態 As Integer
    Public FK食種_副食形態 As Integer
    Public 朝食_課金コード As String
    Public 昼食_課金コード As String
    Public 夕食_課金コード As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The parameterless constructor binds TBL_NAME with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, cデータ_登録_食事課金.TBL_NAME())
    End Sub

    Public Shared Function TBL_NAME() As String
        Return "M_登録情報_食事課金"
    End Function

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub


    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Return MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
    End Function


    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        Return MyBase.DeleteData_Ado(adoObj)
    End Function
End Class
