''' <summary>
''' Plan sheet 1 handed to a new plan screen (Invoke新規作成時DataSet).
''' </summary>
Public Class cデータ_計画書_計画書1
    Inherits cデータ_基本

    Public 支援事業所_番号 As String

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_施設サービス計画_計画書1")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
