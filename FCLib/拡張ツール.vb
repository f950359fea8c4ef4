Imports System.Drawing
Imports System.Runtime.CompilerServices

''' <summary>Drawing helpers as extensions of Graphics, for the screens that import this module; they hand on to fc.gグラフィック関係.</summary>
Public Module 拡張ツール
    <Extension>
    Public Sub draw文字列(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal iText As String, Optional ByVal iColor As Color = Nothing, Optional ByVal iFont As Object = Nothing, Optional ByVal iSize As Single = 9, Optional ByVal isBold As Boolean = False)
        fc.gグラフィック関係.draw文字列(g, x, y, iText, iColor, iFont, iSize, isBold)
    End Sub

    <Extension>
    Public Sub draw四角形_塗りつぶし(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal i枠色 As Color, ByVal i塗り色 As Color, Optional ByVal i太さ As Single = 1)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, x1, y1, x2, y2, i枠色, i塗り色, i太さ)
    End Sub
End Module
