''' <summary>
''' Form whose constructor only builds its designer components.
''' </summary>
Public Class Dlg印刷_日常業務_報告連絡管理

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
