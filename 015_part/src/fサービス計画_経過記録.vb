''' <summary>
''' fサービス計画_経過記録 の画面。cサービス計画_経過記録 のコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class fサービス計画_経過記録
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents My日常業務_検索パネル1 As New My記録系_検索パネル
    Friend WithEvents Panel追加行ベース As New Panel
    Friend WithEvents btn先頭 As New Button
    Friend WithEvents btn前10件 As New Button
    Friend WithEvents btn末尾 As New Button
    Friend WithEvents btn次10件 As New Button
    Friend WithEvents btn行削除 As New Button
    Friend WithEvents btn行追加 As New Button
    Friend WithEvents gbサービス区分 As New GroupBox
    Friend WithEvents chk入所 As New CheckBox
    Friend WithEvents chk短期 As New CheckBox
    Friend WithEvents chk通所 As New CheckBox
    Friend WithEvents cmb対象年月 As New ComboBox
    Friend WithEvents lbl現在表示件数 As New Label
    Friend WithEvents lbl登録件数 As New Label
    Friend WithEvents rb昇順 As New RadioButton
    Friend WithEvents rb降順 As New RadioButton
    Friend WithEvents Panel追加行 As New Panel

    Public Sub New()
        ClientSize = New Size(1000, 700)
        Dim y As Integer = 0
        For Each c As Control In New Control() {My利用者パネル1, My日常業務_検索パネル1, Panel追加行ベース, btn先頭, btn前10件, btn末尾, btn次10件, btn行削除, btn行追加, gbサービス区分, chk入所, chk短期, chk通所, cmb対象年月, lbl現在表示件数, lbl登録件数, rb昇順, rb降順}
            ' Stacks controls at x 8, 400 wide, 2 px apart: UserControl and Panel types get 60 px
            ' and others get 20. A GroupBox is not a Panel, so gbサービス区分 gets 20. The check boxes
            ' and radios go onto the form, not into the group box, so rb昇順 and rb降順 are the form's
            ' only radios and act as one exclusive pair.
            c.SetBounds(8, y, 400, If(TypeOf c Is UserControl OrElse TypeOf c Is Panel, 60, 20))
            y += c.Height + 2
            Controls.Add(c)
        Next
        ' Must run after the loop, which gives Panel追加行ベース its 400 width and 60 height. Panel追加行
        ' then fills the top 40 px of that panel and is the only control not placed on the form
        ' itself.
        Panel追加行.SetBounds(0, 0, Panel追加行ベース.Width, 40)
        Panel追加行ベース.Controls.Add(Panel追加行)
    End Sub
End Class
