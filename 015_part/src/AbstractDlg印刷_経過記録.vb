''' <summary>
''' Base of the care-progress (経過記録) print dialogs.
''' </summary>
Public Class AbstractDlg印刷_経過記録
    Inherits Form
End Class
