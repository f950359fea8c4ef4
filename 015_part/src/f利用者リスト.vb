' Side window that lists users under a top panel of filter controls, with the list docked to fill
' the rest. The list's header, footer and row paint events are handed to m利用者リスト, and the header
' and footer get their colours from Run.Get背景色と枠色 for Run.MajorNo. FormClosing cancels on every
' path, so the form is never destroyed by closing. It hides the window and notifies Run, except
' when the owner is closing or Run.Isクローズボタン押下 is set.
Imports FCLib

''' <summary>
''' The user list side window; m利用者リスト fills and draws it and shows only the filters of the
''' current tab. Closing only hides it.
''' </summary>
Public Class f利用者リスト
    Inherits Form

    Friend WithEvents MyNameList1 As New MyNameList With {.Dock = DockStyle.Fill}
    Friend lbl基準年月 As New Label With {.Text = "基準年月", .Location = New Point(4, 8), .AutoSize = True}
    Friend cmb基準年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(63, 4), .Size = New Size(120, 20)}
    Friend chk本日 As New CheckBox With {.Text = "本日", .AutoSize = True, .Location = New Point(188, 6)}
    ''' <summary>
    ''' This shares the point (4, 8) with lbl基準年月, and chk居住のみ shares (172, 30) with chk被保証要確認者, so
    ''' each pair overlaps wherever both are visible.
    ''' </summary>
    Friend chk日付順 As New CheckBox With {.Text = "終了日順", .AutoSize = True, .Location = New Point(4, 8)}
    Friend MyBtn居宅 As New MyButton With {._My文字列 = "居宅", .Location = New Point(4, 28), .Size = New Size(44, 20)}
    Friend MyBtn予防 As New MyButton With {._My文字列 = "予防", .Location = New Point(50, 28), .Size = New Size(44, 20)}
    Friend chk無効 As New CheckBox With {.Text = "無効表示", .AutoSize = True, .Location = New Point(100, 30)}
    Friend chk被保証要確認者 As New CheckBox With {.Text = "要確認", .AutoSize = True, .Location = New Point(172, 30)}
    Friend chk居住のみ As New CheckBox With {.Text = "居住のみ", .AutoSize = True, .Location = New Point(172, 30)}
    Friend lbl担当者 As New Label With {.Text = "担当者", .Location = New Point(4, 56), .AutoSize = True}
    Friend cmb担当者 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(63, 52), .Size = New Size(170, 20)}
    Friend lblサービス種類 As New Label With {.Text = "サービス", .Location = New Point(4, 80), .AutoSize = True}
    Friend cmbサービス種類 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(63, 76), .Size = New Size(170, 20)}
    ''' <summary>
    ''' No Location is given, so these two sit at the panel's top-left corner until something moves
    ''' them.
    ''' </summary>
    Friend lbl入所区分 As New Label With {.Text = "入所区分", .AutoSize = True}
    Friend cmb入所区分 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Size = New Size(170, 20)}

    Public Sub New()
        Dim panelオプション As New Panel With {.Dock = DockStyle.Top, .Height = 100}
        panelオプション.Controls.AddRange(New Control() {lbl基準年月, cmb基準年月, chk本日, chk日付順, MyBtn居宅, MyBtn予防, chk無効, chk被保証要確認者,
                                                     chk居住のみ, lbl担当者, cmb担当者, lblサービス種類, cmbサービス種類, lbl入所区分, cmb入所区分})
        ' The list is added before the panel because docking runs from the last-added control
        ' back: the 100-pixel top panel takes its strip first, and the Fill list gets what
        ' remains.
        Controls.Add(MyNameList1)
        Controls.Add(panelオプション)
        ClientSize = New Size(240, 668)
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        ' With Manual, the form opens at its Location instead of at a place Windows chooses.
        StartPosition = FormStartPosition.Manual
        Text = "利用者リスト"
    End Sub

    Private Sub MyNameList1_My行情報_Painting(sender As MyButton, Index As Integer, g As Graphics, Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m利用者リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        m利用者リスト.利用者リスト_ヘッダ描画(sender, g, Run.Get背景色と枠色(Run.MajorNo))
        ' The flag is set through ByRef after the header is drawn here; the footer handler does
        ' the same after its own drawing.
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
        m利用者リスト.利用者リスト_フッタ描画(sender, g, Run.Get背景色と枠色(Run.MajorNo))
        IsNoDisp = True
    End Sub

    Private Sub f利用者リスト_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is set first, so no path lets the form close; the early exit only skips hiding
        ' the window and notifying Run.
        e.Cancel = True
        If e.CloseReason = CloseReason.FormOwnerClosing OrElse Run.Isクローズボタン押下 Then Exit Sub
        Visible = False
        Run.カテゴリ別共通リスト_Notify非表示()
    End Sub
End Class
