' Shows a centred progress dialog whose bar runs from 0 to Total利用者数. The caller must set that
' field before the form loads. Is強制終了 records that the user pressed Cancel.
Option Strict Off
Option Explicit On

Public Class d請求計算_進行状況
    Public Total利用者数 As Integer = 0
    Public n番目の利用者 As Integer = 0
    Public Is強制終了 As Boolean = False
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' The flag is kept as well as DialogResult, so code that polls the form can see the cancel
        ' while it is still open.
        Is強制終了 = True
    End Sub


    Private Sub d請求計算_進行状況_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            Call fc_.センタリング_ウィンドウ(Me)
            .lblMsg.Text = "計算を開始します。"
            With .pbar進行状況
                .Minimum = 0
                .Value = 0
                ' Read only in Load, so a value set afterwards never resizes the bar.
                .Maximum = Total利用者数
            End With
        End With
    End Sub

End Class
