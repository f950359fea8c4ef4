''' <summary>
''' A panel holding a list of detail rows (My詳細行_基本) that can be added and removed.
''' </summary>
Public Class My詳細行パネル_基本
    Inherits UserControl
End Class
