''' <summary>
''' One detail row of a My詳細行パネル_基本.
''' </summary>
Public Class My詳細行_基本
    Inherits UserControl
End Class
