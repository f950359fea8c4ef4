''' <summary>
''' An empty class declaration that adds no fields, methods or behavior.
''' </summary>
Public Class fR4_3_専門職コメント

End Class
