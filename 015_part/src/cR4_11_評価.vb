''' <summary>
''' Inherits cR4_8_総合計画書2 unchanged and only reports Is評価 as True.
''' </summary>
Public Class cR4_11_評価
    Inherits cR4_8_総合計画書2
    Public Overrides ReadOnly Property Is評価() As Boolean
        Get
            Return True
        End Get
    End Property
End Class
