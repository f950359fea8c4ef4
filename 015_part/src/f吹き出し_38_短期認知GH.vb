''' <summary>
''' Declares a public class that defines no members, fields or behavior.
''' </summary>
Public Class f吹き出し_38_短期認知GH

End Class
