''' <summary>
''' Declares the class, adding no members, fields or behavior in this declaration.
''' </summary>
Public Class f施設管理_面談状況_一覧

End Class
