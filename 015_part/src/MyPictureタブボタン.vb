' Paints a tab button's caption centred, keeping only the text after the first full-width colon.
' It can also mark the top-left corner with a Wingdings "*" in the caption colour, and, unless the
' button is disabled, draws an underline in the line colour. As with the side button, a line
' colour of Black, which is also the value while unset, means no underline, and the underline's
' alpha comes from a separate property.
Imports FCLib

Public Class MyPictureタブボタン
    Inherits MyPictureボタン

    Private mタブボタン_ライン色_リスト As List(Of Color)
    Public Property _Myタブボタン_ライン色 As Color
        Get
            If mタブボタン_ライン色_リスト Is Nothing Then
                Return Color.Black
            Else
                Return mタブボタン_ライン色_リスト(0)
            End If
        End Get
        Set(value As Color)
            If mタブボタン_ライン色_リスト Is Nothing Then
                mタブボタン_ライン色_リスト = New List(Of Color)
                mタブボタン_ライン色_リスト.Add(value)
            End If
            mタブボタン_ライン色_リスト(0) = value
        End Set
    End Property
    Private mタブボタン_ライン色_透明度 As Integer
    ''' <summary>
    ''' The Integer default of 0 leaves the underline invisible until an alpha is assigned.
    ''' </summary>
    Public Property _Myタブボタン_ライン色_透明度 As Integer
        Get
            Return mタブボタン_ライン色_透明度
        End Get
        Set(value As Integer)
            mタブボタン_ライン色_透明度 = value
        End Set
    End Property

    Private mIsメールアイコン付き As Boolean
    Public Property _MyIsメールアイコン付き As Boolean
        Get
            Return mIsメールアイコン付き
        End Get
        Set(value As Boolean)
            mIsメールアイコン付き = value
        End Set
    End Property

    Public Overrides Sub _MyPaintキャプション(g As Graphics, caption As String, btnStatus As FCLib.en.ボタン_表示状態, mojiColor As Color, adjLeft As Integer, adjTop As Integer, width As Integer, height As Integer, fontName As String, fontSize As Integer, fontStyle As FontStyle)
        Dim fnt1 As New Font(fontName, fontSize, fontStyle)

        Dim caption2 = caption
        ' For "X：Y" only "Y" is drawn; a caption without the full-width colon is kept whole.
        If InStr(caption2, "：") > 0 Then
            caption2 = Mid(caption2, InStr(caption2, "：") + 1)
        End If

        fc.gグラフィック関係.draw文字列_センタリング(g, adjLeft, adjTop, width, height, caption2, mojiColor, fnt1)
        If _MyIsメールアイコン付き = True Then
            Using fnt2 As New Font("Wingdings", 9, FontStyle.Regular)
                fc.gグラフィック関係.draw文字列(g, 2, 2, "*", mojiColor, fnt2)
            End Using
        End If
        ' Disabled buttons still get the caption and any mark, but no underline.
        If btnStatus <> FCLib.en.ボタン_表示状態.無効 Then
            If _Myタブボタン_ライン色 <> Color.Black Then
                Dim font_size As Integer = 6
                Dim y_start As Integer = height - 13
                ' w_Length is an end x-coordinate, not a length: width − 6 − 6 + 3.
                Dim w_Length As Integer = width - font_size - font_size + 3

                ' Four 1-pixel rows form the underline, under the centred caption. With height 40 and width
                ' 100, rows 26 to 29 run from x = 6 to x = 91; the strip's 19 px buttons take rows 15 to 18.
                ' Alpha outside 0–255 throws.
                For y_top As Integer = height \ 2 + 6 To height \ 2 + 9
                    fc.gグラフィック関係.draw直線(g, font_size, y_top, w_Length, y_top, Color.FromArgb(_Myタブボタン_ライン色_透明度, _Myタブボタン_ライン色.R, _Myタブボタン_ライン色.G, _Myタブボタン_ライン色.B), 1)
                Next
            End If
        End If
        fnt1.Dispose()
    End Sub

End Class
