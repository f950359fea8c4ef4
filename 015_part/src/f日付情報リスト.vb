''' <summary>
''' The date information side window that Run keeps a place for; nothing fills it yet.
''' </summary>
Public Class f日付情報リスト
    Inherits Form
End Class
