''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class f登録_保険外サービス画面

End Class
