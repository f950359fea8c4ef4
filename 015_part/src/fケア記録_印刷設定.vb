''' <summary>
''' Declares a public class; this declaration itself adds no members or behavior.
''' </summary>
Public Class fケア記録_印刷設定
End Class
