''' <summary>
''' Facility service plan: one monitoring evaluation of a sheet-2 row.
''' </summary>
Public Class cデータ_施設計画書_モニタリング評価
    Inherits cデータ_基本

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_施設サービス計画_モニタリング評価")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
