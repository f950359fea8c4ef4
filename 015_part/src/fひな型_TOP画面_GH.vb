''' <summary>
''' Declares a public class that has no members, so it adds no behaviour.
''' </summary>
Public Class fひな型_TOP画面_GH

End Class
