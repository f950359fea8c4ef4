''' <summary>
''' 帳票（セクションレポート）で使う列挙値
''' </summary>
Public Class AR_en
    ''' <summary>
    ''' 印刷の向き。縦 and 横 are the two directions; the other names are spellings callers use for 縦.
    ''' </summary>
    Public Enum 印刷_方向
        縦
        横
        A4縦 = 縦
        A4_縦 = 縦
        AR縦 = 縦
        Portrait = 縦
    End Enum
End Class
