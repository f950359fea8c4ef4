''' <summary>
''' Public class that declares no fields, methods or behavior of its own.
''' </summary>
Public Class f予定管理_一覧


End Class
