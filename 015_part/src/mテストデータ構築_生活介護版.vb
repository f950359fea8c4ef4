''' <summary>
''' Declares the procedure Make生活介護版, which takes no arguments and contains no statements.
''' </summary>
Module mテストデータ構築_生活介護版
    Sub Make生活介護版()
    End Sub
End Module
