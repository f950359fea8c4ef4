''' <summary>
''' The schedule tab's TOP screen: how far this month's schedules are made (confirmed, provisional, not made;
''' care and support) as a pie chart, a progress bar and one bar per care manager, or the function guide.
''' c予定管理_TOP画面 fills it.
''' </summary>
Public Class f予定管理_TOP画面
    Inherits Form

    ''' <summary>
    ''' The two buttons sit side by side at y 6 and are 24 high, one spanning x 240–340 and the
    ''' other 344–444, so the content panels can start at y 34 just below them.
    ''' </summary>
    Friend btn表示内容_設定現況 As New MyButton With {._My文字列 = "設定現況", .Location = New Point(240, 6), .Size = New Size(100, 24)}
    Friend btn表示内容_機能説明 As New MyButton With {._My文字列 = "機能説明", .Location = New Point(344, 6), .Size = New Size(100, 24)}
    Friend cmb対象年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 8), .Size = New Size(140, 20)}
    Friend lbl表示対象年月 As New Label With {.Location = New Point(160, 12), .AutoSize = True}
    ''' <summary>
    ''' These panels are assigned in New, not at declaration. zサンプル_ケアマネ行 is created hidden, 475 by
    ''' 18, at the same spot in the group where the bar area starts.
    ''' </summary>
    Friend zBase設定現況, zBase機能説明, zBase全体進捗率, zBase棒グラフ, zサンプル_ケアマネ行 As Panel
    Friend panel色確定_要介護, panel色確定_要支援, panel色暫定_要介護, panel色暫定_要支援, panel色未作成_要介護, panel色未作成_要支援 As Panel
    Friend lbl人数確定_要介護, lbl人数確定_要支援, lbl人数暫定_要介護, lbl人数暫定_要支援, lbl人数未作成_要介護, lbl人数未作成_要支援 As Label
    Friend lbl割合確定_要介護, lbl割合確定_要支援, lbl割合暫定_要介護, lbl割合暫定_要支援, lbl割合未作成_要介護, lbl割合未作成_要支援 As Label
    Friend lbl要介護計, lbl要支援計, lbl全利用者数, lbl全体進捗率, lbl係数_全要支援, lbl係数_全要支援2, lbl係数_暫定_要介護, lbl係数_暫定_要支援 As Label
    Friend lblケアマネ_支援事業所名, lblゲージ, lbl見出し_確定_暫定_未作成 As Label
    Friend grpケアマネ進捗状況 As New GroupBox With {.Text = "【ケアマネ進捗状況】", .Location = New Point(500, 10), .Size = New Size(500, 640)}
    Friend My円グラフ1 As New My円グラフ With {.Location = New Point(20, 30), .Size = New Size(200, 200)}
    Friend pic棒グラフ_全体進捗率 As New PictureBox With {.Location = New Point(20, 400), .Size = New Size(200, 16)}
    Friend pic背景_機能説明 As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.StretchImage}

    ''' <summary>
    ''' Makes an auto-sized label at (x, y) inside parent and returns it, so value labels can be
    ''' kept in fields while caption labels are dropped.
    ''' </summary>
    Private Shared Function NewLabel(parent As Control, text As String, x As Integer, y As Integer) As Label
        Dim l As New Label With {.Text = text, .Location = New Point(x, y), .AutoSize = True}
        parent.Controls.Add(l)
        Return l
    End Function

    Public Sub New()
        zBase設定現況 = New Panel With {.Location = New Point(0, 34), .Size = New Size(1014, 630)}
        ' This panel has the same bounds as zBase設定現況, so the status view and the function guide
        ' share one area. It is added after that panel to the form's Controls, so it lies behind
        ' it in z-order.
        zBase機能説明 = New Panel With {.Location = zBase設定現況.Location, .Size = zBase設定現況.Size}
        zBase機能説明.Controls.Add(pic背景_機能説明)
        Dim z As Panel = zBase設定現況
        z.Controls.AddRange(New Control() {My円グラフ1, pic棒グラフ_全体進捗率, grpケアマネ進捗状況})
        ' One row per state: colour, count and share, as Draw円グラフと統計情報 is given them.
        Dim 色() As Color = {Color.SteelBlue, Color.LightSteelBlue, Color.Orange, Color.NavajoWhite, Color.Gray, Color.Silver}
        Dim 名() As String = {"確定（要介護）", "確定（要支援）", "暫定（要介護）", "暫定（要支援）", "未作成（要介護）", "未作成（要支援）"}
        Dim p(5) As Panel, n(5), r(5) As Label
        ' Row i sits at y = 40 + 24·i (i = 0 gives 40, i = 5 gives 160), with the swatch at x 240,
        ' the caption at 260, the count at 380 and the share at 430. 色 and 名 must keep the order
        ' of the fields assigned below.
        For i As Integer = 0 To 5
            p(i) = New Panel With {.BackColor = 色(i), .Location = New Point(240, 40 + i * 24), .Size = New Size(14, 14)}
            z.Controls.Add(p(i))
            NewLabel(z, 名(i), 260, 40 + i * 24)
            n(i) = NewLabel(z, "", 380, 40 + i * 24)
            r(i) = NewLabel(z, "", 430, 40 + i * 24)
        Next
        panel色確定_要介護 = p(0) : panel色確定_要支援 = p(1) : panel色暫定_要介護 = p(2) : panel色暫定_要支援 = p(3) : panel色未作成_要介護 = p(4) : panel色未作成_要支援 = p(5)
        lbl人数確定_要介護 = n(0) : lbl人数確定_要支援 = n(1) : lbl人数暫定_要介護 = n(2) : lbl人数暫定_要支援 = n(3) : lbl人数未作成_要介護 = n(4) : lbl人数未作成_要支援 = n(5)
        lbl割合確定_要介護 = r(0) : lbl割合確定_要支援 = r(1) : lbl割合暫定_要介護 = r(2) : lbl割合暫定_要支援 = r(3) : lbl割合未作成_要介護 = r(4) : lbl割合未作成_要支援 = r(5)
        ' Totals go under the 200-pixel pie, which ends at y 230, one row every 24 pixels from
        ' 250. The coefficient labels share these rows at x 240 and need a fourth row at 322.
        NewLabel(z, "要介護", 20, 250) : lbl要介護計 = NewLabel(z, "", 100, 250)
        NewLabel(z, "要支援", 20, 274) : lbl要支援計 = NewLabel(z, "", 100, 274)
        NewLabel(z, "全利用者数", 20, 298) : lbl全利用者数 = NewLabel(z, "", 100, 298)
        NewLabel(z, "要支援の係数", 240, 250) : lbl係数_全要支援 = NewLabel(z, "", 380, 250)
        NewLabel(z, "暫定（要介護）の係数", 240, 274) : lbl係数_暫定_要介護 = NewLabel(z, "", 380, 274)
        NewLabel(z, "暫定（要支援）の係数", 240, 298) : lbl係数_暫定_要支援 = NewLabel(z, "", 380, 298)
        NewLabel(z, "確定（要支援）の係数", 240, 322) : lbl係数_全要支援2 = NewLabel(z, "", 380, 322)
        ' This panel is a child of the form, not of zBase設定現況, so hiding that panel does not hide
        ' it. It is added before the panels at the end, which puts it in front of them where they
        ' overlap (form y 370–430).
        zBase全体進捗率 = New Panel With {.Location = New Point(12, 370), .Size = New Size(460, 60)}
        NewLabel(zBase全体進捗率, "全体進捗率（%）", 8, 6) : lbl全体進捗率 = NewLabel(zBase全体進捗率, "", 120, 6)
        Controls.Add(zBase全体進捗率)
        Dim g As GroupBox = grpケアマネ進捗状況
        lblケアマネ_支援事業所名 = NewLabel(g, "ケアマネ名", 8, 20)
        lbl見出し_確定_暫定_未作成 = NewLabel(g, "確定  暫定  未作成", 96, 20)
        ' The scale is fixed text, 220 pixels wide from x 196, to the right of the column headings
        ' that start at x 96.
        lblゲージ = New Label With {.Text = "0----10---20---30---40---50---60", .Location = New Point(196, 20), .Size = New Size(220, 14)}
        g.Controls.Add(lblゲージ)
        zサンプル_ケアマネ行 = New Panel With {.Location = New Point(8, 40), .Size = New Size(475, 18), .Visible = False}
        ' The panel starts with zero height, so the AutoScroll panel shows a scroll range only
        ' once this panel grows past 590 pixels.
        zBase棒グラフ = New Panel With {.Location = New Point(8, 40), .Size = New Size(480, 0)}
        Dim scroll As New Panel With {.Location = New Point(0, 0), .Size = New Size(490, 590), .AutoScroll = True}
        scroll.Controls.Add(zBase棒グラフ)
        g.Controls.AddRange(New Control() {zサンプル_ケアマネ行, scroll})
        ' These are the final positions. The scroll panel starts 40 pixels down, under the
        ' headings at y 20, and reaches y 630 of the group's 640. The bar panel sits at x 8 inside
        ' it, matching the sample row's x.
        scroll.Location = New Point(0, 40)
        zBase棒グラフ.Location = New Point(8, 0)
        Controls.AddRange(New Control() {btn表示内容_設定現況, btn表示内容_機能説明, cmb対象年月, lbl表示対象年月, zBase設定現況, zBase機能説明})
        ' The client height of 664 is the content panels' offset of 34 plus their height of 630.
        ' With no border the form has no caption bar of its own.
        ClientSize = New Size(1014, 664)
        FormBorderStyle = FormBorderStyle.None
        Text = "予定管理"
    End Sub
End Class
