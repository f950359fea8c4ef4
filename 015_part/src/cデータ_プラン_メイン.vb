' Data record carrying plan key, user key, target year-month and status, bound by default to table
' T_予定管理_居宅月間.
Imports System.Collections.Generic

Public Class cデータ_プラン_メイン
	Inherits cデータ_基本
	Public PK_プラン_メイン As String
	Public FK_利用者 As String
    Public ケアプラン_対象年月 As Integer
    Public ケアプラン_状態 As String
    Public Overrides Function GetDataClassType() As System.Type
        ' MyBase.GetType still returns the instance's runtime type, not the base class.
        Return MyBase.GetType
    End Function

	Public Sub New()
		' Passes Nothing as the item list.
		MyClass.New(Nothing, "T_予定管理_居宅月間")
	End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
End Class
