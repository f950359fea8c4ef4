''' <summary>
''' The shared enumerations; a program's own en inherits this class and adds its own.
''' </summary>
Partial Public Class en
    Public Enum FC_エディション
        生活介護版
        小規模特養版
        居宅_支援版
        居宅_提供版
        体験版
    End Enum

    Public Enum タブボタン_番号
        利用者情報 = 1
    End Enum

    Public Enum タブシート_番号
        利用者情報_TOP = 1
    End Enum
End Class
