''' <summary>
''' Declares a public class whose body here defines no members or behavior.
''' </summary>
Public Class f日常業務_食事予定_設定

End Class
