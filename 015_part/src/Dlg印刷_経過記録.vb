''' <summary>
''' Declares a public class whose body defines no fields, properties or methods.
''' </summary>
Public Class Dlg印刷_経過記録
End Class
