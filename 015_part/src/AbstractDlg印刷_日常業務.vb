''' <summary>
''' Base of the print dialogs of the daily-work (日常業務) screens.
''' </summary>
Public Class AbstractDlg印刷_日常業務
    Inherits AbstractDlg印刷_ダイアログ
End Class
