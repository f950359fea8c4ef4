''' <summary>
''' A rehabilitation record.
''' </summary>
Public Class cデータ_ケア記録用_リハビリ
    Inherits cデータ_基本

    Public Sub New()
        Me.New(Nothing, "T_日常業務_リハビリ記録")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
