Imports FCLib

''' <summary>
''' The newest program downloaded next to the exe (PropRes.DOWNLOAD_FC_PROJECT_PREFIX, its version
''' number, ".ex_") and the download folder it comes through.
''' </summary>
Module mローカルのEXE自動アップデート
    Public 最新のFC圧縮EXE_パス As String = ""

    ''' <summary>
    ''' Creates the folder, or empties it when it is there.
    ''' </summary>
    Public Sub 空のDownloadフォルダを作成(ByVal iフォルダ As String)
        If IO.Directory.Exists(iフォルダ) Then IO.Directory.Delete(iフォルダ, True)
        IO.Directory.CreateDirectory(iフォルダ)
    End Sub

    ''' <summary>
    ''' The path of the highest-numbered downloaded program beside the exe; "" when there is none.
    ''' </summary>
    Public Function f_EX_ファイル名の取得() As String
        Dim files() As String = IO.Directory.GetFiles(fc.aシステム関係.実行時のEXEパス(), PropRes.DOWNLOAD_FC_PROJECT_PREFIX & "*.ex_")
        Array.Sort(files)
        Return If(0 < files.Length, files(files.Length - 1), "")
    End Function
End Module
