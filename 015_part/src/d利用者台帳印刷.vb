''' <summary>
''' Shows four print options loaded from stored settings and writes them back when OK is clicked.
''' Checking the insurance-only option disables the other three boxes, and the label text depends on
''' which edition is running.
''' </summary>
Public Class d利用者台帳印刷
    Private Sub d利用者台帳印刷_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        chk保険者_被保険者情報を印刷しない.Checked = FCLib.PropIni.PrintOption利用者台帳_被保険者情報を印刷しない
        chk備考を画面の1行に合わせて印刷する.Checked = FCLib.PropIni.PrintOption利用者台帳_備考を画面の1行に合わせて印刷する
        chk基本台帳に追加して保険情報をすべて出力する.Checked = PropIni_.印刷オプション_利用者台帳_基本台帳に追加して保険情報をすべて出力する
        ' Setting this to True raises CheckedChanged, which disables the other three boxes at load
        ' time as well.
        chk保険情報のみで出力する.Checked = PropIni_.印刷オプション_利用者台帳_保険情報のみで出力する

        If FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版 Then
            LblNyushoKubun.Text = "入所区分："
        Else
            LblNyushoKubun.Text = "入居区分："
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        ' Disabled boxes still keep their checked state, so those values are saved too.
        FCLib.PropIni.PrintOption利用者台帳_被保険者情報を印刷しない = chk保険者_被保険者情報を印刷しない.Checked
        FCLib.PropIni.PrintOption利用者台帳_備考を画面の1行に合わせて印刷する = chk備考を画面の1行に合わせて印刷する.Checked
        PropIni_.印刷オプション_利用者台帳_基本台帳に追加して保険情報をすべて出力する = chk基本台帳に追加して保険情報をすべて出力する.Checked
        PropIni_.印刷オプション_利用者台帳_保険情報のみで出力する = chk保険情報のみで出力する.Checked
    End Sub

    Private Sub chk保険情報のみで出力する_CheckedChanged(sender As Object, e As EventArgs) Handles chk保険情報のみで出力する.CheckedChanged
        ' Only the Enabled state changes; the Checked values stay as they were.
        If chk保険情報のみで出力する.Checked Then
            chk保険者_被保険者情報を印刷しない.Enabled = False
            chk基本台帳に追加して保険情報をすべて出力する.Enabled = False
            chk備考を画面の1行に合わせて印刷する.Enabled = False
        Else
            chk保険者_被保険者情報を印刷しない.Enabled = True
            chk基本台帳に追加して保険情報をすべて出力する.Enabled = True
            chk備考を画面の1行に合わせて印刷する.Enabled = True

        End If
    End Sub
End Class
