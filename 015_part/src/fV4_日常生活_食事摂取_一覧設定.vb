''' <summary>
''' 食事摂取の一覧設定画面（ページ切替ボタンだけ）。
''' </summary>
Public Class fV4_日常生活_食事摂取_一覧設定
    Inherits Form

    Friend WithEvents btn一覧設定 As New MyButton
    Friend WithEvents btn利用者別設定 As New MyButton

    Public Sub New()
        AutoScroll = True
        ClientSize = New Size(820, 600)
        Dim y As Integer = 0
        For Each c As Control In New Control() {btn一覧設定, btn利用者別設定}
            ' Stacks the two buttons at x 8, 400 wide and 2 px apart. They get the 160 height only
            ' if MyButton is a list or UserControl type, otherwise 20.
            c.SetBounds(8, y, 400, If(TypeOf c Is MyGradSelectList OrElse TypeOf c Is UserControl, 160, 20))
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
