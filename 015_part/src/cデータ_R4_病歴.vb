''' <summary>
''' Holds one medical-history row for the table named in the parameterless constructor; the other
''' constructor passes items and table name to cデータ_基本, then calls ModifyList for both foreign keys,
''' sort number and category.
''' </summary>
Public Class cデータ_R4_病歴
    Inherits cデータ_基本
    Public FK_利用者 As String
    Public FK_作成ID As String
    Public 区分 As String
    Public ソート番号 As Integer
    Public 発症日時 As String
    Public 病名 As String
    Public 医療機関 As String
    Public 治療状況 As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

	Public Sub New()
		Me.New(Nothing, "T_施設利用管理_R4_1_インテーク_病歴")
	End Sub
	Public Sub New(itemList As List(Of cItemData), tblName As String)
		MyBase.New(itemList, tblName)
		ModifyList("FK_利用者")
		ModifyList("FK_作成ID")
		ModifyList("ソート番号")
		ModifyList("区分")
	End Sub
End Class
