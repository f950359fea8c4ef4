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
        ''' The program's path goes to Shell with the system's separator, and with ".exe" where it has no extension,
        ''' as Windows reads it: Mono's Shell takes "\" literally and adds no ".exe".
        ''' </summary>
        Public Shared Sub プログラムの起動(ByVal iコマンド As String, ByVal isWait As Boolean, ByVal iStyle As AppWinStyle)
            Dim exe As String = If(iコマンド.StartsWith(""""), iコマンド.Split(""""c)(1), iコマンド.Split(" "c)(0))
            Dim args As String = iコマンド.Substring(exe.Length + If(iコマンド.StartsWith(""""), 2, 0))
            exe = exe.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If IO.Path.GetExtension(exe) = "" Then exe &= ".exe"
            Shell("""" & exe & """" & args, iStyle, isWait)
        End Sub

        Public Shared Sub 強制終了()
            Environment.Exit(0)
        End Sub

        Public Shared Function _アウトプット(ByVal iメッセージ As String, ByVal iStyle As MsgBoxStyle, ByVal iTitle As Object) As MsgBoxResult
            Return MsgBox(iメッセージ, iStyle, iTitle)
        End Function
        ''' <summary>
        ''' The running program's version, all four parts, e.g. "7.0.1.0".
        ''' </summary>
        Public Shared Function バージョン番号() As String
            Return If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly()).GetName.Version.ToString
        End Function

        ''' <summary>
        ''' Opens a web page, a mail address ("mailto:") or a folder with the program the system gives it.
        ''' </summary>
        Public Shared Sub URLまたはMailで開く(ByVal iURL As String)
            Process.Start(iURL)
        End Sub

        ''' <summary>
        ''' Opens the page in Internet Explorer; where there is none, as URLまたはMailで開く.
        ''' </summary>
        Public Shared Sub ブラウザをIE限定で開く(ByVal iURL As String)
            Try
                Process.Start("iexplore.exe", iURL)
            Catch ex As ComponentModel.Win32Exception
                URLまたはMailで開く(iURL)
            End Try
        End Sub

        Public Shared Function Get通常使うプリンター名() As String
            Return New Drawing.Printing.PrinterSettings().PrinterName
        End Function

        Public Shared Function Get物理メモリサイズ_MB単位() As Long
            Return CLng(New Microsoft.VisualBasic.Devices.ComputerInfo().TotalPhysicalMemory \ 1024UL \ 1024UL)
        End Function

        Public Shared Function GetOS_VersionInfo() As String
            Return Environment.OSVersion.VersionString
        End Function

        Public Shared Function GetCPU種別() As String
            Return Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER")
        End Function

        ''' <summary>
        ''' The kind of the drive named "A:" or "C:\"; NoRootDirectory for a drive that is not there
        ''' (Mono's DriveInfo throws for it).
        ''' </summary>
        Public Shared Function GetDriveType(ByVal iDrive As String) As en.DriveType
            Try
                Return CType(New IO.DriveInfo(iDrive).DriveType, en.DriveType)
            Catch ex As ArgumentException
                Return CType(IO.DriveType.NoRootDirectory, en.DriveType)
            End Try
        End Function
    End Class
End Module
