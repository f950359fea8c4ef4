''' <summary>
''' Sets the benefit limit (制限給付単位数) of one service type: the month's units over the limit become own-pay
''' units. A blank limit means none.
''' </summary>
Public Class dlg制限給付値の設定
    Inherits Form

    ''' <summary>
    ''' Callers set these before showing the dialog. OK writes back only the own-pay units; the
    ''' other three values are only displayed.
    ''' </summary>
    Public Dlg制限給付値_当月単位数, Dlg制限給付値_自費分単位数, Dlg限度額基準外_単位数, Dlg区分支給限度 As Integer
    ''' <summary>
    ''' Integer.MinValue marks that no limit is set: OnLoad shows it as an empty box, and OK stores
    ''' it again for blank input.
    ''' </summary>
    Public Dlg制限給付値_制限給付単位数 As Integer = Integer.MinValue

    Private ReadOnly lbl情報 As New Label With {.Left = 12, .Top = 12, .Width = 300, .Height = 64}
    Private ReadOnly txt制限給付単位数 As New TextBox With {.Left = 130, .Top = 84, .Width = 80, .TextAlign = HorizontalAlignment.Right}
    Private ReadOnly OK_Button As New Button With {.Text = "OK", .Left = 150, .Top = 120}
    ''' <summary>
    ''' Cancel closes through its DialogResult alone; only OK has a Click handler.
    ''' </summary>
    Private ReadOnly Cancel_Button As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel, .Left = 235, .Top = 120}

    Public Sub New()
        Text = "制限給付値の設定"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(324, 156)
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        Controls.AddRange({lbl情報, New Label With {.Text = "制限給付単位数", .Left = 12, .Top = 87, .AutoSize = True}, txt制限給付単位数, OK_Button, Cancel_Button})
        AddHandler OK_Button.Click, AddressOf OK_Button_Click
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        lbl情報.Text = "当月単位数：" & Format(Dlg制限給付値_当月単位数, "#,##0") & vbCrLf &
            "限度額基準外：" & Format(Dlg限度額基準外_単位数, "#,##0") & vbCrLf & "区分支給限度：" & Format(Dlg区分支給限度, "#,##0")
        txt制限給付単位数.Text = If(Dlg制限給付値_制限給付単位数 = Integer.MinValue, "", CStr(Dlg制限給付値_制限給付単位数))
        MyBase.OnLoad(e)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim v As Integer
        If "" = Trim(txt制限給付単位数.Text) Then
            Dlg制限給付値_制限給付単位数 = Integer.MinValue
            Dlg制限給付値_自費分単位数 = 0
        ElseIf Integer.TryParse(StrConv(Trim(txt制限給付単位数.Text), VbStrConv.Narrow), v) AndAlso 0 <= v Then
            Dlg制限給付値_制限給付単位数 = v
            ' Example: 1,200 units this month with a limit of 1,000 gives 200 own-pay units, and a
            ' limit above the month's units gives 0.
            Dlg制限給付値_自費分単位数 = Math.Max(0, Dlg制限給付値_当月単位数 - v)
        Else
            MsgBox("制限給付単位数は、0以上の数値で入力してください。")
            Return
        End If
        ' Reached only after valid input, so both public values stay untouched on Cancel or an
        ' error.
        DialogResult = DialogResult.OK
    End Sub
End Class
