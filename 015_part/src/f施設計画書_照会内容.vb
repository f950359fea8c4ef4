''' <summary>
''' f施設計画書_照会内容 の画面。c施設計画書_照会内容 のコードが使うコントロールだけを持つ（配置は上から順）。
''' 新規・保存・削除・印刷のボタンは画面の基本クラスがタグで探す（印刷の行に並ぶ）。
''' </summary>
Public Class f施設計画書_照会内容
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As New My施設_計画書PageButton
    Friend WithEvents btn印刷 As New Button With {.Text = "印刷", .Tag = "印刷"}
    Friend WithEvents btn新規 As New Button With {.Text = "新規", .Tag = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存", .Tag = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除", .Tag = "削除"}
    ''' <summary>
    ''' Both choice lists are DropDownList, so only listed entries can be picked. ComboBox1 is
    ''' captioned 会議作成日 in New.
    ''' </summary>
    Friend WithEvents cmb照会作成日 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents lbl計画書1作成日 As New Label
    Friend WithEvents ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents My照会内容パネル1 As New My照会内容パネル

    Public Sub New()
        ClientSize = New Size(1000, 700)
        ' Each choice list and the date after its caption.
        上から配置(Me, {My利用者パネル1, My施設_計画書PageButton1, btn印刷, cmb照会作成日, lbl計画書1作成日, ComboBox1, My照会内容パネル1},
              Function(c) If(c Is cmb照会作成日, "照会作成日", If(c Is lbl計画書1作成日, "計画書1作成日", If(c Is ComboBox1, "会議作成日", ""))))
        ' The three edit buttons are not passed to 上から配置, so this must run after it, once btn印刷
        ' has its place. They go on 印刷's row, starting 6 px right of it, each 76×26 and stepped 82
        ' px (76 wide plus a 6 px gap). If 印刷 ends at 100, they land at 106, 188 and 270.
        Dim x As Integer = btn印刷.Right + 6
        For Each b As Button In {btn新規, btn保存, btn削除}
            b.SetBounds(x, btn印刷.Top, 76, 26)
            x += 82
            Controls.Add(b)
        Next
    End Sub
End Class
