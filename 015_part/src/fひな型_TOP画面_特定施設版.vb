''' <summary>
''' Declares an empty public class with no members, state or behavior.
''' </summary>
Public Class fひな型_TOP画面_特定施設版
End Class
