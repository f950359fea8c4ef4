''' <summary>
''' Inherits the ICF assessment sheet unchanged and only reports Isモニタリング as True.
''' </summary>
Public Class cR4_10_モニタリング
    Inherits cR4_6_ICFアセスメント
    Public Overrides ReadOnly Property Isモニタリング() As Boolean
        Get
            Return True
        End Get
    End Property
End Class
