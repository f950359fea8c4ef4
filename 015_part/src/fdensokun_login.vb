''' <summary>
''' Login dialog for でんそう君: on Load it fills the ID and password boxes from FCLib.PropIni. On OK it
''' writes the typed values back there, builds a login URL when both are filled (else the top page),
''' opens it with ブラウザをIE限定で開く and closes with DialogResult.OK.
''' </summary>
Public Class dでんそう君ログイン
    Private isIgonerPing As Boolean = False
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim tmpUid As String = Me.txtUserId.Text
        Dim tmpPwd As String = Me.PasswordTextBox.Text
        Dim tmpURL As String = "https://www.densoukun.jp/"

        ' Stored before the emptiness check, so blank entries also overwrite the kept values.
        FCLib.PropIni.でんそう君_LoginID = tmpUid
        FCLib.PropIni.でんそう君_LoginPwd = tmpPwd

        If tmpUid <> "" AndAlso tmpPwd <> "" Then
            ' Escaping keeps an & or = in the ID or password from splitting the query string.
            tmpURL &= String.Format("aspc/member/member_auth.php?mode=enc&member_id={0}&member_pw={1}", Uri.EscapeDataString(tmpUid), Uri.EscapeDataString(tmpPwd))
        Else
            MsgBox("「ログインID」「パスワード」が指定されていないので、" & vbCr & _
                                    "でんそう君のトップページを開きます")
        End If

        FCLib.fc.aシステム関係.ブラウザをIE限定で開く(tmpURL)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkパスワード表示.CheckedChanged
        If chkパスワード表示.Checked Then
            ' A PasswordChar of ChrW(0) shows the text unmasked.
            PasswordTextBox.PasswordChar = ChrW(0)
        Else
            PasswordTextBox.PasswordChar = "*"
        End If
    End Sub

    Private Sub dログイン_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUserId.Text = FCLib.PropIni.でんそう君_LoginID
        txtUserId.Focus()

        PasswordTextBox.Text = FCLib.PropIni.でんそう君_LoginPwd
    End Sub
End Class
