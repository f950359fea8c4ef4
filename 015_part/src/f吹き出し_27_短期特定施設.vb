''' <summary>
''' Declares the public class; this declaration itself adds no members or behavior.
''' </summary>
Public Class f吹き出し_27_短期特定施設

End Class
