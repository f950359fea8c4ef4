''' <summary>
''' One detail row of a provisional care plan, holding an item and its content text. It is linked to
''' the user by FK_利用者 and to its parent plan by FK_作成ID. ソート番号 gives its display order and is
''' renumbered from 1 on each screen-to-data pass.
''' </summary>
Public Class cデータ_R4_5_暫定ケアプラン_内容
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    Public FK_利用者 As String
    Public FK_作成ID As String
    Public ソート番号 As Integer
    Public 暫定ケアプラン項目 As String
    Public 暫定ケアプラン内容 As String

    Public Sub New()
        Me.New(Nothing, "T_施設利用管理_R4_5_暫定ケアプラン_内容")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        MyBase.ModifyList("FK_利用者")
        MyBase.ModifyList("FK_作成ID")
        MyBase.ModifyList("ソート番号")
    End Sub

End Class
