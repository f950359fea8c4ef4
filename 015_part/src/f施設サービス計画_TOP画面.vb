''' <summary>
''' Declares a class with no members, fields or methods of its own.
''' </summary>
Public Class f施設サービス計画_TOP画面

End Class
