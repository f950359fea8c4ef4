''' <summary>The form's controls, created and laid out in declaration order (see m宣言順レイアウト).</summary>
Partial Class f主治医意見書

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim ctls As List(Of Control) = 宣言コントロール作成(Me)
        txt身長.Tag = "身長"
        txt体重.Tag = "体重"
        宣言順に配置(Me, ctls, {Pnl_基本情報, Pnl1, Panel2, Panel3, Panel4, Panel5}, {gb切り替えボタン, My療養管理_医師向け_計画書PageButton1})
    End Sub
End Class
