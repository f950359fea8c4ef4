''' <summary>
''' Declares a public class; this declaration's body adds no members or behavior.
''' </summary>
Public Class f吹き出し_28_短期地域特定施設
End Class
