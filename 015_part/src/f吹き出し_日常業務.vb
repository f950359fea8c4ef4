''' <summary>
''' Declares a public class that, as written here, holds no members.
''' </summary>
Public Class f吹き出し_日常業務

End Class
