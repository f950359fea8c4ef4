''' <summary>
''' One row of M_登録情報_サービス事業者 as dlg利用者追加 reads it: its key and the service types it
''' offers by type number (the column 種類51_… is 自社事業所情報(51)).
''' </summary>
Public Class cデータ_登録_事業所
    Public PK_サービス事業者 As String = ""
    Private ReadOnly m種類 As New Dictionary(Of Integer, Boolean)

    Default Public Property 種類(ByVal iサービス種類 As Integer) As Boolean
        Get
            Return m種類.ContainsKey(iサービス種類) AndAlso m種類(iサービス種類)
        End Get
        Set(value As Boolean)
            m種類(iサービス種類) = value
        End Set
    End Property
End Class
