''' <summary>
''' The program's log: lines "yyyy/MM/dd HH:mm:ss [kind] text" appended to FirstCare.log beside the
''' exe. The Debug… logs are written only with [DEBUG] log=1 in the ini or under a debugger.
''' </summary>
Partial Public Class PropLog
    Public Shared ReadOnly Property LogFile As String
        Get
            Return fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("FirstCare.log")
        End Get
    End Property

    Public Shared Sub WriteTextLog(ByVal iText As String)
        Try
            IO.File.AppendAllText(LogFile, fc.d日付関係.西暦YMDHMS(Now) & " " & iText & vbCrLf)
        Catch ex As IO.IOException
            ' A log that cannot be written (another program holds it) loses the line, not the program.
        End Try
    End Sub

    ''' <summary>
    ''' i種別: "I" information, "E" error, "F" a change of data.
    ''' </summary>
    Public Shared Sub PutLog(ByVal i種別 As String, ByVal i見出し As String, ByVal iMsg As String, Optional ByVal i発生元 As String = "")
        WriteTextLog("[" & i種別 & "] " & i見出し & ": " & iMsg & If(i発生元 = "", "", " (" & i発生元 & ")"))
    End Sub

    Public Shared Sub SqlLogPut(ByVal iMsg As String, Optional ByVal isError As Boolean = False)
        WriteTextLog("[" & If(isError, "SQL E", "SQL") & "] " & iMsg)
    End Sub

    Public Shared Sub ExceptionLog(ByVal iMsg As String)
        WriteTextLog("[Exception] " & iMsg & vbCrLf & Environment.StackTrace)
    End Sub

    ''' <summary>
    ''' The last caught error's text; setting it writes it to the log.
    ''' </summary>
    Public Shared Property ErrCatchMsg As String
        Get
            Return mErrCatchMsg
        End Get
        Set(value As String)
            mErrCatchMsg = value
            WriteTextLog("[Catch] " & value)
        End Set
    End Property
    Private Shared mErrCatchMsg As String = ""

    Private Shared ReadOnly Property IsDebugLog As Boolean
        Get
            Return fc._IsDebug() OrElse fc.IniFc.GetString("DEBUG", "log") = "1"
        End Get
    End Property

    Public Shared Sub Debugログ出力(ByVal iMsg As String)
        If IsDebugLog Then WriteTextLog("[Debug] " & iMsg)
    End Sub

    Public Shared Sub Debug週間計画書Log(ByVal iMsg As String)
        If IsDebugLog Then WriteTextLog("[週間計画書] " & iMsg)
    End Sub

    ''' <summary>
    ''' Empties the log.
    ''' </summary>
    Public Shared Sub CleanupLogText()
        If IO.File.Exists(LogFile) Then IO.File.WriteAllText(LogFile, "")
    End Sub
End Class
