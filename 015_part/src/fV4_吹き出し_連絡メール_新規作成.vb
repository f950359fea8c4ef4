''' <summary>
''' 連絡メールの新規作成の吹き出し画面。クラスのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class fV4_吹き出し_連絡メール_新規作成
    Inherits Form

    Friend WithEvents RadioButton1 As New RadioButton
    Friend WithEvents RadioButton2 As New RadioButton
    Friend WithEvents RadioButton3 As New RadioButton
    Friend WithEvents RadioButton4 As New RadioButton
    ''' <summary>
    ''' ToolTip1 is a component rather than a control, so it is left out of the layout loop below.
    ''' </summary>
    Friend WithEvents ToolTip1 As New ToolTip
    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button
    Friend WithEvents btnOK As New Button With {.Tag = "保存"} ' OK saves (Click_保存ボタン), then the balloon closes
    Friend WithEvents chk全員に送信 As New CheckBox
    Friend WithEvents cmbグループ選択 As New ComboBox
    Friend WithEvents histタイトル As New MyHistoryCombo
    Friend WithEvents lblサービス種類タイトル As New Label
    Friend WithEvents lst送信先 As New MyTreeList
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents txt内容 As New TextBox

    Public Sub New()
        ' AutoScroll lets the form scroll when the stacked controls run past the 600-pixel client
        ' height.
        AutoScroll = True
        ClientSize = New Size(820, 600)
        Dim y As Integer = 0
        For Each c As Control In New Control() {RadioButton1, RadioButton2, RadioButton3, RadioButton4, base背景, btnCancel, btnOK, chk全員に送信, cmbグループ選択, histタイトル, lblサービス種類タイトル, lst送信先, picタイトル, txt内容}
            ' Controls of type MyGradSelectList or UserControl are 160 pixels tall and every other
            ' control is 20; all are 400 wide at x = 8.
            c.SetBounds(8, y, 400, If(TypeOf c Is MyGradSelectList OrElse TypeOf c Is UserControl, 160, 20))
            ' Advancing by c.Height rather than the requested height keeps a 2-pixel gap even when
            ' a control sets its own height; for example, 20 + 2 puts the next control at y = 22.
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
