''' <summary>
''' Declares an empty public class with no fields, methods or behavior.
''' </summary>
Public Class Dlg印刷_サービス計画_栄養サービス計画_S_A_M

End Class
