''' <summary>
''' One row of a record-type list (経過記録-like screens).
''' </summary>
Public Class c記録系_基本
End Class
