''' <summary>
''' The viewer's start.
''' </summary>
Module _プログラム開始
    ''' <summary>
    ''' True unless the viewer runs as a 居宅 edition: the facility edition (015) starts it, and
    ''' the office table then has the facility columns (種類2A_短期医療院, 種類55_介護医療院).
    ''' </summary>
    Public Function is施設() As Boolean
        Select Case aシステム関係_DATA.__Edition
            Case en.FC_エディション.居宅_支援版, en.FC_エディション.居宅_提供版
                Return False
        End Select
        Return True
    End Function
End Module
