Partial Public Module xData
    ''' <summary>
    ''' The running program: its folder and name, starting programs, ending, messages.
    ''' </summary>
    Partial Public Class aシステム関係_DATA
        ''' <summary>
        ''' The edition the program runs as.
        ''' </summary>
        Public Shared __Edition As en.FC_エディション

        Public Enum _アウトプット_出力形式_enum
            MsgBox
            Notes
        End Enum
        Public Shared _アウトプット_出力形式 As _アウトプット_出力形式_enum = _アウトプット_出力形式_enum.MsgBox

        ''' <summary>
        ''' The exe's folder, without a trailing "\".
        ''' </summary>
        Public Shared Function 実行時のEXEパス() As String
            Return System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        End Function

        Public Shared Function 実行時のEXEパスを追加した完全パスを作成(ByVal iファイル名 As String) As String
            Return 実行時のEXEパス() & "\" & iファイル名
        End Function

        ''' <summary>
        ''' The exe's name without ".exe".
        ''' </summary>
        Public Shared Function 実行時のEXE名() As String
            Return System.IO.Path.GetFileNameWithoutExtension(System.AppDomain.CurrentDomain.FriendlyName)
        End Function

        ''' <summary>
        ''' Runs a command line ("exe" args); with isWait the call returns when the program ends.
        ''' </summary>
        Public Shared Sub プログラムの起動(ByVal iコマンド As String, ByVal isWait As Boolean, ByVal iStyle As AppWinStyle)
            Shell(iコマンド, iStyle, isWait)
        End Sub

        Public Shared Sub 強制終了()
            Environment.Exit(0)
        End Sub

        Public Shared Function _アウトプット(ByVal iメッセージ As String, ByVal iStyle As MsgBoxStyle, ByVal iTitle As Object) As MsgBoxResult
            Return MsgBox(iメッセージ, iStyle, iTitle)
        End Function
    End Class
End Module
