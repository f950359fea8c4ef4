''' <summary>
''' The attending doctor's opinion (主治医意見書).
''' </summary>
Public Class cデータ_主治医意見書
    Inherits cデータ_基本

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_主治医意見書")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
