Imports FCLib

''' <summary>
''' One precaution row of T_利用者情報_注意事項 (the columns the daily report and the care records write): numbered
''' per resident (Seq番号) and carrying the resident's name, as they write it.
''' </summary>
Public Class cデータ_利用者_注意事項
    Inherits cデータ_基本
    Public FK_利用者 As String
    Public Seq番号 As Integer
    Public 姓名 As String
    Public 年月日 As Date
    Public 区分 As String
    Public 分類 As String
    Public 報告者 As String
    Public 内容 As String

    Public Sub New()
        Me.New(Nothing, "T_利用者情報_注意事項")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("Seq番号")
        ModifyList("姓名")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' A new row takes the resident's next number (across all dates) and name, as the other writers of the table do.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            adoObj.GetRs("Select Max([Seq番号]) as Cnt From [T_利用者情報_注意事項] Where [レコード削除情報] Is Null And [FK_利用者] = @p0", FK_利用者)
            Seq番号 = mAdo.Null2Int(adoObj.GetInt("Cnt")) + 1
            姓名 = mCashManager.Get利用者情報(FK_利用者).simei
        End If
        Return True
    End Function
End Class
