Partial Public Module xData
    Partial Public Structure aシステム関係_DATA
        ''' <summary>
        ''' The running program's version as major.minor.build, e.g. "7.0.1".
        ''' </summary>
        Public Function バージョン番号_簡易() As String
            Return If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly()).GetName.Version.ToString(3)
        End Function
    End Structure
End Module
