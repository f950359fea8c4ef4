''' <summary>
''' Declares a public class that adds no members in this declaration.
''' </summary>
Public Class f吹き出し_39_予防短期認知GH

End Class
