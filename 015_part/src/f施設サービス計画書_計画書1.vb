''' <summary>
''' Declares a public class that defines no fields, properties or methods.
''' </summary>
Public Class f施設サービス計画書_計画書1

End Class
