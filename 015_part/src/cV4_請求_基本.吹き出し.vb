''' <summary>減算指定（対象_XX_減算指定）を吹き出し画面のラジオボタン用に読む。</summary>
Partial Public Class cV4_請求_基本
    ''' <summary>
    ''' Both properties test the same cVal.Toなし_定超_人欠 result, so at most one is True.
    ''' </summary>
    Public ReadOnly Property Is加減算M_職員欠員 As Boolean
        Get
            Return "職員欠員" = cVal.Toなし_定超_人欠(対象_XX_減算指定)
        End Get
    End Property

    Public ReadOnly Property Is加減算M_定員超過 As Boolean
        Get
            Return "定員超過" = cVal.Toなし_定超_人欠(対象_XX_減算指定)
        End Get
    End Property
End Class
