''' <summary>The 介護職員処遇改善加算 codes of a service type, as the option-code lists take them (vbCr between codes).</summary>
Public Class 処遇改善加算コードリスト
    Private Shared ReadOnly mInstance As New 処遇改善加算コードリスト
    Public Shared Function GetInstance() As 処遇改善加算コードリスト
        Return mInstance
    End Function
    Public Function make処遇改善加算コードリスト(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer) As String
        Return String.Join(vbCr, c介護職員処遇改善_加算率.f_Getコードリスト(iサービス種類))
    End Function
End Class
