Partial Public Module fc
    ''' <summary>
    ''' The program's ini file: FirstCare.ini beside the exe until the program sets another.
    ''' </summary>
    Public IniFc As cIniFile = New cIniFile(aシステム関係.実行時のEXEパスを追加した完全パスを作成("FirstCare.ini"))
End Module
