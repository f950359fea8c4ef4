''' <summary>
''' f施設計画書_照会内容 の画面。c施設計画書_照会内容 のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f施設計画書_照会内容
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As New My施設_計画書PageButton
    Friend WithEvents btn印刷 As New Button With {.Text = "印刷"}
    Friend WithEvents cmb照会作成日 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents lbl計画書1作成日 As New Label
    Friend WithEvents ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents My照会内容パネル1 As New My照会内容パネル

    Public Sub New()
        ClientSize = New Size(1000, 700)
        Dim y As Integer = 0
        For Each c As Control In New Control() {My利用者パネル1, My施設_計画書PageButton1, btn印刷, cmb照会作成日, lbl計画書1作成日, ComboBox1, My照会内容パネル1}
            c.SetBounds(8, y, If(c Is My照会内容パネル1, 980, 400), If(c Is My照会内容パネル1, 440, If(TypeOf c Is UserControl, 60, 20)))
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
