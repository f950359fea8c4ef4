' Dialog that asks for a billing month and at least one service type, then stores the choices in a
' Hashtable for the caller. Load fills the month list, and OK checks the input before filling the
' table. Get出力条件 returns that table after the dialog closes.
Imports FCLib

Public Class d請求データ一覧出力

    Dim 出力条件 As New Hashtable

    Private Sub d請求データ一覧出力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the month list, using today as the reference date.
        Call 施設版.m利用者リスト.利用者リスト_make基準年月コンボ(Me.CmbKijunbi, Today, False)
        Me.CmbKijunbi.IntegralHeight = False
        Me.CmbKijunbi.MaxDropDownItems = 7

        ' The checkbox caption depends on the facility edition, but its value is always stored
        ' under the key "入所".
        If fc.Is特養版 OrElse fc.Is老健版 Then
            Me.ChkNyusho.Text = "入所"
        ElseIf fc.Is介護医療院版 Then
            Me.ChkNyusho.Text = "入所"
        Else
            Me.ChkNyusho.Text = "入居"
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Returns without closing, so the user can correct the selection.
        If CmbKijunbi.SelectedIndex < 0 Then
            MsgBox("対象年月を選択してください。")
            Exit Sub
        End If

        If ChkNyusho.Checked = False AndAlso ChkTanki.Checked = False AndAlso ChkSonota.Checked = False Then
            MsgBox("請求データ出力対象サービスを選択してください。")
            Exit Sub
        End If

        出力条件.Add("請求年月", CDate(DirectCast(Me.CmbKijunbi.SelectedItem, cComboData).内部キー))
        出力条件.Add("入所", Me.ChkNyusho.Checked)
        出力条件.Add("短期", Me.ChkTanki.Checked)
        出力条件.Add("その他", Me.ChkSonota.Checked)

        ' The table is filled only on this path, so the caller should check for OK first.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the same table. It is empty if the dialog was cancelled.
    ''' </summary>
    Public Function Get出力条件() As System.Collections.Hashtable
        Return 出力条件
    End Function

End Class
