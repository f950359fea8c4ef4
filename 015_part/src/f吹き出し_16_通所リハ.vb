''' <summary>
''' Declares the public class; this declaration itself adds no members or behavior.
''' </summary>
Public Class f吹き出し_16_通所リハ

End Class
