''' <summary>
''' Declares a public class whose body here defines no members or behavior.
''' </summary>
Public Class fv4_予定管理_食事登録状況一覧

End Class
