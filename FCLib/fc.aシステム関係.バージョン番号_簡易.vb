Partial Public Module xData
    Partial Public Class aシステム関係_DATA
        ''' <summary>
        ''' The running program's version as major.minor.build, e.g. "7.0.1".
        ''' </summary>
        Public Shared Function バージョン番号_簡易() As String
            Return If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly()).GetName.Version.ToString(3)
        End Function
    End Class
End Module
