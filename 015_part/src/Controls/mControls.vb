Imports System.Drawing
Imports System.Drawing.Drawing2D

''' <summary>What the hand-drawn controls share: one tooltip and the drawing of a 3D face.</summary>
Friend Module mControls
    Friend ReadOnly Tip As New ToolTip

    ''' <summary>Text flags for a position given as en.文字列表示位置 / en.表示位置 (ContentAlignment values; 0 = centre).</summary>
    Friend Function AlignFlags(pos As Integer) As TextFormatFlags
        Dim h As TextFormatFlags = If(pos = ContentAlignment.TopLeft OrElse pos = ContentAlignment.MiddleLeft OrElse pos = ContentAlignment.BottomLeft, TextFormatFlags.Left, If(pos = ContentAlignment.TopRight OrElse pos = ContentAlignment.MiddleRight OrElse pos = ContentAlignment.BottomRight, TextFormatFlags.Right, TextFormatFlags.HorizontalCenter))
        Dim v As TextFormatFlags = If(pos = ContentAlignment.TopLeft OrElse pos = ContentAlignment.TopRight, TextFormatFlags.Top, If(pos >= ContentAlignment.BottomLeft, TextFormatFlags.Bottom, TextFormatFlags.VerticalCenter))
        Return h Or v Or TextFormatFlags.WordBreak
    End Function

    ''' <summary>The face (a gradient from 開始_暗影色 to 終了_明影色 when Isグラデーション), the light upper-left
    ''' and dark lower-right edges, then the text: at 文字表示X座標 when set, else placed by 文字表示位置.</summary>
    Friend Sub Draw3D(g As Graphics, r As Rectangle, d As g3D_Data, Optional font As Font = Nothing)
        If r.Width <= 0 OrElse r.Height <= 0 Then Return
        If d.Isグラデーション Then
            Using b As New LinearGradientBrush(r, d.開始_暗影色, d.終了_明影色, LinearGradientMode.Vertical) : g.FillRectangle(b, r) : End Using
        Else
            Using b As New SolidBrush(d.表面色) : g.FillRectangle(b, r) : End Using
        End If
        Using p As New Pen(d.明影色) : g.DrawLines(p, {New Point(r.Left, r.Bottom - 1), New Point(r.Left, r.Top), New Point(r.Right - 1, r.Top)}) : End Using
        Using p As New Pen(d.暗影色) : g.DrawLines(p, {New Point(r.Right - 1, r.Top), New Point(r.Right - 1, r.Bottom - 1), New Point(r.Left, r.Bottom - 1)}) : End Using
        Dim f As Font = If(d.文字フォント, font)
        If d.文字列 = "" OrElse f Is Nothing Then Return
        If d.文字表示X座標 > 0 Then
            TextRenderer.DrawText(g, d.文字列, f, New Point(r.Left + d.文字表示X座標, r.Top + d.文字表示Topマージン), d.文字色)
        Else
            ' The caption's box ends a pixel above the bottom frame line (else a bottom-aligned caption stands on it).
            Dim box As New Rectangle(r.Left, r.Top + d.文字表示Topマージン, r.Width, r.Height - 2 - d.文字表示Topマージン), flags As TextFormatFlags = AlignFlags(d.文字表示位置)
            ' Mono lays a bottom-aligned text out a line's padding below its box (which cuts the lower part of a caption):
            ' it goes at the top of a box of its measured height at the bottom.
            If flags.HasFlag(TextFormatFlags.Bottom) Then
                box = Rectangle.FromLTRB(box.Left, box.Bottom - TextRenderer.MeasureText(g, d.文字列, f, box.Size, flags).Height, box.Right, box.Bottom)
                flags = flags And Not TextFormatFlags.Bottom
            End If
            TextRenderer.DrawText(g, d.文字列, f, box, d.文字色, flags)
        End If
    End Sub

    Friend Function Face(surface As Color, light As Color, dark As Color, text As String, fore As Color, pos As Integer) As g3D_Data
        Return New g3D_Data With {.表面色 = surface, .明影色 = light, .暗影色 = dark, .文字列 = text, .文字色 = fore, .文字表示位置 = pos}
    End Function
End Module
