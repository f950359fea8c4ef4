''' <summary>
''' Declares a public class whose body here defines no fields, methods or state.
''' </summary>
Public Class f利用者_一覧

End Class
