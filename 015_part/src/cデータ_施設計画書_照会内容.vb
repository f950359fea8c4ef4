''' <summary>
''' Facility service plan: the inquiry (照会内容) sheet.
''' </summary>
Public Class cデータ_施設計画書_照会内容
    Inherits cデータ_基本

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_施設サービス計画_計画書5_基本")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
