''' <summary>
''' f包括的自立支援プログラム_ケアチェック表6 の画面。c包括的自立支援プログラム_ケアチェック表6 のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f包括的自立支援プログラム_ケアチェック表6
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My包括的自立支援プログラムPageButton1 As New My包括的自立支援プログラムPageButton
    Friend WithEvents cmbアセスメント作成日 As New ComboBox

    Public Sub New()
        ClientSize = New Size(1000, 700)
        ' After the loop, y is just below the date combo; Add項目 leaves 8 more pixels before its
        ' panel starts.
        Dim y As Integer = 0
        For Each c As Control In New Control() {My利用者パネル1, My包括的自立支援プログラムPageButton1, cmbアセスメント作成日}
            c.SetBounds(8, y, 400, If(TypeOf c Is UserControl OrElse TypeOf c Is Panel, 60, 20))
            y += c.Height + 2
            Controls.Add(c)
        Next
        ' The buttons that Add項目 creates are tagged 新規, 保存, 削除 and 印刷 and spaced 82 pixels apart
        ' from x 420, so 印刷 sits at x 666.
        Add項目(Me, y + 8, GetType(cデータ_包括的自立支援プログラム_ケアチェック表6))
    End Sub
End Class
