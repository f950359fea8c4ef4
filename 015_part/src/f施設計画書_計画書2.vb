''' <summary>
''' Declares a public class; this declaration adds no members or behaviour.
''' </summary>
Public Class f施設計画書_計画書2
End Class
