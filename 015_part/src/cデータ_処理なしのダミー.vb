''' <summary>
''' Subclass of cデータ_基本 that returns its own runtime type from GetDataClassType.
''' </summary>
Public Class cデータ_処理なしのダミー
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

End Class
