Partial Public Class c登録_NewType_部屋情報画面
    ''' <summary>
    ''' The building (棟) name of a building code, from the registered rooms; "" when no room has it.
    ''' </summary>
    Public Shared Function Get建物名称(ByVal i棟コード As String) As String
        For Each room In mCashManager.mRoom
            If room IsNot Nothing AndAlso room.棟コード = i棟コード Then Return room.棟名
        Next
        Return ""
    End Function
End Class
