''' <summary>
''' Base of the plan (計画書) print dialogs.
''' </summary>
Public Class AbstractDlg印刷_計画書関連_基本
    Inherits Form
End Class
