''' <summary>
''' Declares a public class whose body holds no fields, methods or logic.
''' </summary>
Public Class fサービス計画_栄養計画管理_計画書

End Class
