''' <summary>
''' Declares an empty public class with no members, fields or behavior.
''' </summary>
Public Class f部屋吹き出し_加減算パーツ

End Class
