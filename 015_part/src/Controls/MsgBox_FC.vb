' Builds the whole dialog in the constructor. A top-down, auto-sized panel holds the message, an
' optional link and a row of buttons. Each button carries its own DialogResult, so pressing one
' closes the form with that result. The form shrinks or grows to fit the panel.
Imports System.Drawing

''' <summary>A message box whose buttons follow a MsgBoxStyle (OK, OK/Cancel, Yes/No, Yes/No/Cancel), with a link
''' (linkText) that opens linkUrl when both are given. ShowDialog gives the button pressed.</summary>
Partial Public Class MsgBox_FC
    Inherits Form

    Public Sub New(message As String, style As MsgBoxStyle, title As String, linkText As String, linkUrl As String)
        ' An empty title falls back to the application's product name.
        Text = If(title = "", Application.ProductName, title)
        FormBorderStyle = FormBorderStyle.FixedDialog : StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False : AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
        Dim panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(12)}
        ' A maximum width of 500 with height 0 wraps long messages at 500 pixels and leaves the
        ' height free.
        panel.Controls.Add(New Label With {.Text = message, .AutoSize = True, .MaximumSize = New Size(500, 0)})
        If linkText <> "" AndAlso linkUrl <> "" Then
            Dim link As New LinkLabel With {.Text = linkText, .AutoSize = True}
            AddHandler link.LinkClicked, Sub(s, e) Process.Start(linkUrl)
            panel.Controls.Add(link)
        End If
        Dim buttons As New FlowLayoutPanel With {.AutoSize = True}
        Dim results As DialogResult()
        ' Masking with 7 keeps only the button bits, so icon or default-button flags do not change
        ' the choice. For example, YesNo (4) Or Critical (16) is 20, and 20 And 7 gives 4, so
        ' YesNo. Other button values fall to a single OK.
        Select Case style And 7
            Case MsgBoxStyle.OkCancel : results = {DialogResult.OK, DialogResult.Cancel}
            Case MsgBoxStyle.YesNo : results = {DialogResult.Yes, DialogResult.No}
            Case MsgBoxStyle.YesNoCancel : results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
            Case Else : results = {DialogResult.OK}
        End Select
        For Each r As DialogResult In results
            ' Choose is 1-based on the DialogResult value: OK 1, Cancel 2, Yes 6 and No 7 pick
            ' their captions.
            buttons.Controls.Add(New Button With {.Text = CStr(Choose(r, "OK", "キャンセル", "", "", "", "はい", "いいえ")), .DialogResult = r})
        Next
        panel.Controls.Add(buttons)
        Controls.Add(panel)
        ' Enter presses the first button, so OK or Yes. No CancelButton is set.
        AcceptButton = CType(buttons.Controls(0), Button)
    End Sub
End Class
