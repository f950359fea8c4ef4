''' <summary>
''' Asks how 「確定」 of a plan treats the month's schedules: only the changed ones are updated, the actuals are kept,
''' or all are made again.
''' </summary>
Public Class dlgプランの確定
    Inherits Form

    ''' <summary>
    ''' The three options sit in this group box, so only one can be checked. None is checked until
    ''' プランの確定方法 is set.
    ''' </summary>
    Public ReadOnly GroupBox1 As New GroupBox With {.Text = "確定の方法", .Left = 12, .Top = 12, .Width = 300, .Height = 110}
    Public ReadOnly radio確定_変更があるスケジュールのみ更新 As New RadioButton With {.Text = "変更があるスケジュールのみ更新", .Left = 16, .Top = 22, .AutoSize = True}
    Public ReadOnly radio確定_実績は変更せず As New RadioButton With {.Text = "実績は変更せず", .Left = 16, .Top = 50, .AutoSize = True}
    Public ReadOnly radio確定_再作成 As New RadioButton With {.Text = "再作成", .Left = 16, .Top = 78, .AutoSize = True}
    ''' <summary>
    ''' The OK and cancel buttons are children of the form, not of this panel; they are only placed
    ''' over the panel's area.
    ''' </summary>
    Public ReadOnly Panel1 As New Panel With {.Left = 12, .Top = 128, .Width = 300, .Height = 40}
    Public ReadOnly OK_Button As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Left = 150, .Top = 138}
    Public ReadOnly Cancel_Button As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Left = 235, .Top = 138}

    Public Sub New()
        Text = "プランの確定"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(324, 176)
        ' Enter confirms and Escape cancels, and each closes the dialog through the buttons'
        ' DialogResult.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        GroupBox1.Controls.AddRange({radio確定_変更があるスケジュールのみ更新, radio確定_実績は変更せず, radio確定_再作成})
        Controls.AddRange({OK_Button, Cancel_Button, GroupBox1, Panel1})
    End Sub

    ''' <summary>The way checked first, as its number in en.プランの確定方法.</summary>
    Public WriteOnly Property プランの確定方法 As String
        Set(ByVal value As String)
            ' The value is read as a number and matched to one of the three methods. Any other
            ' number leaves every option unchanged. The caller reads the choice back through the
            ' public radio fields, since this property has no getter.
            Select Case CType(FCLib.fc.ToInt(value, False), FCLib.en.プランの確定方法)
                Case FCLib.en.プランの確定方法.再作成 : radio確定_再作成.Checked = True
                Case FCLib.en.プランの確定方法.実績は変更せず : radio確定_実績は変更せず.Checked = True
                Case FCLib.en.プランの確定方法.変更があるスケジュールのみ更新 : radio確定_変更があるスケジュールのみ更新.Checked = True
            End Select
        End Set
    End Property
End Class
