''' <summary>
''' 連絡メールの受信ボックスの吹き出し画面。クラスのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class fV4_吹き出し_連絡メール_受信ボックス
    Inherits Form

    Friend WithEvents ToolTip1 As New ToolTip
    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnOK As New Button With {.Tag = "保存"} ' OK saves (Click_保存ボタン), then the balloon closes
    Friend WithEvents lblサービス種類タイトル As New Label
    Friend WithEvents lblタイトル As New Label
    Friend WithEvents lbl受信日時 As New Label
    Friend WithEvents lbl送信者名 As New Label
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents radio色_緑 As New RadioButton
    Friend WithEvents radio色_赤 As New RadioButton
    Friend WithEvents radio色_青 As New RadioButton
    Friend WithEvents radio色_黒 As New RadioButton
    Friend WithEvents txt内容 As New TextBox

    Public Sub New()
        ' AutoScroll lets the stacked controls scroll when they pass the bottom edge.
        AutoScroll = True
        ClientSize = New Size(820, 600)
        Dim y As Integer = 0
        For Each c As Control In New Control() {base背景, btnOK, lblサービス種類タイトル, lblタイトル, lbl受信日時, lbl送信者名, picタイトル, radio色_緑, radio色_赤, radio色_青, radio色_黒, txt内容}
            ' None of these twelve is a MyGradSelectList or a UserControl, so each is asked for
            ' height 20.
            c.SetBounds(8, y, 400, If(TypeOf c Is MyGradSelectList OrElse TypeOf c Is UserControl, 160, 20))
            ' Each top is the previous top plus that control's actual Height plus 2, e.g. 0, 22,
            ' 44 for 20-high controls.
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
