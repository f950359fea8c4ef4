' Moves files over FTP with WebRequest. One method fetches a fixed remote file into a local file,
' and the other sends a local file to a URL built by joining two strings. Both set credentials and
' the FTP method before opening a stream, then copy through a buffer until a read returns zero.
Imports System.Net
Imports FCLib

Public Class cFTP
  Public Shared Function FTP_DownloadFile() As Boolean
    Dim url As String = "ftp://servername/pub/secret.png"
    Dim localFileName As String = "tmp.png"

    Dim ftpRequest As WebRequest = WebRequest.Create(url)

    ftpRequest.Credentials = New NetworkCredential("user01", "mypassword")

    ftpRequest.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

    ' There is no catch here, so any network or file error reaches the caller; True is returned
    ' only after the whole copy.
    Using ftpResponse As WebResponse = ftpRequest.GetResponse()
      Using stream As IO.Stream = ftpResponse.GetResponseStream()
        Using fs As New IO.FileStream(localFileName, IO.FileMode.Create)
          ' VB array bounds are inclusive, so this buffer holds 1025 bytes.
          Dim BufferData(1024) As Byte
          Dim bytesRead As Integer = 0
          Do
            ' The final read returns 0, so the last Write copies nothing and the loop ends.
            bytesRead = stream.Read(BufferData, 0, BufferData.Length)
            fs.Write(BufferData, 0, bytesRead)
          Loop While bytesRead <> 0
        End Using
      End Using
    End Using
    Return True
  End Function
  Public Shared Function FTP_UploadFile(ByVal iUrl As String, ByVal iWeb上の出力ファイル名 As String,
                                        ByVal iBasic認証用のログインID As String, ByVal iBasic認証用のパスワード As String, ByVal iディスク上の入力ファイル名 As String) As Boolean
    Dim url As String = iUrl & iWeb上の出力ファイル名
    Dim localFileName As String = iディスク上の入力ファイル名
    Dim BasicID As String = iBasic認証用のログインID
    Dim BasicPassword As String = iBasic認証用のパスワード

    Dim ftpRequest As WebRequest = WebRequest.Create(url)

    ftpRequest.Credentials = New NetworkCredential(BasicID, BasicPassword)

    ftpRequest.Method = System.Net.WebRequestMethods.Ftp.UploadFile
    Try
      ' The upload completes when this request stream is disposed.
      Using stream As IO.Stream = ftpRequest.GetRequestStream()
        Using fs As New IO.FileStream(localFileName, IO.FileMode.Open)
          Dim BufferData(1024) As Byte
          Dim bytesRead As Integer = 0
          Do
            bytesRead = fs.Read(BufferData, 0, BufferData.Length)
            stream.Write(BufferData, 0, bytesRead)
          Loop While bytesRead <> 0
          fs.Flush()
        End Using
        stream.Flush()
      End Using
    Catch ex As System.Net.WebException
      ' The response is Nothing when no server reply arrived, so the exception message is shown
      ' instead.
      Dim ftpClientResponse As FtpWebResponse = DirectCast(ex.Response, FtpWebResponse)
      Dim statusText As String = If(ftpClientResponse IsNot Nothing, ftpClientResponse.StatusDescription, ex.Message)
      Debug.Print("FTP UploadFile error - " & statusText)
      If fc._IsDebug() Then Stop
      MsgBox("ファイルのアップロードでエラーが発生しました。- " & statusText)
      ' Only WebException is handled; file errors such as a missing input file still propagate.
      Return False
    End Try

    Return True
  End Function

  ''' <remarks>
  ''' ・FtpWebRequest.Create(...)の...に指定するFTPサーバーへの接続文字列の例
  '''     FTPサーバーのホスト名（例：ftp.server.comv）やIPアドレス（例：192.168.10.10）で接続する
  '''     ftp://ftp.server.comv/folderB
  '''     ftp://192.168.10.10/folderB
  ''' 
  ''' ・FTPログインユーザーをBasic認証で設定する（未指定の場合はAnonymousでログインする）
  '''     「ftpRequest.Credentials = New NetworkCredential(BasicID, BasicPassword)」
  ''' 
  ''' ・複数のファイルをFTPサーバーへアップロードする（「ファイルAをftp上のフォルダBへ、ファイルCをftp上のフォルダDへ」という部分が複数ある>場合は、この関数を複数回呼び出す）
  '''   「(すでに生成済みのログファイルや、一時テーブルから登録したCSVファイルなど)をディスク > ファイルにして(このPGの上）」->「>ファイルをFTP上のフォルダBへUpload」
  '''手順１ディスク上にファイルを生成する
  '''手順２ディスク上のファイルをFTP上のフォルダBへUploadする
  '''    手順２は、この関数を複数回呼び出すフローが必要だと思う
  ''' </remarks>
End Class
