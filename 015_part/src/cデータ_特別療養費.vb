''' <summary>
''' A special care fee (特別療養費) line.
''' </summary>
Public Class cデータ_特別療養費
    Inherits cデータ_共通_特別療養費と特定治療

    Public Shared Shadows ReadOnly Property _TBL名 As String
        Get
            Return "T_実績管理_特別療養費"
        End Get
    End Property
End Class
