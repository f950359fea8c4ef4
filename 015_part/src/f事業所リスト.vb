' Runs the office list window: an owner-drawn name list whose row, header and footer drawing is
' handed to m事業所リスト, coloured with the background of the 各種登録情報 tab. Closing is always cancelled,
' and the form only hides depending on the current tab and sheet. The left and right buttons store
' a target position in 利用者リスト_表示座標 and then call 共通リストウィンドウ_位置決め against the main frame. Caption
' mouse handlers share drag state so the borderless window can be moved by hand.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports FCLib
Public Class f事業所リスト
    ''' <summary>
    ''' Drag state is set on mouse down and cleared on mouse up, and mMoveLoc keeps the press point
    ''' in caption coordinates.
    ''' </summary>
    Private mIsWindowDragStart As Boolean = False
    Private mIsIgnore As Boolean
    Private mMoveLoc As Drawing.Point

    Private Sub MyNameList1_My行情報_Painting(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As FCLib.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m事業所リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' IsNoDisp goes back by reference as True after each custom row draw.
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color) Handles MyNameList1._MySelectYomiColor
        ' All three colours get the same surface colour, so the reading selector is drawn flat,
        ' with no light or dark shading.
        o表面色 = Get表面色()
        o明影色 = o表面色
        o暗影色 = o表面色
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
        Dim col As Color
        col = Get表面色()
        m事業所リスト.事業所リスト_フッタ描画(sender, g, col)
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim col As Color
        col = Get表面色()
        m事業所リスト.事業所リスト_ヘッダ描画(sender, g, col)
        ' Every header paint also recolours the panels, heading label and checkbox, keeping them
        ' in step with the current tab colour.
        With panel氏名リスト
            .BackColor = col
            .Left = 0
        End With
        MyNameList1.MySelectYomi1.Refresh()

        With panelオプション
            .BackColor = col
            .Left = 0
        End With
        With lbl見出し
            .BackColor = col
        End With
        With chk無効
            .BackColor = col
        End With
        IsNoDisp = True
    End Sub

    Private Sub f事業所リスト_FormClosing(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                Handles Me.FormClosing
        If e.CloseReason = CloseReason.FormOwnerClosing Then
            e.Cancel = True
            Exit Sub
        End If

        ' The form never actually closes. When the close button flag is set it stays visible;
        ' otherwise it hides only on the 各種登録情報 tab or the スケジュール実績 trend-graph sheet.
        e.Cancel = True
        If Run.Isクローズボタン押下 Then Exit Sub

        If Run.MajorNo = en.タブボタン_番号.各種登録情報 OrElse
               (Run.MajorNo = en.タブボタン_番号.スケジュール実績 AndAlso
               Run.MinorNo = en.タブシート_番号.スケジュール実績_推移グラフ) Then
            Me.Visible = False
            Run.カテゴリ別共通リスト_Notify非表示()
        End If
    End Sub

    Private Sub f事業所リスト_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
            Handles MyBase.Load
        Dim col As Color
        col = Get表面色()

        With MyNameList1
            .BackColor = col
            .My3Dパネル1._My通常_表面色 = col
            .My3Dパネル2._My通常_表面色 = col

            With .MySelectList1
                ' The list uses fixed light blues: focus is darker than normal, the disabled look
                ' matches normal, and frame colours equal the face colour, so no border shows.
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
        With panelオプション
            .BackColor = col
            .Top = 0
            .Left = 0
        End With
        With panel氏名リスト
            .BackColor = col
            ' panel氏名リスト is stacked directly beneath panelオプション.
            .Top = panelオプション.Top + panelオプション.Height
            .Left = 0
        End With

        ' The form starts off screen until it is positioned elsewhere.
        Me.Left = -1000
    End Sub

    Private Function Get表面色() As Color
        Return Run.Get背景色と枠色(en.タブボタン_番号.各種登録情報)
    End Function

    Public Structure タイトルバー色情報
        Public 濃い色 As Color
        Public 薄い色 As Color
    End Structure

    Private Function Getタイトルバー色() As タイトルバー色情報
        Dim ret As タイトルバー色情報
        ret.濃い色 = Color.FromArgb(128, 128, 128)
        ret.薄い色 = Color.FromArgb(224, 224, 224)
        Return ret
    End Function

    Private Sub f事業所リスト_Paint(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.PaintEventArgs) _
                    Handles MyBase.Paint
        ' Fills the form's full size in black on every paint.
        fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub


    Private Sub f事業所リスト_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Debug.Print("f事業所リスト Shown")
    End Sub

    ''' <summary>
    ''' Only X is reset, to 1, before positioning; the stored Y is kept.
    ''' </summary>
    Private Sub MyBtnLeft_MyClick(sender As System.Object, e As System.EventArgs) Handles MyBtnLeft._MyClick
        利用者リスト_表示座標.X = 1
        共通リストウィンドウ_位置決め(メインフレームForm, Me, Me.Height, 250)
    End Sub

    Private Sub MyBtnRight_MyClick(sender As System.Object, e As System.EventArgs) Handles MyBtnRight._MyClick

        ' Only the working area's size is used, not its offset. Example: width 1920, form width
        ' 300, main frame at left 100 with width 1400 gives min(1620, 1501) = 1501; with left 400
        ' it gives min(1620, 1801) = 1620, keeping the right edge inside the area.
        Dim r As Rectangle
        r.X = 0
        r.Y = 0
        r.Width = My.Computer.Screen.WorkingArea.Width
        r.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(r.X)

        ' LT座標
        Dim xpos As Integer

        ' フォームのワーク外に出ないため、左からフォームの幅を引いた位置に移動
        xpos = Math.Min(r.Width - Me.Width, メインフレームForm.Left + メインフレームForm.Width + 1)

        ' トップメニューと同じ高さに
        Dim ypos As Integer
        ' Y is 70 below the main frame's top, clamped to 0, so a top of -100 gives 0.
        ypos = Math.Max(0, メインフレームForm.Top + 70)

        利用者リスト_表示座標.X = xpos
        利用者リスト_表示座標.Y = ypos

        共通リストウィンドウ_位置決め(メインフレームForm, Me, Me.Height, 250)
    End Sub
    Private Sub MyBtnClose_MyClick(sender As System.Object, e As System.EventArgs)
        ' Hides and sends the same hide notification as the close path instead of closing.
        Me.Visible = False
        カテゴリ別共通リスト_Notify非表示()
    End Sub

    Private Sub picCaption_MouseDown(sender As Object, _
                                e As System.Windows.Forms.MouseEventArgs)

        mIsWindowDragStart = True
        mIsIgnore = False

        mMoveLoc.X = e.Location.X
        mMoveLoc.Y = e.Location.Y

    End Sub

    Private Sub picCaption_MouseMove(sender As Object, _
                                e As System.Windows.Forms.MouseEventArgs)

        If mIsWindowDragStart And Not mIsIgnore Then
            ' Any movement of at least one pixel shifts the form by the pointer's offset from the
            ' press point. Pressing at (10,5) and moving to (15,7) moves the form 5 right and 2
            ' down; the caption moves with the form, so the pointer is back at (10,5) in caption
            ' coordinates.
            If Math.Abs(mMoveLoc.X - e.Location.X) > 0 Or Math.Abs(mMoveLoc.Y - e.Location.Y) > 0 Then
                Me.Left = Me.Left + e.Location.X - mMoveLoc.X
                Me.Top = Me.Top + e.Location.Y - mMoveLoc.Y
                mIsIgnore = False
            End If
        End If

    End Sub

    Private Sub picCaption_MouseUp(sender As Object, _
                            e As System.Windows.Forms.MouseEventArgs)
        ' Ends the drag, so later moves are ignored until the next press.
        mIsWindowDragStart = False
    End Sub

    Private Sub f事業所リスト_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

    End Sub
End Class
