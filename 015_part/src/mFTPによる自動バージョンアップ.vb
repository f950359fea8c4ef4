''' <summary>
''' Lets an administrator outside trial mode start an FTP update check, which dFTP自動バージョンアップ実行 runs.
''' Passing False first shows a guidance dialog, except that 老健版, 特養版 and 介護医療院版 then return at
''' once. Passing True asks a yes/no question instead.
''' </summary>
Module mFTPによる自動バージョンアップ
    Public Sub FTPによる自動バージョンアップ確認(Optional ByVal isDlgご案内非表示 As Boolean = False)
        If FCLib.PropRes.IsUserAdmin = False Then Exit Sub
        If fc_.Is体験版モード() Then Exit Sub

        If FCLib.fc.Is生活介護版 Then

            If FCLib.PropIni.IsFTPによる自動バージョンアップを行わない Then Exit Sub
        End If

        Select Case True
            Case FCLib.fc.Is老健版
            Case FCLib.fc.Is特養版
            Case FCLib.fc.Is介護医療院版
            Case Else
                GoTo endOfProcess
        End Select
        ' Only the three editions above reach this line, so for them the check runs only when the
        ' caller passes True.
        If isDlgご案内非表示 = False Then Exit Sub

endOfProcess:

        If isDlgご案内非表示 = False Then
            Dim form As dFTP自動バージョンアップのご案内
            Dim flg As Boolean = False
            form = New dFTP自動バージョンアップのご案内
            If form.ShowDialog() = DialogResult.OK Then
                flg = True
            End If
            ' The tick is stored even when the dialog is cancelled.
            FCLib.PropIni.IsFTPによる自動バージョンアップを行わない = form.CheckBox1.Checked
            If flg = False Then
                Exit Sub
            End If
            If FCLib.PropIni.IsFTPによる自動バージョンアップを行わない Then Exit Sub
        Else
            If MsgBox("最新にバージョンアップ可能かどうかを、今すぐサーバーに確認しますか？", vbYesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim form2 As New dFTP自動バージョンアップ実行
        If form2.ShowDialog() = DialogResult.OK Then
        End If
        Exit Sub
    End Sub
End Module
