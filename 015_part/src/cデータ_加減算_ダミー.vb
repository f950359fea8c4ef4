''' <summary>
''' A record that is never stored: the add/subtract (加減算) screen's placeholder data.
''' </summary>
Public Class cデータ_加減算_ダミー
    Inherits cデータ_基本

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
