''' <summary>
''' Declares a public class that has no members or behavior of its own.
''' </summary>
Public Class AbstractDlg印刷_サービス計画_施設サービス計画

End Class
