''' <summary>
''' Form class that shows a name list and draws its rows, header and footer through the m申込み者リスト
''' module, setting IsNoDisp to True after each call so the control skips its own drawing. Load
''' takes a surface color from Get表面色, which asks Run.Get背景色と枠色 for Run.MajorNo, applies it to the
''' list and panels, stacks panel氏名リスト under panelオプション, moves the form off screen and fills the two
''' combo boxes. Closing is always cancelled; unless Run.Isクローズボタン押下 is True, the form is hidden and
''' Run is notified. The left and right buttons store a position in Run.利用者リスト_表示座標 and let Run
''' place the window, while the caption mouse handlers drag it.
''' </summary>
Public NotInheritable Class f申込み者リスト

    Private Sub MyNameList1_My行情報_Painting(ByVal sender As 施設版.MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As FCLib.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m申込み者リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Set after Disp行情報 so the row shows only the module's drawing.
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As System.Drawing.Color, ByRef o明影色 As System.Drawing.Color, ByRef o暗影色 As System.Drawing.Color) Handles MyNameList1._MySelectYomiColor
        ' All three colors get the same value, so the yomi selector draws flat, with no light or
        ' dark edge.
        o表面色 = Me.Get表面色
        o明影色 = o表面色
        o暗影色 = o表面色
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As 施設版.My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
        Dim c表面色 As Color = Me.Get表面色
        m申込み者リスト.申込み者リスト_フッタ描画(sender, g, c表面色)
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim c表面色 As Color = Me.Get表面色
        m申込み者リスト.申込み者リスト_ヘッダ描画(sender, g, c表面色)
        'タイトル
        With Me.panel氏名リスト
            .BackColor = c表面色
            .Left = 0
        End With

        '氏名リスト
        Me.MyNameList1.MySelectYomi1.Refresh()

        With Me.panelオプション
            .BackColor = c表面色
            .Top = 0
            .Left = 0
        End With

        '状態
        With Me.lbl申込み状態
            .BackColor = c表面色
        End With
        'サービス
        With Me.lblサービス種類
            .BackColor = c表面色
        End With
        '無効表示
        With Me.chk無効
            .BackColor = c表面色
        End With


        IsNoDisp = True
    End Sub
    Private Sub f申込み者リスト_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling keeps the form instance alive for reuse. When Run.Isクローズボタン押下 is True, the
        ' close is cancelled and nothing else happens here.
        e.Cancel = True
        If Run.Isクローズボタン押下 = False Then
            Me.Visible = False
            Call Run.カテゴリ別共通リスト_Notify非表示()
        End If
    End Sub

    Private Sub f申込み者リスト_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c表面色 As Color = Me.Get表面色
        With Me.MyNameList1
            .BackColor = c表面色
            .My3Dパネル1._My通常_表面色 = c表面色
            .My3Dパネル2._My通常_表面色 = c表面色
            With .MySelectList1
                ' Each border color equals its surface color, so the frame is invisible, and the
                ' disabled state copies the normal colors so it looks the same.
                ._My通常_表面色 = Color.FromArgb(247, 250, 254)
                ._My通常_左上枠色 = ._My通常_表面色
                ._My通常_右下枠色 = ._My通常_表面色
                ._Myフォーカス_表面色 = Color.FromArgb(225, 241, 253)
                ._Myフォーカス_左上枠色 = ._Myフォーカス_表面色
                ._Myフォーカス_右下枠色 = ._Myフォーカス_表面色
                ._My無効_表面色 = ._My通常_表面色
                ._My無効_左上枠色 = ._My通常_表面色
                ._My無効_右下枠色 = ._My通常_表面色
            End With
            .Refresh()
        End With

        With Me.panelオプション
            .BackColor = c表面色
            .Top = 0
            .Left = 0
        End With
        With Me.panel氏名リスト
            .BackColor = c表面色
            ' If panelオプション is 60 pixels high, panel氏名リスト starts at Top 60, directly below it.
            .Top = Me.panelオプション.Top + Me.panelオプション.Height
            .Left = 0
        End With
        ' Left of -1000 keeps the form off the left edge of the screen until something repositions
        ' it.
        Me.Left = -1000

        'サービス種類コンボ　初期化
        m申込み者リスト.申込み者リスト_Init(Me.cmb申込み状態, Me.cmbサービス種類)
    End Sub
    Private Function Get表面色() As Color
        '背景色の濃い
        Return Run.Get背景色と枠色(Run.MajorNo)
    End Function

    Public Structure タイトルバー色情報
        Dim 濃い色 As System.Drawing.Color
        Dim 薄い色 As System.Drawing.Color
    End Structure
    Private Sub f申込み者リスト_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Paints the whole form area black.
        Call FCLib.fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub
    Private Sub f申込み者リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Debug.Print("f申込み者リスト Shown")
    End Sub

    Private Sub MyBtnLeft_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBtnLeft._MyClick
        ' Only X is set; Y keeps whatever value it already had.
        Run.利用者リスト_表示座標.X = 1
        Call Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.利用者リストForm, Me.Height, 250)
    End Sub
    Private Sub MyBtnRight_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBtnRight._MyClick
        Dim Area As Rectangle
        With Area
            .X = 0
            .Y = 0
            .Width = My.Computer.Screen.WorkingArea.Width
            .Height = My.Computer.Screen.WorkingArea.Height
        End With
        Debug.Print(Area.X)
        ' The Min keeps the form inside the working area. With a screen width of 1920, a form
        ' width of 300 and a main frame at Left 1500 with Width 400, the result is Min(1620, 1901)
        ' = 1620.
        Dim loc_x As Integer = Math.Min(Area.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)
        ' The Max stops a negative Y: a main frame Top of -100 gives 0.
        Dim loc_y As Integer = Math.Max(0, Run.メインフレームForm.Top + 70)
        Run.利用者リスト_表示座標.X = loc_x
        Run.利用者リスト_表示座標.Y = loc_y
        Call Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.利用者リストForm, Me.Height, 250)
    End Sub

    ''' <summary>
    ''' Same hide-and-notify path as FormClosing when the close button was not pressed.
    ''' </summary>
    Private Sub MyBtnClose_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Visible = False
        Call Run.カテゴリ別共通リスト_Notify非表示()
    End Sub

    ''' <summary>
    ''' True between MouseDown and MouseUp on the caption. mMoveLoc holds the grab point in caption
    ''' coordinates.
    ''' </summary>
    Private mIsWindowDragStart As Boolean = False
    Private mIsIgnore As Boolean
    Private mMoveLoc As Point
    Private Sub picCaption_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsWindowDragStart = True
        mIsIgnore = False
        mMoveLoc.X = e.Location.X
        mMoveLoc.Y = e.Location.Y
    End Sub
    Private Sub picCaption_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsWindowDragStart And mIsIgnore = False Then
            If mMoveLoc.X <> e.Location.X Or mMoveLoc.Y <> e.Location.Y Then
                ' The mouse position is relative to the caption, which moves with the form, so the
                ' offset from the grab point is added directly. A grab at (10,5) followed by a
                ' move to (14,5) shifts the form 4 pixels right.
                Me.Left += e.Location.X - mMoveLoc.X
                Me.Top += e.Location.Y - mMoveLoc.Y
                mIsIgnore = False
            End If
        End If
    End Sub
    Private Sub picCaption_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsWindowDragStart = False
    End Sub

    '◇--------→↓　選択項目　サービス種類の処理　▼　------------------------------------
    Private Sub cmbサービス種類_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbサービス種類.SelectedIndexChanged
        ' Ignores changes while the combo is hidden, for example during initialization.
        If Me.cmbサービス種類.Visible = False Then Exit Sub

    End Sub
    Private Sub cmb申込み状態_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb申込み状態.SelectedIndexChanged
        If Me.cmb申込み状態.Visible = False Then Exit Sub

    End Sub

End Class
