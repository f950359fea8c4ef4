''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class f吹き出し_25_予防短期老健

End Class
