''' <summary>
''' Declares a public class; this declaration adds no fields, methods or other members.
''' </summary>
Public Class f施設管理_入所判定_議事録

End Class
