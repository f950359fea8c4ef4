' A modal dialog that lets the user choose which pieces of the latest information to apply to a
' schedule. The caller sets the public Is flags before showing it. The Load handler reads those
' flags once, enabling and pre-checking each option or showing a "nothing to apply" label instead.
' The buttons close it with OK or Cancel.
Option Explicit On
Public Class dlgNewバージョン_最新情報をスケジュールに反映

    Public Is外泊情報あり As Boolean
    Public Is食事情報あり As Boolean
    Public Isデイスケジュールあり As Boolean
    Public Isショートステイあり As Boolean

    Public Isショートステイ_摘要理由は必須 As Boolean
    Public 摘要理由 As String
    Public 摘要理由_リスト As List(Of String)

    Public 選択_部屋コード As String
    Public 部屋情報_リスト As List(Of cデータ_予約情報)

    Public Msgスケジュール情報 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg最新情報をスケジュールに反映_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbl外泊情報を反映.Text = ""
        Me.lbl食事情報を反映.Text = ""
        Me.lblスケジュール情報を反映.Text = ""

        ' The flags are read only here, so setting them after the form loads does not change the
        ' controls.
        If Me.Is外泊情報あり = True Then
            Me.chk外泊情報を反映.Enabled = True
            Me.chk外泊情報を反映.Checked = True
        Else
            Me.chk外泊情報を反映.Enabled = False
            Me.lbl外泊情報を反映.Text = "(反映する外泊情報はありません)"
        End If

        If Me.Is食事情報あり = True Then
            Me.chk食事情報を反映.Enabled = True
            Me.chk食事情報を反映.Checked = True
        Else
            Me.chk食事情報を反映.Enabled = False
            Me.lbl食事情報を反映.Text = "(反映する食事情報はありません)"
        End If

        If Me.Isデイスケジュールあり = True OrElse Me.Isショートステイあり = True Then

            Me.chkデイスケジュールを反映.Enabled = Me.Isデイスケジュールあり
            Me.chkデイスケジュールを反映.Checked = Me.Isデイスケジュールあり

            Me.chkショートステイを反映.Enabled = Me.Isショートステイあり
            Me.chkショートステイを反映.Checked = Me.Isショートステイあり
            Me.cmb部屋情報.Enabled = Me.Isショートステイあり
            ' The integer from If converts to Boolean, so the reason combo is enabled only when a
            ' short stay exists and a reason is required.
            Me.cmb摘要理由.Enabled = If(Me.Isショートステイあり AndAlso Me.Isショートステイ_摘要理由は必須 = True, 1, 0)

            Me.lblスケジュール情報を反映.Text = ""
        Else
            ' Disabling the group disables every control inside it at once.
            Me.grpスケジュール情報を反映.Enabled = False
            Me.lblスケジュール情報を反映.Text = "(反映するスケジュール情報はありません)"
        End If

    End Sub


End Class
