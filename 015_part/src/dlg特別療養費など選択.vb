''' <summary>
''' Chooses which of the facility's special fees to set: 所定疾患/緊急時 (RadioButton1), 特定治療 (2) or 特別療養費 (3).
''' Label1 to Label3 say whether each is registered. OK is possible once one is chosen.
''' </summary>
Public Class dlg特別療養費など選択
    Inherits Form

    Public ReadOnly RadioButton1 As New RadioButton With {.Text = "所定疾患施設療養費／緊急時治療管理", .Left = 16, .Top = 16, .AutoSize = True}
    Public ReadOnly RadioButton2 As New RadioButton With {.Text = "特定治療", .Left = 16, .Top = 44, .AutoSize = True}
    Public ReadOnly RadioButton3 As New RadioButton With {.Text = "特別療養費", .Left = 16, .Top = 72, .AutoSize = True}
    Public ReadOnly Label1 As New Label With {.Left = 260, .Top = 18, .AutoSize = True}
    Public ReadOnly Label2 As New Label With {.Left = 110, .Top = 46, .AutoSize = True}
    Public ReadOnly Label3 As New Label With {.Left = 110, .Top = 74, .AutoSize = True}
    Public ReadOnly OK_Button As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Left = 190, .Top = 108}
    Public ReadOnly Cancel_Button As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Left = 275, .Top = 108}

    Public Sub New()
        Text = "施設療養費の設定"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(364, 144)
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        Controls.AddRange({RadioButton1, RadioButton2, RadioButton3, Label1, Label2, Label3, OK_Button, Cancel_Button})
        For Each r As RadioButton In {RadioButton1, RadioButton2, RadioButton3}
            AddHandler r.CheckedChanged, Sub() OK_Button.Enabled = True
        Next
    End Sub
End Class
