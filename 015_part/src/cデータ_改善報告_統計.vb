''' <summary>
''' Holds one statistics-item row and copies it to and from FCLib.cAdo columns of the same names.
''' 更新キー is read but not written back.
''' </summary>
Public Class cデータ_改善報告_統計
    Public 更新キー As String
    Public PK_統計Key As Integer
    Public 項目名 As String
    Public 項目説明 As String

    Public Sub LoadData(ado As FCLib.cAdo)
        Me.更新キー = ado.GetString("更新キー")
        Me.PK_統計Key = ado.GetInt("PK_統計Key")
        Me.項目名 = ado.GetString("項目名")
        Me.項目説明 = ado.GetString("項目説明")
    End Sub

    Public Sub SaveData(ado As FCLib.cAdo)
        ado.SetInt("PK_統計Key", Me.PK_統計Key)
        ado.SetString("項目名", Me.項目名)
        ado.SetString("項目説明", Me.項目説明)
    End Sub

End Class
