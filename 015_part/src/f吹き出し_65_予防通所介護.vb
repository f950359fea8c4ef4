''' <summary>
''' Declares the public class; this declaration itself adds no members or behavior.
''' </summary>
Public Class f吹き出し_65_予防通所介護

End Class
