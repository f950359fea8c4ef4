''' <summary>
''' Message texts shared by the screens.
''' </summary>
Public Class Messages

    ''' <summary>
    ''' {0} the column, {1} the row number, {2} the reason.
    ''' </summary>
    Public Const n行目セルの入力値は無効です As String = "{1}行目「{0}」セルの入力値は無効です。" & vbCrLf & "{2}"

End Class
