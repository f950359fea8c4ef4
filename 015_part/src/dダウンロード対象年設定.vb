Option Strict Off
Option Explicit On

''' <summary>
''' Picks the dispensing year the bulk medicine notebook download asks for (c利用者_お薬手帳).
''' 選択された年 is 1 January of the chosen year; Nothing while no year is chosen.
''' </summary>
Public Class dダウンロード対象年設定
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmb対象年 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(90, 15), .Width = 100}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(40, 55), .Width = 80, .DialogResult = DialogResult.OK}
    Friend WithEvents Cancel_Button As New Button With {.Text = "キャンセル", .Location = New Point(130, 55), .Width = 80, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "ダウンロード対象年" : ClientSize = New Size(240, 95) : FormBorderStyle = FormBorderStyle.FixedDialog
        AcceptButton = OK_Button : CancelButton = Cancel_Button
        For y As Integer = Date.Today.Year To 2018 Step -1
            cmb対象年.Items.Add(y)
        Next
        cmb対象年.SelectedIndex = 0
        Controls.AddRange({New Label With {.Text = "調剤年", .Location = New Point(20, 18), .AutoSize = True}, cmb対象年, OK_Button, Cancel_Button})
    End Sub

    Public ReadOnly Property 選択された年 As Date
        Get
            If cmb対象年.SelectedItem Is Nothing Then Return Nothing
            Return New Date(cmb対象年.SelectedItem, 1, 1)
        End Get
    End Property
End Class
