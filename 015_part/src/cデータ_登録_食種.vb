' Data record for M_登録情報_食種 holding a key, a category, a name and the 無効 flag with its reason.
' SaveData and DeleteData_Ado pass straight through to cデータ_基本, and the parameterless constructor
' binds TBL_NAME with no item list.
Imports FCLib
Imports FCLib.fc

Public Class cデータ_登録_食種
    Inherits cデータ_基本

    Public PK_食種 As Integer
    Public 区分 As Integer
    Public 名称 As String
    Public 無効 As String
    Public 無効理由 As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, cデータ_登録_食種.TBL_NAME())
    End Sub

    Public Shared Function TBL_NAME() As String
        Return "M_登録情報_食種"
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
