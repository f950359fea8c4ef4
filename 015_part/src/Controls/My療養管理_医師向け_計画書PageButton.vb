''' <summary>The page of 療養指導: 主治医意見書 (page 8).</summary>
Partial Public Class My療養管理_医師向け_計画書PageButton
    Inherits MyPageButtonStrip

    Public Sub New()
        MyBase.New(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_療養指導, {8}, {"主治医意見書"})
    End Sub
End Class
