Partial Public Module xData
    ''' <summary>
    ''' File and folder helpers. Those that change files give False when it failed (the file held
    ''' by another program, no such file…) rather than an exception.
    ''' </summary>
    Partial Public Class fファイル関係_DATA
        Public Shared Function Isファイルが存在(ByVal iPath As String) As Boolean
            Return IO.File.Exists(iPath)
        End Function

        Public Shared Function Isフォルダが存在(ByVal iPath As String) As Boolean
            Return IO.Directory.Exists(iPath)
        End Function

        Public Shared Function フォルダを作成(ByVal iPath As String) As Boolean
            Return Try実行(Sub() IO.Directory.CreateDirectory(iPath))
        End Function

        ''' <summary>
        ''' Deletes the folder with all it holds.
        ''' </summary>
        Public Shared Function フォルダを削除(ByVal iPath As String) As Boolean
            Return Try実行(Sub() IO.Directory.Delete(iPath, True))
        End Function

        Public Shared Function ファイルを削除(ByVal iPath As String) As Boolean
            Return Try実行(Sub() IO.File.Delete(iPath))
        End Function

        ''' <summary>
        ''' Copies over any file at iTo.
        ''' </summary>
        Public Shared Function ファイルを複写(ByVal iFrom As String, ByVal iTo As String) As Boolean
            Return Try実行(Sub() IO.File.Copy(iFrom, iTo, True))
        End Function

        Public Shared Function ファイルを移動(ByVal iFrom As String, ByVal iTo As String) As Boolean
            Return Try実行(Sub() IO.File.Move(iFrom, iTo))
        End Function

        Public Shared Function ファイルの変名(ByVal iFrom As String, ByVal iTo As String) As Boolean
            Return ファイルを移動(iFrom, iTo)
        End Function

        Public Shared Function ファイルの更新日を取得(ByVal iPath As String) As Date
            Return IO.File.GetLastWriteTime(iPath)
        End Function

        ''' <summary>
        ''' The size in bytes; 0 when there is no such file.
        ''' </summary>
        Public Shared Function ファイルのサイズを取得(ByVal iPath As String) As Long
            Return If(IO.File.Exists(iPath), New IO.FileInfo(iPath).Length, 0)
        End Function

        ''' <summary>
        ''' The full paths of the files (or folders) in iPath that fit iPattern, e.g. "*.csv"; none
        ''' when iPath is no folder.
        ''' </summary>
        Public Shared Function ファイル名の全取得(ByVal iPath As String, ByVal iPattern As String) As String()
            Return If(IO.Directory.Exists(iPath), IO.Directory.GetFiles(iPath, iPattern), New String() {})
        End Function

        Public Shared Function フォルダ名の全取得(ByVal iPath As String, ByVal iPattern As String) As String()
            Return If(IO.Directory.Exists(iPath), IO.Directory.GetDirectories(iPath, iPattern), New String() {})
        End Function

        Public Shared Function デスクトップ_フォルダ名取得() As String
            Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        End Function

        Private Shared Function Try実行(ByVal iAction As Action) As Boolean
            Try
                iAction()
                Return True
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is ArgumentException
                PropLog.PutLog("E", "ファイル", ex.Message)
                Return False
            End Try
        End Function
    End Class
End Module
