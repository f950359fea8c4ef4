''' <summary>
''' 利用者のケア情報（食事の区分と形態）の画面。クラスのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class f日常常務_ケア情報
    Inherits Form

    Friend WithEvents My利用者パネル1 As New My利用者パネル
    Friend WithEvents btn保存 As New Button
    Friend WithEvents btn削除 As New Button
    Friend WithEvents btn新規 As New Button
    Friend WithEvents cbx主食形態_夕食 As New ComboBox
    Friend WithEvents cbx主食形態_昼食 As New ComboBox
    Friend WithEvents cbx主食形態_朝食 As New ComboBox
    Friend WithEvents cbx作成日 As New ComboBox
    Friend WithEvents cbx副食形態_夕食 As New ComboBox
    Friend WithEvents cbx副食形態_昼食 As New ComboBox
    Friend WithEvents cbx副食形態_朝食 As New ComboBox
    Friend WithEvents cbx食事区分_夕食 As New ComboBox
    Friend WithEvents cbx食事区分_昼食 As New ComboBox
    Friend WithEvents cbx食事区分_朝食 As New ComboBox
    Friend WithEvents date作成日 As New MyDate
    Friend WithEvents txt備考 As New TextBox

    Public Sub New()
        AutoScroll = True
        ClientSize = New Size(820, 600)
        ' The controls form one column at x=8, each 400 wide. A UserControl or MyGradSelectList is
        ' asked for 160 px of height and anything else for 20.
        Dim y As Integer = 0
        For Each c As Control In New Control() {My利用者パネル1, btn保存, btn削除, btn新規, cbx主食形態_夕食, cbx主食形態_昼食, cbx主食形態_朝食, cbx作成日, cbx副食形態_夕食, cbx副食形態_昼食, cbx副食形態_朝食, cbx食事区分_夕食, cbx食事区分_昼食, cbx食事区分_朝食, date作成日, txt備考}
            c.SetBounds(8, y, 400, If(TypeOf c Is MyGradSelectList OrElse TypeOf c Is UserControl, 160, 20))
            ' The step uses the height the control actually took, not the height asked for,
            ' because a single-line box or combo may size itself. This keeps the 2 px gap between
            ' neighbours.
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
