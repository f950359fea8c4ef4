Partial Module m印刷処理
    Partial Public Class c複数行
        ''' <summary>The cell's text is printed emphasized (bold).</summary>
        Public 強調表示 As Boolean
    End Class
End Module
