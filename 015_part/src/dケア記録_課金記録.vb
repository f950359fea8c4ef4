''' <summary>
''' Edit dialog of a charge record (課金記録) of the care-record list. Other record dialogs ask for a
''' charge entry next (Is続けて課金を登録) and hand over the category, date and time it starts from.
''' </summary>
Public Class dケア記録_課金記録
    Inherits Form

    Public Shared Is続けて課金を登録 As Boolean
    Public Shared 課金画面用ケア記録分類 As String = ""
    Public Shared 課金画面用記録日時 As Date
    Public Shared 課金画面用記録時刻 As Date

    Public Is新規 As Boolean
    Public mdata As cデータ_ケア記録用_課金記録
End Class
