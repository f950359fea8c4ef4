''' <summary>
''' Edits a text held in the shared field 摘要. Load copies it into txt摘要, OK copies the box back, and
''' Cancel leaves it untouched. A caller sets 摘要 before showing the dialog and reads it back after
''' OK. Because the field is Shared, every instance reads and writes the same value.
''' </summary>
Public Class dlg緊急時治療管理_摘要設定

    ''' <summary>
    ''' データを保存するための変数
    ''' </summary>
    Public Shared 摘要 As String

    ''' <summary>
    ''' ＯＫボタンがクリックされた時、摘要を保存する
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Close does not end this handler, so the copy into 摘要 below still runs after the dialog
        ' closes.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        '摘要を控える
        摘要 = Me.txt摘要.Text
    End Sub

    ''' <summary>
    ''' 取り消しボタンがクリックされた時、元を更新しない
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' 摘要 keeps whatever the caller set before showing the dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 画面が開かれた時、摘要を更新する
    ''' </summary>
    Private Sub dlg緊急時治療管理_摘要設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '摘要
        txt摘要.Text = 摘要

    End Sub
End Class
