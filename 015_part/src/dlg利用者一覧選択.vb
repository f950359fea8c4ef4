' Menu dialog with three list buttons. Each one records its list in en一覧印刷選択 and then closes the
' dialog with OK. Cancel leaves the field as it was, which is 利用者一覧 (enum value 0) if it was never
' set.
Imports FCLib
Public Class dlg利用者一覧選択
    ''' <summary>
    ''' 印刷メニューの項目の選択番号
    ''' </summary>
    ''' <remarks></remarks>
    Enum enum一覧印刷選択
        利用者一覧
        誕生日一覧
        減額認定証一覧
    End Enum
    Public en一覧印刷選択 As enum一覧印刷選択

    ''' <summary>
    ''' Setting DialogResult before Close is what tells a ShowDialog caller which button ended the
    ''' dialog.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn利用者一覧Click(sender As Object, e As EventArgs) Handles Button1.Click
        en一覧印刷選択 = enum一覧印刷選択.利用者一覧
        ' Reuses the OK handler, so each list button also returns OK.
        OK_Button_Click(sender, e)
    End Sub

    ''' <summary>
    ''' 誕生日一覧表ボタンが押された場合の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn誕生日一覧Click(sender As Object, e As EventArgs) Handles Button2.Click
        en一覧印刷選択 = enum一覧印刷選択.誕生日一覧
        OK_Button_Click(sender, e)
    End Sub

    Private Sub btn減額認定証一覧Click(sender As Object, e As EventArgs) Handles Button3.Click
        en一覧印刷選択 = enum一覧印刷選択.減額認定証一覧
        OK_Button_Click(sender, e)
    End Sub


End Class
