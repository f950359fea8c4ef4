''' <summary>
''' Declares the public class fV4_改善報告, whose body here defines no members.
''' </summary>
Public Class fV4_改善報告

End Class
