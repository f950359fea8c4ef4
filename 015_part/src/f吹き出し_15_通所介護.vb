''' <summary>
''' Declares a public class that has no fields, methods or behavior.
''' </summary>
Public Class f吹き出し_15_通所介護

End Class
