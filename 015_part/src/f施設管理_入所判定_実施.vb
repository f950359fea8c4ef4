''' <summary>
''' Declares an empty public class with no members, fields or behavior.
''' </summary>
Public Class f施設管理_入所判定_実施

End Class
