''' <summary>
''' The care-insurance service master by service type (see ServiceCodeManager for the entry layout).
''' The official tables are in no file of the project: the master is empty until entries are put in,
''' and a type without entries gives an empty list.
''' </summary>
Public Class 国保連サービスコード
    Public Class cマスタ
        Inherits Dictionary(Of String, String())
        Default Public Shadows ReadOnly Property Item(ByVal iサービス種類 As String) As String()
            Get
                Dim ret As String() = Nothing
                Return If(TryGetValue(iサービス種類, ret), ret, New String() {})
            End Get
        End Property
    End Class
    Private Shared ReadOnly mマスタ As New cマスタ

    Public Shared Function get介護保険マスタDictionary() As cマスタ
        Return mマスタ
    End Function
End Class
