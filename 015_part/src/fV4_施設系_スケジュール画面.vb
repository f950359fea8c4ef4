' Builds the facility schedule form entirely in code as a borderless 1000×510 window whose
' controls are all fields with fixed coordinates. The constructor first nests the two plan-state
' buttons, the six service-type buttons, the unit list and the view parts into their panels, then
' adds the panels and the other controls to the form. Coordinates of nested controls are therefore
' relative to their panel, not to the form. Four public events pass mouse, click-object and
' provision-sheet arguments outward. The nested c週間活動リスト panel holds a right-docked scroll bar
' whose position is set through a clamping method.
Imports FCLib

''' <summary>
''' The facility monthly schedule screen (c施設系_予定管理_スケジュール画面's form): month and plan-state
''' choosers, service-type buttons, the month view with its day gauge, the provision sheet views, the per-office
''' unit list and the command buttons. The screen class lays the parts out and wires them; the events below
''' are the form-level ones its Handles clauses name.
''' </summary>
Public Class fV4_施設系_スケジュール画面
    Inherits Form

    Public Event Wheel提供票スケジュール(e As MouseEventArgs)
    Public Event Wheel月間スケジュール(sender As Object, clickObj As c表示用スケジュール_共通)
    Public Event DoubleClick月間スケジュール(sender As Object, clickObj As c表示用スケジュール_共通)
    ''' <summary>
    ''' Carries the clicked sheet object together with the en.プランまたは実績 value that goes with the
    ''' click, so one handler serves both.
    ''' </summary>
    Public Event Click提供票_見出し(sender As Object, sd As cV4_提供票_画面や印刷など, Isプランまたは実績 As en.プランまたは実績)

    Friend WithEvents cmb対象年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(8, 8), .Width = 180}
    Friend WithEvents baseプラン状態 As New Panel With {.Location = New Point(196, 4), .Size = New Size(130, 30)}
    ''' <summary>
    ''' Placed at x 2 and 66 inside baseプラン状態, so the two 60-wide buttons end at 126, within the
    ''' 130-wide panel.
    ''' </summary>
    Friend WithEvents btn状態_暫定 As New MyButton With {._My文字列 = "暫定", .Location = New Point(2, 2), .Size = New Size(60, 26)}
    Friend WithEvents btn状態_確定 As New MyButton With {._My文字列 = "確定", .Location = New Point(66, 2), .Size = New Size(60, 26)}
    Friend WithEvents baseサービス種類 As New Panel With {.Location = New Point(32, 36), .Size = New Size(350, 44)}
    ''' <summary>
    ''' The six type buttons step 58 px apart (x = 2 + 58×i), so the last one spans 292 to 346
    ''' inside the 350-wide panel. They are the only buttons here that also set Name, and each Name
    ''' matches its field name.
    ''' </summary>
    Friend WithEvents btn種類_15 As New MyButton With {.Name = "btn種類_15", ._My文字列 = "15", .Location = New Point(2, 2), .Size = New Size(54, 40)}
    Friend WithEvents btn種類_16 As New MyButton With {.Name = "btn種類_16", ._My文字列 = "16", .Location = New Point(60, 2), .Size = New Size(54, 40)}
    Friend WithEvents btn種類_21 As New MyButton With {.Name = "btn種類_21", ._My文字列 = "21", .Location = New Point(118, 2), .Size = New Size(54, 40)}
    Friend WithEvents btn種類_22 As New MyButton With {.Name = "btn種類_22", ._My文字列 = "22", .Location = New Point(176, 2), .Size = New Size(54, 40)}
    Friend WithEvents btn種類_2A As New MyButton With {.Name = "btn種類_2A", ._My文字列 = "2A", .Location = New Point(234, 2), .Size = New Size(54, 40)}
    Friend WithEvents btn種類_99 As New MyButton With {.Name = "btn種類_99", ._My文字列 = "99", .Location = New Point(292, 2), .Size = New Size(54, 40)}
    ' The view area: the day gauge over the day columns, the provision sheet views below it and the count title
    ' beside the gauge, in baseビュー's coordinates as layout曜日_日付ゲージ and dispViewMain place them.
    Friend WithEvents baseビュー As New Panel With {.Location = New Point(32, 80), .Size = New Size(934, 304)}
    ''' <summary>
    ''' Spans x 232 to 883 (232 + 651), which is exactly where pic計画活動_提供回数 begins, so the gauge and
    ''' the count title sit edge to edge across the top 34 px.
    ''' </summary>
    Friend WithEvents pic曜日_日付ゲージ As New PictureBox With {.Location = New Point(232, 0), .Size = New Size(651, 34)}
    ''' <summary>
    ''' Both sheet views get the same rectangle below the gauge. This one is added to baseビュー first,
    ''' so it has the lower index in Controls and lies above Myビュー_施設系_提供票1 while both are visible.
    ''' </summary>
    Friend WithEvents Myビュー_提供票_1行表示1 As New Myビュー_提供票_1行表示 With {.Location = New Point(0, 34), .Size = New Size(930, 265)}
    Friend WithEvents Myビュー_施設系_提供票1 As New Myビュー_施設系_提供票 With {.Location = New Point(0, 34), .Size = New Size(930, 265)}
    Friend WithEvents pic計画活動_提供回数 As New PictureBox With {.Location = New Point(883, 0), .Size = New Size(48, 34)}
    ''' <summary>
    ''' Starts hidden. From y 34, its 270 px height ends at 304, the bottom edge of baseビュー,
    ''' directly under the count title in the same column.
    ''' </summary>
    Friend WithEvents lst週間活動_提供回数 As New c週間活動リスト With {.Location = New Point(883, 34), .Size = New Size(48, 270), .Visible = False}
    Friend WithEvents base事業所別_単位数 As New Panel With {.Location = New Point(764, 550), .Size = New Size(230, 110)}
    Friend WithEvents lst事業所別_単位数 As New My一覧SelectList With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Four equal hidden buttons, 58 px apart along y 384; none is given text here.
    ''' </summary>
    Friend WithEvents btn制限給付1 As New MyButton With {.Location = New Point(764, 384), .Size = New Size(56, 22), .Visible = False}
    Friend WithEvents btn制限給付2 As New MyButton With {.Location = New Point(822, 384), .Size = New Size(56, 22), .Visible = False}
    Friend WithEvents btn制限給付3 As New MyButton With {.Location = New Point(880, 384), .Size = New Size(56, 22), .Visible = False}
    Friend WithEvents btn制限給付4 As New MyButton With {.Location = New Point(938, 384), .Size = New Size(56, 22), .Visible = False}
    Friend WithEvents lbl負担割合 As New Label With {.Location = New Point(764, 410), .AutoSize = True}
    Friend WithEvents lbl請求対象外 As New Label With {.Location = New Point(764, 430), .AutoSize = True, .Text = "請求対象外", .Visible = False}
    Friend WithEvents lbl上乗せサービス_設定中 As New Label With {.Location = New Point(908, 454), .AutoSize = True, .Text = "上乗せ設定中", .ForeColor = Color.Red, .Visible = False}
    Friend WithEvents grp単位数情報 As New GroupBox With {.Location = New Point(8, 380), .Size = New Size(68, 60), .Text = "単位数"}
    Friend WithEvents grp負担額情報 As New GroupBox With {.Location = New Point(8, 444), .Size = New Size(68, 60), .Text = "負担額"}
    Friend WithEvents btn区分支給限度額変更 As New Button With {.Location = New Point(764, 450), .Size = New Size(140, 24), .Text = "区分支給限度額変更"}
    Friend WithEvents btn外泊情報を反映 As New Button With {.Location = New Point(340, 8), .Size = New Size(130, 24), .Text = "外泊情報を反映"}
    Friend WithEvents btn食事情報を反映 As New Button With {.Location = New Point(474, 8), .Size = New Size(130, 24), .Text = "食事情報を反映"}
    Friend WithEvents btnプランの一括削除 As New Button With {.Location = New Point(608, 8), .Size = New Size(80, 24), .Text = "クリア"}
    Friend WithEvents btn印刷 As New Button With {.Location = New Point(692, 8), .Size = New Size(60, 24), .Text = "印刷"}
    Friend WithEvents btn保存 As New Button With {.Location = New Point(756, 8), .Size = New Size(60, 24), .Text = "保存", .Enabled = False}

    ''' <summary>
    ''' Sets size and border, then fills the inner panels before adding everything to the form. Each
    ''' AddRange order also decides stacking: where bounds overlap, controls added earlier lie on
    ''' top.
    ''' </summary>
    Public Sub New()
        Me.ClientSize = New Size(1000, 510)
        Me.FormBorderStyle = FormBorderStyle.None
        baseプラン状態.Controls.AddRange(New Control() {btn状態_暫定, btn状態_確定})
        baseサービス種類.Controls.AddRange(New Control() {btn種類_15, btn種類_16, btn種類_21, btn種類_22, btn種類_2A, btn種類_99})
        base事業所別_単位数.Controls.Add(lst事業所別_単位数)
        baseビュー.Controls.AddRange(New Control() {pic曜日_日付ゲージ, Myビュー_提供票_1行表示1, Myビュー_施設系_提供票1, pic計画活動_提供回数, lst週間活動_提供回数})
        Me.Controls.AddRange(New Control() {cmb対象年月, baseプラン状態, baseサービス種類, baseビュー, base事業所別_単位数, btn制限給付1, btn制限給付2, btn制限給付3, btn制限給付4, lbl負担割合, lbl請求対象外, lbl上乗せサービス_設定中, grp単位数情報, grp負担額情報,
                             btn区分支給限度額変更, btn外泊情報を反映, btn食事情報を反映, btnプランの一括削除, btn印刷, btn保存})
    End Sub

    ''' <summary>The hourly activity counts beside the one-page view, scrolled by hour.</summary>
    Public Class c週間活動リスト
        Inherits Panel
        Friend WithEvents VScrollBar1 As New VScrollBar With {.Dock = DockStyle.Right}
        Public Sub New()
            Me.Controls.Add(VScrollBar1)
        End Sub
        ''' <summary>
        ''' Clamps before assigning because VScrollBar.Value throws ArgumentOutOfRangeException
        ''' outside Minimum..Maximum. With the default range of 0 to 100, a topIndex of 150 becomes
        ''' 100 and -3 becomes 0.
        ''' </summary>
        Public Sub SetVScroll_TopIndex(ByVal topIndex As Integer)
            VScrollBar1.Value = Math.Max(VScrollBar1.Minimum, Math.Min(VScrollBar1.Maximum, topIndex))
        End Sub
    End Class

End Class
