''' <summary>
''' 排泄管理の一覧画面。クラスのコードが使うコントロールだけを持つ（配置は上から順）。
''' </summary>
Public Class fV4_日常生活_排泄管理_一覧設定
    Inherits Form

    Friend WithEvents CheckBox1 As New CheckBox
    Friend WithEvents CheckBox2 As New CheckBox
    Friend WithEvents CheckBox3 As New CheckBox
    Friend WithEvents MyGradSelectList1 As New MyGradSelectList
    Friend WithEvents MySelectYomi1 As New MySelectYomi
    Friend WithEvents Myビュー_日常業務_排泄一覧1 As New Myビュー_日常業務_排泄一覧
    Friend WithEvents My日付表示パネル1 As New My日付表示パネル
    Friend WithEvents PictureBox1 As New PictureBox
    Friend WithEvents Timer1 As New Windows.Forms.Timer
    Friend WithEvents btn一覧設定 As New MyButton
    Friend WithEvents btn利用者別設定 As New MyButton
    Friend WithEvents btn削除 As New Button
    Friend WithEvents btn印刷 As New Button
    Friend WithEvents btn新規 As New Button
    Friend WithEvents cmb建物区分 As New ComboBox
    Friend WithEvents date対象年月日 As New MyDate
    Friend WithEvents 警告List As New MyGradSelectList

    Public Sub New()
        AutoScroll = True
        ClientSize = New Size(820, 600)
        Dim y As Integer = 0
        ' Stacks the listed controls top to bottom at x 8, 400 wide, with a 2 px gap. Timer1 is
        ' left out because a timer is a component, not a control.
        For Each c As Control In New Control() {CheckBox1, CheckBox2, CheckBox3, MyGradSelectList1, MySelectYomi1, Myビュー_日常業務_排泄一覧1, My日付表示パネル1, PictureBox1, btn一覧設定, btn利用者別設定, btn削除, btn印刷, btn新規, cmb建物区分, date対象年月日, 警告List}
            c.SetBounds(8, y, 400, If(TypeOf c Is MyGradSelectList OrElse TypeOf c Is UserControl, 160, 20))
            ' Advances by the control's actual Height rather than the requested one, so a control
            ' that fixes its own height moves everything below it. For example, CheckBox1..3 land
            ' at 0, 22 and 44, MyGradSelectList1 at 66 takes 160, and the next control starts at
            ' 228.
            y += c.Height + 2
            Controls.Add(c)
        Next
    End Sub
End Class
