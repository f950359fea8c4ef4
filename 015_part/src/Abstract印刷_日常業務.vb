''' <summary>
''' Base of the print controllers of the daily-work (日常業務) screens: the dialog is an AbstractDlg印刷_日常業務.
''' </summary>
Public MustInherit Class Abstract印刷_日常業務
    Inherits Abstract印刷_ダイアログ

    Public Sub New(ByVal ParentFom As Form)
        MyBase.New(ParentFom)
    End Sub

    Protected MustOverride ReadOnly Property Dlg印刷ダイアログ_日常業務 As AbstractDlg印刷_日常業務

    Protected NotOverridable Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return Dlg印刷ダイアログ_日常業務
        End Get
    End Property
End Class
