' Paints a side button's caption as vertical text in a fixed dark grey, keeping only the part
' after the first full-width colon. When a line colour other than Black is set, it then draws
' three 1-pixel vertical lines at x = 1 to 3. The paint override reads the line colour and its
' alpha from two properties on every call.
Imports FCLib

Public Class MyPictureサイドボタン
    Inherits MyPictureボタン

    Private mサイドボタン_ライン色_リスト As List(Of Color)
    ''' <summary>
    ''' Black means no line: it is returned while the colour is unset, and setting Black also turns
    ''' the lines off.
    ''' </summary>
    Public Property _Myサイドボタン_ライン色 As Color
        Get
            If mサイドボタン_ライン色_リスト Is Nothing Then
                Return Color.Black
            Else
                Return mサイドボタン_ライン色_リスト(0)
            End If
        End Get
        Set(value As Color)
            If mサイドボタン_ライン色_リスト Is Nothing Then
                mサイドボタン_ライン色_リスト = New List(Of Color)
                mサイドボタン_ライン色_リスト.Add(value)
            End If
            mサイドボタン_ライン色_リスト(0) = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, so the lines are fully transparent until an alpha is set; Color.FromArgb
    ''' throws for values outside 0–255.
    ''' </summary>
    Private mサイドボタン_ライン色_透明度 As Integer
    Public Property _Myサイドボタン_ライン色_透明度 As Integer
        Get
            Return mサイドボタン_ライン色_透明度
        End Get
        Set(value As Integer)
            mサイドボタン_ライン色_透明度 = value
        End Set
    End Property


    Public Overrides Sub _MyPaintキャプション(g As Graphics, caption As String, btnStatus As FCLib.en.ボタン_表示状態, mojiColor As Color, adjLeft As Integer, adjTop As Integer, width As Integer, height As Integer, fontName As String, fontSize As Integer, fontStyle As FontStyle)
        Dim fnt1 As New Font(fontName, fontSize, fontStyle)

        Dim caption2 = caption
        If InStr(caption2, "：") > 0 Then
            caption2 = Mid(caption2, InStr(caption2, "：") + 1)
        End If

        mojiColor = Color.FromArgb(32, 32, 32)
        fc.gグラフィック関係.draw文字列_たて_サイドボタン専用(g, adjLeft, adjTop, width, height, caption2, mojiColor, fnt1)
        If _Myサイドボタン_ライン色 <> Color.Black Then
            Dim line_color = Color.FromArgb(_Myサイドボタン_ライン色_透明度, _Myサイドボタン_ライン色.R, _Myサイドボタン_ライン色.G, _Myサイドボタン_ライン色.B)
            fc.gグラフィック関係.draw直線(g, 1, 0, 1, height - 5, line_color, 1)
            fc.gグラフィック関係.draw直線(g, 2, 0, 2, height - 5, line_color, 1)
            fc.gグラフィック関係.draw直線(g, 3, 0, 3, height - 5, line_color, 1)
        End If

        fnt1.Dispose()
    End Sub

End Class
