''' <summary>A text column of the 居住サービス grids (the service and total columns); nothing sets more on it.</summary>
Partial Public Class MyForeColorColumns
    Inherits DataGridViewTextBoxColumn
End Class
