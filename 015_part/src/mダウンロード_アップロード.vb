''' <summary>
''' Transfers one file to or from a web location with Basic authentication through
''' My.Computer.Network, showing a progress dialog. Both functions return True only when the
''' transfer finishes, while a cancel or any other exception shows a message box and returns False.
''' </summary>
Friend Module mダウンロード_アップロード
    Public Function DownloadFile(iUrl As String, iWeb上の入力ファイル名 As String, iBasic認証用のログインID As String, iBasic認証用のパスワード As String, iディスク上の出力ファイル名 As String) As Boolean
        Dim wFlg As Boolean = False
        Try
            ' iUrl and the file name are joined as-is, so iUrl needs its own trailing separator.
            ' 120000 is a 120-second timeout.
            My.Computer.Network.DownloadFile(iUrl & iWeb上の入力ファイル名, iディスク上の出力ファイル名, iBasic認証用のログインID, iBasic認証用のパスワード, _
                                             True, 120000, True, FileIO.UICancelOption.ThrowException)
            wFlg = True
        Catch ex As OperationCanceledException
            ' ThrowException turns a Cancel click in the progress dialog into this exception, so
            ' this handler must stay ahead of the general Exception handler.
            MsgBox("ユーザによってキャンセルされました")
            Return False
        Catch ex As Exception
            MsgBox("ダウンロードに失敗しました - " & ex.Message)
            Return False
        End Try
        Return wFlg
    End Function

    Public Function UploadFile(iUrl As String, iWeb上の出力ファイル名 As String, iBasic認証用のログインID As String, iBasic認証用のパスワード As String, iディスク上の入力ファイル名 As String) As Boolean
        Dim wFlg As Boolean = False
        Try
            ' The local file comes first here, there is no overwrite flag, and True shows the
            ' progress dialog.
            My.Computer.Network.UploadFile(iディスク上の入力ファイル名, iUrl & iWeb上の出力ファイル名, iBasic認証用のログインID, iBasic認証用のパスワード, _
                                           True, 120000, FileIO.UICancelOption.ThrowException)
            wFlg = True
        Catch ex As OperationCanceledException
            MsgBox("ユーザによってキャンセルされました")
            Return False
        Catch ex As Exception
            MsgBox("アップロードに失敗しました - " & ex.Message)
            Return False
        End Try
        Return wFlg
    End Function


End Module
