''' <summary>
''' Builds a row of six navigation buttons on a given form and keeps a zero-based index of the first
''' item on the current page, for a list of 全個数 items shown 一ページ当りの個数 at a time. Every button click
''' goes to one shared handler, which moves the index, clamps it to the valid range and, only when
''' it changed, calls the parameterless delegate passed to the constructor. That caller then reads
''' ページ先頭_Index to redraw its page. The first and last buttons draw their own bar-plus-arrow faces
''' through MyButton's painting event. Setting 全個数 to a different value resets the index to 0
''' without calling the delegate.
''' </summary>
Public Class cV4_ページボタン


    ''' <summary>
    ''' Zero-based index of the first item shown. Kept between 0 and 全個数 - 一ページ当りの個数 by the click
    ''' handler.
    ''' </summary>
    Dim mページ先頭_Index As Integer = 0

    Dim m一ページ当りの個数 As Integer

    Dim m全個数 As Integer = 0

    ''' <summary>
    ''' Callback raised after a button click changes the page start. It is never called by the 全個数
    ''' setter.
    ''' </summary>
    Dim addrボタンClick As btnページClick

    Public Sub New(ByVal iForm As System.Windows.Forms.Form,
            ByVal i先頭ボタン_Left As Integer, ByVal i先頭ボタン_Top As Integer, ByVal i先頭ボタン_Width As Integer, ByVal i先頭ボタン_Height As Integer,
            ByVal i前頁ボタン_Left As Integer, ByVal i前頁ボタン_Top As Integer, ByVal i前頁ボタン_Width As Integer, ByVal i前頁ボタン_Height As Integer,
            ByVal i一つ前へボタン_Left As Integer, ByVal i一つ前へボタン_Top As Integer, ByVal i一つ前へボタン_Width As Integer, ByVal i一つ前へボタン_Height As Integer,
            ByVal i一つ後へボタン_Left As Integer, ByVal i一つ後へボタン_Top As Integer, ByVal i一つ後へボタン_Width As Integer, ByVal i一つ後へボタン_Height As Integer,
            ByVal i次頁ボタン_Left As Integer, ByVal i次頁ボタン_Top As Integer, ByVal i次頁ボタン_Width As Integer, ByVal i次頁ボタン_Height As Integer,
            ByVal i最終ボタン_Left As Integer, ByVal i最終ボタン_Top As Integer, ByVal i最終ボタン_Width As Integer, ByVal i最終ボタン_Height As Integer,
            ByVal i一ページ当りの個数 As Integer,
            ByVal i全個数 As Integer,
            ByVal addrボタンClickメソッド名 As btnページClick
    )

        Dim w As Integer
        Dim h As Integer
        Dim t As Integer


        '==========================================================
        '先頭ボタン
        w = i先頭ボタン_Width
        h = i先頭ボタン_Height
        t = i先頭ボタン_Top

        ' Each button is added to iForm.Controls and brought to the front, so the form owns and
        ' displays it. All six share the first button's width, height and top.
        m頁ボタン_先頭へ = New MyButton
        With m頁ボタン_先頭へ
            iForm.Controls.Add(m頁ボタン_先頭へ)
            .BringToFront()

            .Left = i先頭ボタン_Left
            .Top = t
            .Width = w
            .Height = h
            ._My文字列 = "先"
            ._Myツールチップ = "先頭へ"

            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
            ' Only the first and last buttons handle _MyPainting. The other four keep MyButton's
            ' own drawing of their _My文字列 text.
            AddHandler ._MyPainting, AddressOf クライアントForm_btn先頭_MyPainting

        End With


        '==========================================================
        '前頁ボタン
        m頁ボタン_前頁へ = New MyButton
        With m頁ボタン_前頁へ
            iForm.Controls.Add(m頁ボタン_前頁へ)
            .BringToFront()
            ' The Left of a button that follows another is derived from that button, not from its
            ' own Left parameter. For example, with a first Left of 10 and a width of 20, the next
            ' two buttons land at 33 and 56.
            .Left = m頁ボタン_先頭へ.Left + w + 3
            .Top = t
            .Width = w
            .Height = h
            ._My文字列 = "<<"
            ._Myツールチップ = "前頁へ"

            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick

        End With


        '==========================================================
        '一つ前へボタン
        m頁ボタン_一つ前へ = New MyButton
        With m頁ボタン_一つ前へ
            iForm.Controls.Add(m頁ボタン_一つ前へ)
            .BringToFront()
            .Left = m頁ボタン_前頁へ.Left + w + 3
            .Top = t
            .Width = w
            .Height = h
            ._My文字列 = "<"
            ._Myツールチップ = "一つ前へ"

            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick

        End With


        '==========================================================
        '一つ後へボタン
        m頁ボタン_一つ後へ = New MyButton
        With m頁ボタン_一つ後へ
            iForm.Controls.Add(m頁ボタン_一つ後へ)
            .BringToFront()
            ' The forward group starts its own chain at this Left. 次頁 and 最終 follow it at width +
            ' 3 steps.
            .Left = i一つ後へボタン_Left
            .Top = t
            .Width = w
            .Height = h
            ._My文字列 = ">"
            ._Myツールチップ = "一つ後へ"

            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick

        End With


        '次頁ボタン
        m頁ボタン_次頁へ = New MyButton
        With m頁ボタン_次頁へ
            iForm.Controls.Add(m頁ボタン_次頁へ)
            .BringToFront()
            .Left = m頁ボタン_一つ後へ.Left + w + 3
            .Top = t
            .Width = w
            .Height = h
            ._My文字列 = ">>"
            ._Myツールチップ = "次頁へ"

            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick

        End With


        '==========================================================
        '最終ボタン
        m頁ボタン_最終へ = New MyButton
        With m頁ボタン_最終へ
            iForm.Controls.Add(m頁ボタン_最終へ)
            .BringToFront()
            .Left = m頁ボタン_次頁へ.Left + w + 3
            .Top = t
            .Width = w
            .Height = h
            ._My文字列 = "終"
            ._Myツールチップ = "最終へ"

            AddHandler ._MyClick, AddressOf クライアントForm_btnページClick
            AddHandler ._MyPainting, AddressOf クライアントForm_btn最終_MyPainting

        End With
        '==========================================================

        m一ページ当りの個数 = i一ページ当りの個数
        全個数 = i全個数
        ' The assignment to 全個数 goes through the property setter, which compares against m全個数
        ' (initially 0). The index is 0 at this point either way.
        addrボタンClick = addrボタンClickメソッド名


    End Sub

    Private m頁ボタン_先頭へ As MyButton
    Private m頁ボタン_前頁へ As MyButton
    Private m頁ボタン_一つ前へ As MyButton
    Private m頁ボタン_一つ後へ As MyButton
    Private m頁ボタン_次頁へ As MyButton
    Private m頁ボタン_最終へ As MyButton

    ''' <summary>
    ''' Shared click handler. It picks a new start index from whichever button is the sender, clamps
    ''' it, and notifies the caller only if it moved.
    ''' </summary>
    Private Sub クライアントForm_btnページClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim p As Integer = mページ先頭_Index

        If sender.Equals(m頁ボタン_先頭へ) Then mページ先頭_Index = 0
        If sender.Equals(m頁ボタン_前頁へ) Then mページ先頭_Index = mページ先頭_Index - 一ページ当りの個数
        If sender.Equals(m頁ボタン_一つ前へ) Then mページ先頭_Index = mページ先頭_Index - 1
        If sender.Equals(m頁ボタン_一つ後へ) Then mページ先頭_Index = mページ先頭_Index + 1
        If sender.Equals(m頁ボタン_次頁へ) Then mページ先頭_Index = mページ先頭_Index + 一ページ当りの個数
        ' 9999 acts as a large value, and the clamp below pulls it back to the last full page.
        If sender.Equals(m頁ボタン_最終へ) Then mページ先頭_Index = 9999

        ' The upper clamp makes the last page always full when possible. For example, with 25
        ' items at 10 per page, moving from 10 to 20 gives 20 + 10 >= 25, so the index becomes 15.
        If mページ先頭_Index + 一ページ当りの個数 >= 全個数 Then
            mページ先頭_Index = 全個数 - 一ページ当りの個数
        End If

        ' The lower clamp must run after the upper one. With 5 items at 10 per page, the upper
        ' clamp yields -5, and this step turns it into 0.
        If 0 > mページ先頭_Index Then
            mページ先頭_Index = 0
        End If

        ' Comparing with the value saved at entry suppresses the callback when a click hits a
        ' limit, such as "<" at index 0.
        If p <> mページ先頭_Index Then

            addrボタンClick.Invoke()

        End If


    End Sub

    Private Sub クライアントForm_btn先頭_MyPainting(ByVal sender As MyButton, g As System.Drawing.Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)

        ' The handler sets IsNoDisp to True and paints the whole face itself with FCLib drawing
        ' calls.
        IsNoDisp = True

        Dim d As New g3D_Data

        ' Any status other than the four listed draws nothing here.
        Select Case Status

            Case FCLib.en.ボタン_表示状態.Nomal, FCLib.en.ボタン_表示状態.OnMause, FCLib.en.ボタン_表示状態.ReadOnly_UB

                d.表面色 = Color.White
                d.明影色 = Color.FromArgb(230, 230, 230)
                d.暗影色 = Color.FromArgb(160, 160, 160)
                d.文字列 = ""

                Dim col As Color = Color.Black
                ' In ReadOnly_UB the button keeps the raised look, but the glyph is drawn in dark
                ' gray instead of black.
                If Status = FCLib.en.ボタン_表示状態.ReadOnly_UB Then
                    col = Color.DarkGray
                End If

                ' The rectangle is Width - 1 by Height - 1, so the 3D border fits inside the
                ' control's last pixel row and column.
                FCLib.fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, d)

                '先頭 ｜＜
                FCLib.fc.gグラフィック関係.draw直線(g, 6, 3, 6, sender.Height - 4 - 1, col, 1)
                ' A vertical bar at x = 6, running from y = 3 to Height - 5, with "<" drawn just
                ' right of it at x = 7, forms the "first" glyph.
                FCLib.fc.gグラフィック関係.draw文字列(g, 7, 2, "<", col)


            Case FCLib.en.ボタン_表示状態.OnClick

                ' In the pressed state the light and dark shadow colors are swapped relative to
                ' the raised state, making the face look sunken. The glyph is drawn in white.
                d.表面色 = Color.FromArgb(192, 192, 192)
                d.明影色 = Color.FromArgb(160, 160, 160)
                d.暗影色 = Color.FromArgb(230, 230, 230)
                d.文字列 = ""

                FCLib.fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, d)

                '先頭 ｜＜
                FCLib.fc.gグラフィック関係.draw直線(g, 6, 3, 6, sender.Height - 4 - 1, Color.White, 1)
                FCLib.fc.gグラフィック関係.draw文字列(g, 7, 2, "<", Color.White)

        End Select

    End Sub

    ''' <summary>
    ''' Mirror of the first-button painter, with the same status rules.
    ''' </summary>
    Private Sub クライアントForm_btn最終_MyPainting(ByVal sender As MyButton, g As System.Drawing.Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)

        IsNoDisp = True

        Dim d As New g3D_Data

        Select Case Status

            Case FCLib.en.ボタン_表示状態.Nomal, FCLib.en.ボタン_表示状態.OnMause, FCLib.en.ボタン_表示状態.ReadOnly_UB

                d.表面色 = Color.White
                d.明影色 = Color.FromArgb(230, 230, 230)
                d.暗影色 = Color.FromArgb(160, 160, 160)
                d.文字列 = ""

                Dim col As Color = Color.Black
                If Status = FCLib.en.ボタン_表示状態.ReadOnly_UB Then
                    col = Color.DarkGray
                End If

                FCLib.fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, d)

                '最終   ＞｜
                FCLib.fc.gグラフィック関係.draw直線(g, 13, 3, 13, sender.Height - 4 - 1, col, 1)
                ' Here the bar sits at x = 13 to the right of ">" at x = 4, forming the "last"
                ' glyph.
                FCLib.fc.gグラフィック関係.draw文字列(g, 4, 2, ">", col)

            Case FCLib.en.ボタン_表示状態.OnClick

                d.表面色 = Color.FromArgb(192, 192, 192)
                d.明影色 = Color.FromArgb(160, 160, 160)
                d.暗影色 = Color.FromArgb(230, 230, 230)
                d.文字列 = ""

                FCLib.fc.gグラフィック関係.draw3Dボタン(g, 0, 0, sender.Width - 1, sender.Height - 1, d)

                '最終   ＞｜
                FCLib.fc.gグラフィック関係.draw直線(g, 13, 3, 13, sender.Height - 4 - 1, Color.White, 1)
                FCLib.fc.gグラフィック関係.draw文字列(g, 4, 2, ">", Color.White)

        End Select

    End Sub

    ''' <summary>
    ''' Signature for the constructor's callback. It passes no data, so the receiver reads
    ''' ページ先頭_Index after being called.
    ''' </summary>
    Public Delegate Sub btnページClick()

    Public ReadOnly Property ページ先頭_Index() As Integer
        Get
            Return mページ先頭_Index
        End Get
    End Property

    Public Sub Setデータ最終位置()
        ' Routes through the click handler as if the last button were pressed. The index jumps to
        ' the last full page, and the callback fires only if the index actually changed.
        Call クライアントForm_btnページClick(m頁ボタン_最終へ, Nothing)
    End Sub

    Public ReadOnly Property 一ページ当りの個数() As Integer
        Get
            Return m一ページ当りの個数
        End Get
    End Property

    Public Property 全個数() As Integer
        Get
            Return m全個数
        End Get
        Set(value As Integer)

            ' Assigning an unchanged total keeps the current page. A different total resets the
            ' start to 0.
            If value <> m全個数 Then

                '変化があったら、先頭に

                m全個数 = value

                ' The reset happens silently, because addrボタンClick is not invoked here. The caller
                ' must refresh its own view after changing 全個数.
                mページ先頭_Index = 0

            End If


        End Set
    End Property


End Class
