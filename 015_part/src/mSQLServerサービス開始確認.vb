Imports System.Net.Sockets
Imports FCLib

''' <summary>
''' Whether the SQL Server services of this computer run, asked of the SQL Server Browser (UDP 1434): "SQLBrowser"
''' runs when it answers, "MSSQL$instance" when the browser names the instance's TCP port and that port accepts.
''' </summary>
Module mSQLServerサービス開始確認
    Public parentForm As Form

    Public Function IsSQL_Serverサービス中(ByVal iサービス名 As String, ByVal isメッセージ表示 As Boolean) As Boolean
        Dim instance As String = If(iサービス名.Contains("$"), Mid(iサービス名, InStr(iサービス名, "$") + 1), "")
        Dim 応答 As String = browserに問合せ(instance)
        Dim ret As Boolean = 応答 <> ""
        If ret AndAlso instance <> "" Then
            Dim m = Text.RegularExpressions.Regex.Match(応答, ";tcp;(\d+)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Try
                Using tcp As New TcpClient()
                    ret = m.Success AndAlso tcp.ConnectAsync("127.0.0.1", CInt(m.Groups(1).Value)).Wait(2000)
                End Using
            Catch ex As Exception
                ret = False
            End Try
        End If
        If Not ret AndAlso isメッセージ表示 Then MessageBox.Show(parentForm, "SQL Server のサービス（" & iサービス名 & "）が開始されていません。")
        Return ret
    End Function

    ''' <summary>The browser's answer for the instance (all instances when ""), or "" when it does not answer.</summary>
    Private Function browserに問合せ(ByVal instance As String) As String
        Using udp As New UdpClient()
            udp.Client.ReceiveTimeout = 2000
            Dim req As Byte() = If(instance = "", New Byte() {2}, New Byte() {4}.Concat(Text.Encoding.ASCII.GetBytes(instance & vbNullChar)).ToArray)
            Try
                udp.Send(req, req.Length, "127.0.0.1", 1434)
                Dim ep As Net.IPEndPoint = Nothing
                Dim res As Byte() = udp.Receive(ep)
                Return If(res.Length > 3, Text.Encoding.ASCII.GetString(res, 3, res.Length - 3), "")
            Catch ex As SocketException
                Return ""
            End Try
        End Using
    End Function
End Module
