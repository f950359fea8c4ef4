' Code behind a list window that draws its own name-list header, rows and footer through m入所判定リスト
' and docks beside the main frame. Each paint handler draws first, then sets IsNoDisp to True. All
' backgrounds take one surface colour from Run, chosen by Run.MajorNo. Load styles the controls
' and stacks the panels, parks the form off-screen, then fills the month and position combos.
' Closing only ever hides the form.
Option Strict On
Option Explicit On
Imports FCLib
Imports FcElneroProvider
Imports System.Transactions
Imports FCLib.fc
Imports FCLib.fc.日付
Imports FCLib.fc.文字列
Imports FCLib.拡張ツール
Imports FcBackupKit
Imports SeltaLorProvider.Entity.tables
Imports System.Drawing.Printing
Imports VelraLio
Imports ClosedXML.Excel
Imports SeltaLorProvider.Entity
Imports FcReports
Imports FcDalriroMedicineNoteProvider.Entity


Public Class f入所判定リスト
    Public Structure タイトルバー色情報
        Public 濃い色 As Color
        Public 薄い色 As Color
    End Structure
    ''' <summary>
    ''' The row drawing is handed to the module, and IsNoDisp is then set to True.
    ''' </summary>
    Private Sub MyNameList1_My行情報_Painting(sender As MyButton, Index As Integer, g As Graphics, Status As FCLib.en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m入所判定リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        IsNoDisp = True
    End Sub

    ''' <summary>
    ''' All three colours are the same surface colour, so the reading selector shows no light or
    ''' dark edge.
    ''' </summary>
    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color) Handles MyNameList1._MySelectYomiColor
        o表面色 = Get表面色()
        o明影色 = o表面色
        o暗影色 = o表面色
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
        Dim 表面色 = Get表面色()
        m入所判定リスト.入所判定リスト_フッタ描画(sender, g, 表面色)
        IsNoDisp = True
    End Sub

    ''' <summary>
    ''' Every header repaint also recolours the panels, label and checkbox, so a change of
    ''' Run.MajorNo reaches them on the next repaint.
    ''' </summary>
    Private Sub MyNameList1_Myヘッダ_Painting(sender As My3Dパネル, g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim 表面色 = Get表面色()
        m入所判定リスト.入所判定リスト_ヘッダ描画(sender, g, 表面色)
        With panel氏名リスト
            .BackColor = 表面色
            .Left = 0
        End With

        MyNameList1.MySelectYomi1.Refresh()

        With panelオプション
            .BackColor = 表面色
            .Left = 0
        End With
        With lbl年月
            .BackColor = 表面色
        End With
        With chk無効
            .BackColor = 表面色
        End With

        IsNoDisp = True
    End Sub

    Private Sub f入所判定リスト_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancel is always True, so the form is never closed here; it is hidden only when
        ' Run.Isクローズボタン押下 is False, and otherwise nothing changes.
        e.Cancel = True
        If Not Run.Isクローズボタン押下 Then
            Me.Visible = False
            Run.カテゴリ別共通リスト_Notify非表示()
        End If
    End Sub

    Private Sub f入所判定リスト_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim 表面色 = Get表面色()
        With MyNameList1
            .BackColor = 表面色
            .My3Dパネル1._My通常_表面色 = 表面色
            .My3Dパネル2._My通常_表面色 = 表面色
            With .MySelectList1
                ' Border colours equal the surface colours, so the list has no visible frame, and
                ' the disabled state looks the same as the normal state.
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
            .BackColor = 表面色
            .Top = 0
            .Left = 0
        End With
        With panel氏名リスト
            .BackColor = 表面色
            ' The name-list panel starts directly below the options panel.
            .Top = panelオプション.Top + panelオプション.Height
            .Left = 0
        End With


        ' Left = -1000 keeps the window off-screen until one of the positioning handlers moves it.
        Me.Left = -1000
        m入所判定リスト.入所判定リスト_Init(cmb対象年月, cmb役職)
    End Sub

    Private Function Get表面色() As Color
        Return Run.Get背景色と枠色(Run.MajorNo)
    End Function

    Private Sub f入所判定リスト_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub

    Private Sub f入所判定リスト_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Debug.Print("f入所判定リスト Shown")
    End Sub

    Private Sub MyBtnLeft_MyClick(sender As Object, e As EventArgs) Handles MyBtnLeft._MyClick
        ' X = 1 places the window at the left edge before the shared positioning call, which gets
        ' this form's Height and 250.
        Run.利用者リスト_表示座標.X = 1
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.入所判定リストForm, Height, 250)
    End Sub

    Private Sub MyBtnRight_MyClick(sender As Object, e As EventArgs) Handles MyBtnRight._MyClick
        Dim WorkArea1 As New Rectangle
        WorkArea1.X = 0
        WorkArea1.Y = 0
        WorkArea1.Width = My.Computer.Screen.WorkingArea.Width
        WorkArea1.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(CStr(WorkArea1.X))

        ' The window sits just right of the main frame but is clamped to the screen: with a
        ' working width of 1920, a form width of 300 and a main frame at Left 1500 with Width 400,
        ' Min(1620, 1901) gives 1620.
        Dim Left = Math.Min(WorkArea1.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)
        ' The top is 70 below the main frame's top, but never above 0; a frame top of -100 gives
        ' -30, which becomes 0.
        Dim Top = Math.Max(0, Run.メインフレームForm.Top + 70)
        Run.利用者リスト_表示座標.X = Left
        Run.利用者リスト_表示座標.Y = Top
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.入所判定リストForm, Height, 250)
    End Sub


End Class
