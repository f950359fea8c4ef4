''' <summary>
''' 帳票の部品の操作で使う値
''' </summary>
Public Class clsActiveReportControler
    ''' <summary>印刷セルの文字の位置（行の左寄せ・右寄せ、上下の中央）</summary>
    Public Enum TxtAling
        ''' <summary>
        ''' Each value equals its counterpart in FCLib.en.印刷セル_テキスト印刷位置, so the two convert by a
        ''' cast.
        ''' </summary>
        GyokuLeft = FCLib.en.印刷セル_テキスト印刷位置.左
        GyokuRight = FCLib.en.印刷セル_テキスト印刷位置.右
        VCenter = FCLib.en.印刷セル_テキスト印刷位置.上下中央
    End Enum
End Class
