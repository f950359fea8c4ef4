' Builds each new instance by running InitializeComponent inside its constructor.
Partial Class fレポート一覧

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
