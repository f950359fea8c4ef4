Imports System.Drawing

''' <summary>What the hand-drawn controls share: one tooltip and the 3D frame drawing.</summary>
Friend Module mControls
    Friend ReadOnly Tip As New ToolTip

    ''' <summary>Face, light upper-left edge, dark lower-right edge, then the text centred.</summary>
    Friend Sub Draw3D(g As Graphics, r As Rectangle, face As Color, light As Color, dark As Color, text As String, font As Font, fore As Color)
        Using b As New SolidBrush(face) : g.FillRectangle(b, r) : End Using
        Using p As New Pen(light) : g.DrawLine(p, r.Left, r.Bottom - 1, r.Left, r.Top) : g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top) : End Using
        Using p As New Pen(dark) : g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1) : g.DrawLine(p, r.Right - 1, r.Bottom - 1, r.Left, r.Bottom - 1) : End Using
        TextRenderer.DrawText(g, text, font, r, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
    End Sub
End Module
