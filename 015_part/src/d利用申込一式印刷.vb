''' <summary>
''' Print dialog of the 利用申込一式: the print date (MyDate1), the copies (ComboBox1, 1部 to 9部) and which
''' documents to print. c印刷ダイアログ_利用申込一式 fills it and reads it on OK (次へ(プレビュー)).
''' </summary>
Public Class d利用申込一式印刷
    Inherits Form

    Public ReadOnly MyDate1 As New MyDate With {.Left = 16, .Top = 16, .Width = 126}
    Public ReadOnly ComboBox1 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Left = 160, .Top = 16, .Width = 61}
    Public ReadOnly chk送付文章 As New CheckBox With {.Text = "送付文章", .Left = 16, .Top = 48, .AutoSize = True}
    Public ReadOnly chkお願い As New CheckBox With {.Text = "お願い", .Left = 110, .Top = 48, .AutoSize = True}
    Public ReadOnly chk相談受付票 As New CheckBox With {.Text = "相談受付票", .Left = 204, .Top = 48, .AutoSize = True}
    Public ReadOnly OK_Button As New Button With {.Text = "次へ(プレビュー)", .Left = 110, .Top = 84, .Width = 98}
    Public ReadOnly Cancel_Button As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Left = 214, .Top = 84, .Width = 97}

    Public Sub New()
        Text = "利用申込一式印刷"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(324, 118)
        CancelButton = Cancel_Button
        ComboBox1.Items.AddRange({"1部", "2部", "3部", "4部", "5部", "6部", "7部", "8部", "9部"})
        Controls.AddRange({MyDate1, ComboBox1, chk送付文章, chkお願い, chk相談受付票, OK_Button, Cancel_Button})
    End Sub
End Class
