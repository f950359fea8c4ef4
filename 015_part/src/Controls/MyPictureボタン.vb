Imports System.Drawing

''' <summary>An image button (MyImageボタン) whose caption is drawn by _MyPaintキャプション, which the tab and
''' side buttons override; it gets the state, the colour (grey when disabled) and the button's font.</summary>
Partial Public Class MyPictureボタン
    Inherits MyImageボタン

    Protected Overrides Sub PaintText(g As Graphics, st As en.ボタン_表示状態)
        _MyPaintキャプション(g, Text, st, If(Enabled, ForeColor, SystemColors.GrayText), 0, 0, Width, Height, Font.Name, CInt(Font.Size), Font.Style)
    End Sub

    Public Overridable Sub _MyPaintキャプション(g As Graphics, caption As String, btnStatus As en.ボタン_表示状態, mojiColor As Color, adjLeft As Integer, adjTop As Integer, width As Integer, height As Integer, fontName As String, fontSize As Integer, fontStyle As FontStyle)
        Using f As New Font(fontName, fontSize, fontStyle)
            TextRenderer.DrawText(g, caption, f, New Rectangle(adjLeft, adjTop, width, height), mojiColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Using
    End Sub
End Class
