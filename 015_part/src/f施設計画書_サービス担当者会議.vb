''' <summary>
''' f施設計画書_サービス担当者会議 の画面。c施設計画書_サービス担当者会議 のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f施設計画書_サービス担当者会議
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My施設_計画書PageButton1 As New My施設_計画書PageButton
    Friend WithEvents btn印刷 As New Button
    Friend WithEvents cmb会議作成日 As New ComboBox
    Friend WithEvents cmb出席者1 As New MyHistoryCombo
    Friend WithEvents cmb出席者2 As New MyHistoryCombo
    Friend WithEvents cmb出席者3 As New MyHistoryCombo
    Friend WithEvents cmb出席者4 As New MyHistoryCombo
    Friend WithEvents cmb出席者5 As New MyHistoryCombo
    Friend WithEvents cmb出席者6 As New MyHistoryCombo
    Friend WithEvents cmb出席者7 As New MyHistoryCombo
    Friend WithEvents cmb出席者8 As New MyHistoryCombo
    Friend WithEvents cmb出席者9 As New MyHistoryCombo
    Friend WithEvents cmb場所 As New MyHistoryCombo
    Friend WithEvents cmb開催回数 As New ComboBox
    Friend WithEvents lbl計画書1作成日 As New Label
    Friend WithEvents txt出席者 As New TextBox

    Public Sub New()
        ClientSize = New Size(1000, 700)
        Dim y As Integer = 0
        For Each c As Control In New Control() {My利用者パネル1, My施設_計画書PageButton1, btn印刷, cmb会議作成日, cmb出席者1, cmb出席者2, cmb出席者3, cmb出席者4, cmb出席者5, cmb出席者6, cmb出席者7, cmb出席者8, cmb出席者9, cmb場所, cmb開催回数, lbl計画書1作成日, txt出席者}
            c.SetBounds(8, y, 400, If(TypeOf c Is UserControl OrElse TypeOf c Is Panel, 60, 20))
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
