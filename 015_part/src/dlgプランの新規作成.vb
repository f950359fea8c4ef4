' Lets the user choose which previous-month items to copy into a new plan: the three flags and
' CopyMsg must be set before Load, which turns each flag into a matching check box state and hint
' label, then OK writes the ticked states back into the same flags for the caller to read, while
' Cancel clears them.
Option Strict On
Option Explicit On
Public Class dlgプランの新規作成

    ''' <summary>
    ''' When left empty, initControls shows the default copy hint instead.
    ''' </summary>
    Public CopyMsg As String = ""
    Public Is前月週間あり As Boolean = False
    Public Is前月福祉用具あり As Boolean = False
    Public Is前月夜間基本あり As Boolean = False
    Public 当月 As Date

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Is前月週間あり = chk週間.Checked
        Me.Is前月福祉用具あり = chk福祉用具.Checked
        Me.Is前月夜間基本あり = chk夜間基本.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        ' Cleared so that reading the flags after Cancel shows nothing to copy.
        Me.Is前月週間あり = False
        Me.Is前月福祉用具あり = False
        Me.Is前月夜間基本あり = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgプランの新規作成_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        プログラム_開始()
    End Sub
    Private Sub プログラム_開始()

        initControls()
    End Sub
    Private Sub initControls()
        ' A box is enabled only when its flag came in True, so OK can never turn a False flag
        ' True.
        Me.chk週間.Enabled = Me.Is前月週間あり
        Me.chk週間.Checked = Me.Is前月週間あり
        Me.chk福祉用具.Enabled = Me.Is前月福祉用具あり
        Me.chk福祉用具.Checked = Me.Is前月福祉用具あり
        Me.chk夜間基本.Enabled = Me.Is前月夜間基本あり
        Me.chk夜間基本.Checked = Me.Is前月夜間基本あり
        If Me.CopyMsg <> "" Then
            Me.lblCopyMsg.Text = "※ " & Me.CopyMsg
        Else
            Me.lblCopyMsg.Text = "※ 前月から複写できます"
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
