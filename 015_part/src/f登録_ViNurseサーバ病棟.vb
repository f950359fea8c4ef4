''' <summary>
''' Declares the class with no members, so it adds no behavior.
''' </summary>
Public Class f登録_ViNurseサーバ病棟

End Class
