Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Module xData
    ''' <summary>
    ''' Drawing helpers. A rectangle is given by two corners (x1, y1)-(x2, y2). The 3D faces take the
    ''' program's g3D_Data (表面色, 明影色 for the top and left edges, 暗影色 for the bottom and right,
    ''' Isグラデーション with 開始_暗影色 and 終了_明影色, 文字列 in 文字色 and 文字フォント at 文字表示位置, or
    ''' with 無し at 文字表示X座標 and 文字表示Topマージン).
    ''' </summary>
    Partial Public Class gグラフィック関係_DATA
        ''' <summary>
        ''' Called once at the program's start, before any drawing; the members that hold drawing
        ''' state set it up here.
        ''' </summary>
        Public Shared Sub Init()
        End Sub

        Public Shared Function drawフォント作成(ByVal iFontName As String, ByVal iSize As Single, ByVal isBold As Boolean) As Font
            Return New Font(iFontName, iSize, If(isBold, FontStyle.Bold, FontStyle.Regular))
        End Function

        ''' <summary>
        ''' Text at (x, y): in black when no colour is given; iFont is a Font, or a font name with
        ''' iSize and isBold ("ＭＳ ゴシック" 9 when none is given).
        ''' </summary>
        Public Shared Sub draw文字列(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal iText As String, Optional ByVal iColor As Color = Nothing, Optional ByVal iFont As Object = Nothing, Optional ByVal iSize As Single = 9, Optional ByVal isBold As Boolean = False)
            Dim f As Font = If(TryCast(iFont, Font), drawフォント作成(If(CStr(iFont), "ＭＳ ゴシック"), iSize, isBold))
            Using b As New SolidBrush(If(iColor.IsEmpty, Color.Black, iColor))
                g.DrawString(iText, f, b, x, y)
            End Using
        End Sub

        Public Shared Function calc文字列_高さと幅(ByVal g As Graphics, ByVal iText As String, ByVal iFont As Font) As SizeF
            Return g.MeasureString(iText, iFont)
        End Function

        ''' <summary>
        ''' Text centred in the box (x, y, width, height).
        ''' </summary>
        Public Shared Sub draw文字列_センタリング(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal iWidth As Integer, ByVal iHeight As Integer, ByVal iText As String, ByVal iColor As Color, ByVal iFont As Font)
            draw文字列_枠内(g, New RectangleF(x, y, iWidth, iHeight), iText, iColor, iFont, New StringFormat)
        End Sub

        ''' <summary>
        ''' Text written top to bottom, centred in the box (x, y, width, height), for the side buttons: a character a line
        ''' (Mono's libgdiplus draws a centred StringFormatFlags.DirectionVertical text nowhere).
        ''' </summary>
        Public Shared Sub draw文字列_たて_サイドボタン専用(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal iWidth As Integer, ByVal iHeight As Integer, ByVal iText As String, ByVal iColor As Color, ByVal iFont As Font)
            draw文字列_枠内(g, New RectangleF(x, y, iWidth, iHeight), String.Join(vbLf, iText.ToCharArray), iColor, iFont, New StringFormat)
        End Sub

        Private Shared Sub draw文字列_枠内(ByVal g As Graphics, ByVal r As RectangleF, ByVal iText As String, ByVal iColor As Color, ByVal iFont As Font, ByVal sf As StringFormat)
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            Using b As New SolidBrush(iColor)
                g.DrawString(iText, iFont, b, r, sf)
            End Using
        End Sub

        Public Shared Sub draw点(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal iColor As Color)
            Using b As New SolidBrush(iColor)
                g.FillRectangle(b, x, y, 1, 1)
            End Using
        End Sub

        Public Shared Sub draw直線(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal iColor As Color, Optional ByVal i太さ As Single = 1)
            Using p As New Pen(iColor, i太さ)
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub

        Public Shared Sub draw四角形(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal iColor As Color, Optional ByVal i太さ As Single = 1)
            Using p As New Pen(iColor, i太さ)
                g.DrawRectangle(p, x1, y1, x2 - x1, y2 - y1)
            End Using
        End Sub

        ''' <summary>
        ''' The rectangle filled with i塗り色 and edged with i枠色.
        ''' </summary>
        Public Shared Sub draw四角形_塗りつぶし(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal i枠色 As Color, ByVal i塗り色 As Color, Optional ByVal i太さ As Single = 1)
            Using b As New SolidBrush(i塗り色)
                g.FillRectangle(b, x1, y1, x2 - x1, y2 - y1)
            End Using
            draw四角形(g, x1, y1, x2, y2, i枠色, i太さ)
        End Sub

        ''' <summary>
        ''' The rectangle filled from i上の色 at the top to i下の色 at the bottom.
        ''' </summary>
        Public Shared Sub draw四角形_グラデーション(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal i下の色 As Color, ByVal i上の色 As Color)
            If x2 <= x1 OrElse y2 <= y1 Then Return
            Dim r As New RectangleF(x1, y1, x2 - x1, y2 - y1)
            Using b As New LinearGradientBrush(r, i上の色, i下の色, LinearGradientMode.Vertical)
                g.FillRectangle(b, r)
            End Using
        End Sub

        Public Shared Sub draw円_塗りつぶし(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal iサイズ As Single, ByVal iColor As Color)
            Using b As New SolidBrush(iColor)
                g.FillEllipse(b, x, y, iサイズ, iサイズ)
            End Using
        End Sub

        Public Shared Sub draw多角形(ByVal g As Graphics, ByVal iPoints As Point(), ByVal iColor As Color, Optional ByVal i太さ As Single = 1)
            Using p As New Pen(iColor, i太さ)
                g.DrawPolygon(p, iPoints)
            End Using
        End Sub

        ''' <summary>
        ''' A raised face: the rectangle in its 表面色 (or gradient), lit top and left, shaded bottom
        ''' and right, and its text.
        ''' </summary>
        Public Shared Sub draw3D矩形(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal i3D As Object)
            draw3D多角形_ボタン(g, New Point(x1, y1), New Point(x2, y1), New Point(x2, y2), New Point(x1, y2), i3D, True, True, Nothing)
        End Sub

        Public Shared Sub draw3Dボタン(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal i3D As Object)
            draw3D矩形(g, x1, y1, x2, y2, i3D)
        End Sub

        ''' <summary>
        ''' A raised face on the four corners top-left, top-right, bottom-right, bottom-left; with is枠
        ''' its lit and shaded edges, with is文字 its text. (iCallBack is the caller's own: it runs it.)
        ''' </summary>
        Public Shared Sub draw3D多角形_ボタン(ByVal g As Graphics, ByVal p左上 As Point, ByVal p右上 As Point, ByVal p右下 As Point, ByVal p左下 As Point, ByVal i3D As Object, ByVal is枠 As Boolean, ByVal is文字 As Boolean, ByVal iCallBack As MethodInvoker)
            Dim pts As Point() = {p左上, p右上, p右下, p左下}
            Dim top As Integer = Math.Min(p左上.Y, p右上.Y), bottom As Integer = Math.Max(p左下.Y, p右下.Y)
            If i3D.Isグラデーション AndAlso top < bottom Then
                Using b As New LinearGradientBrush(New Point(0, top), New Point(0, bottom), CType(i3D.開始_暗影色, Color), CType(i3D.終了_明影色, Color))
                    g.FillPolygon(b, pts)
                End Using
            Else
                Using b As New SolidBrush(i3D.表面色)
                    g.FillPolygon(b, pts)
                End Using
            End If
            If is枠 Then
                draw直線(g, p左下.X, p左下.Y, p左上.X, p左上.Y, i3D.明影色) : draw直線(g, p左上.X, p左上.Y, p右上.X, p右上.Y, i3D.明影色)
                draw直線(g, p右上.X, p右上.Y, p右下.X, p右下.Y, i3D.暗影色) : draw直線(g, p右下.X, p右下.Y, p左下.X, p左下.Y, i3D.暗影色)
            End If
            If Not is文字 OrElse i3D.文字列 Is Nothing OrElse i3D.文字列 = "" Then Return
            Dim f As Font = If(i3D.文字フォント, drawフォント作成("ＭＳ ゴシック", 9, False))
            Dim r As New Rectangle(Math.Min(p左上.X, p左下.X), top, Math.Max(p右上.X, p右下.X) - Math.Min(p左上.X, p左下.X), bottom - top)
            Dim sz As SizeF = g.MeasureString(i3D.文字列, f)
            Dim x As Single = r.Left + i3D.文字表示X座標, y As Single = r.Top + i3D.文字表示Topマージン
            Select Case CInt(i3D.文字表示位置)
                Case en.表示位置.左上
                    x = r.Left + 2 : y = r.Top + 2
                Case en.表示位置.右上
                    x = r.Right - sz.Width - 2 : y = r.Top + 2
                Case en.表示位置.左
                    x = r.Left + 2 : y = r.Top + (r.Height - sz.Height) / 2
                Case en.表示位置.中央
                    x = r.Left + (r.Width - sz.Width) / 2 : y = r.Top + (r.Height - sz.Height) / 2
                Case en.表示位置.右下
                    x = r.Right - sz.Width - 2 : y = r.Bottom - sz.Height - 2
            End Select
            draw文字列(g, x, y, i3D.文字列, i3D.文字色, f)
        End Sub
    End Class
End Module
