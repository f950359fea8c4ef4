''' <summary>
''' Holds one occurrence-place row and copies it to and from FCLib.cAdo columns of the same names.
''' 更新キー is read but not written back.
''' </summary>
Public Class cデータ_改善報告_発生場所

    Public 更新キー As String
    Public PK_発生場所Key As Integer
    Public 発生場所名 As String
    Public 発生場所説明 As String

    Public Sub LoadData(ado As FCLib.cAdo)
        Me.更新キー = ado.GetString("更新キー")
        Me.PK_発生場所Key = ado.GetInt("PK_発生場所Key")
        Me.発生場所名 = ado.GetString("発生場所名")
        Me.発生場所説明 = ado.GetString("発生場所説明")
    End Sub

    Public Sub SaveData(ado As FCLib.cAdo)
        ado.SetInt("PK_発生場所Key", Me.PK_発生場所Key)
        ado.SetString("発生場所名", Me.発生場所名)
        ado.SetString("発生場所説明", Me.発生場所説明)
    End Sub

End Class
