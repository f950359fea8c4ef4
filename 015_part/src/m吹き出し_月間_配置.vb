''' <summary>
''' The month bubbles that have no designer (f吹き出し_22_短期老健, _24_, _2A_, _2B_, _99_保険外) are laid out
''' as the designer's f吹き出し_25_予防短期老健 is: the title bar on top, the calendar on the left, captions and inputs in rows to its
''' right, the message, the units and the buttons (削除, OK, キャンセル) below.
''' </summary>
Friend Module m吹き出し_月間_配置

    ''' <summary>
    ''' Each row is one panel (so a row's radio buttons are one group): a string is a caption, a control stands right of the
    ''' one before; the first caption takes a column of 75 px.
    ''' </summary>
    Friend Sub 配置(f As Form, 背景 As PictureBox, タイトル As PictureBox, カレンダー As MyCalendar, lblMsg As Label, lbl単位数 As Label,
                    btn削除 As Button, btnOK As Button, btnCancel As Button, ParamArray 行()() As Object)
        f.FormBorderStyle = FormBorderStyle.None
        f.ShowInTaskbar = False
        Const W As Integer = 560
        タイトル.SetBounds(3, 3, W - 6, 18)
        タイトル.BackColor = Color.FromArgb(164, 203, 247)
        タイトル.Cursor = Cursors.Hand
        カレンダー.SetBounds(5, 28, 161, 152)
        カレンダー._MyIsクローズボタン = False
        f.Controls.AddRange({タイトル, カレンダー})
        Dim y As Integer = 26
        For Each r As Object() In 行
            Dim p As New Panel With {.Left = 172, .Top = y, .Width = W - 177, .Height = 0}
            Dim x As Integer = 0
            For Each o As Object In r
                Dim c As Control = If(TypeOf o Is String, New Label With {.Text = CStr(o)}, CType(o, Control))
                If TypeOf o Is String Then c.Size = c.PreferredSize
                If TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton Then c.Size = New Size(TextRenderer.MeasureText(c.Text, c.Font).Width + 24, 20) ' Mono's preferred size is its default
                If TypeOf c Is Label AndAlso c.Height > 16 Then c.Height = 16
                c.Location = New Point(x, If(TypeOf c Is Label, 4, 1))
                p.Controls.Add(c)
                x = If(x = 0 AndAlso TypeOf o Is String, Math.Max(75, c.Right + 4), c.Right + 4)
                p.Height = Math.Max(p.Height, c.Bottom + 2)
            Next
            f.Controls.Add(p)
            y = p.Bottom
        Next
        y = Math.Max(y, カレンダー.Bottom) + 6
        lblMsg.SetBounds(10, y, W - 20, 16)
        lblMsg.ForeColor = Color.FromArgb(192, 0, 0)
        lbl単位数.SetBounds(10, y + 24, 250, 16)
        btn削除.SetBounds(W - 252, y + 20, 74, 22)
        btnOK.SetBounds(W - 168, y + 20, 74, 22)
        btnCancel.SetBounds(W - 84, y + 20, 74, 22)
        f.Controls.AddRange({lblMsg, lbl単位数, btn削除, btnOK, btnCancel, 背景})
        f.ClientSize = New Size(W, y + 50)
        背景.Dock = DockStyle.Fill
    End Sub
End Module
